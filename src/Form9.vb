' Loads, recomputes and saves the well-point pumping results for a design kept in the
' random-access file named by savefile, with one tab for the steady case and one for the unsteady
' case. On load, the saved inputs and earlier results are read by fixed record number, and the tab
' that D(0) selects is filled. Button903 runs TEIZYOU, HITEIZYOU or both; each rereads its inputs,
' computes, fills its text boxes and writes its results back to the records that loading reads.
' TEIZYOUQ holds the steady flow formulas and leaves the formula it used in TEKIYOU, GKAN, RAMDA1
' and RAMDA2. The routines share module-level arrays and scalars and the one handle filenum, and
' the loading and calculating routines open and close the file within a single call.
Imports System.Math

Public Class Form9

    ''' <summary>
    ''' When NEWF is 999 nothing is read or shown. Otherwise the record numbers used here must match
    ''' those written by TEIZYOU (118 to 128) and HITEIZYOU (248 to 260), so that saved results
    ''' reappear.
    ''' </summary>
    Private Sub Form9_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If NEWF = 999 Then
            Exit Sub
        End If
        filenum = FreeFile()
        FileOpen(filenum, savefile, OpenMode.Random)

        FileGet(filenum, TITLE, 1)       'タイトル
        FileGet(filenum, PONP, 2)        'ポンプ番号
        ' Records 3 to 13 hold D(0) to D(10). The layout goes on with C(0..11) at 38 to 49,
        ' U(0..13) at 50 to 63 and D(11..15) at 64 to 68, and every offset must stay in step with
        ' the routines that write the file.
        For I = 0 To 10
            J = I + 3
            FileGet(filenum, D(I), J)
        Next
        For I = 0 To 11
            J = I + 38
            FileGet(filenum, C(I), J)
        Next
        For I = 0 To 13
            J = I + 50
            FileGet(filenum, U(I), J)
        Next
        For I = 11 To 15
            J = I + 53
            FileGet(filenum, D(I), J)
        Next

        FileGet(filenum, MODEL, 70)    'データの選択項目
        FileGet(filenum, IDO, 71)    '単一井戸
        FileGet(filenum, FUTO, 72)    '不透水層まで達する井戸
        FileGet(filenum, NAISUI, 73)    '被圧帯水層内の井戸
        FileGet(filenum, SOKO, 74)    '自由地下水帯水層内の井戸
        FileGet(filenum, LL, 75)    '井戸列方向の長さ
        FileGet(filenum, GKAN, 76)    '井戸の間隔
        FileGet(filenum, RAMDA1, 77)    '係数λ1
        FileGet(filenum, RAMDA2, 78)    '係数λ2
        FileGet(filenum, EIKYO, 80)    '影響圏半径

        ' C(12..22) come from records 118 to 128 and U(14..24) from records 248 to 258, the blocks
        ' that the two calculations write.
        For I = 12 To 22
            J = I + 106
            FileGet(filenum, C(I), J)
        Next
        For I = 14 To 24
            J = I + 234
            FileGet(filenum, U(I), J)
        Next

        FileGet(filenum, TOUSUI, 650)    '設計揚水量(m3/min)
        FileGet(filenum, KANZAN, 651)    '設計全揚程(m)

        ' KEISU(1) to KEISU(11) occupy records 652 to 662.
        For I = 1 To 11
            J = I + 651
            FileGet(filenum, KEISU(I), J)
        Next

        FileGet(filenum, C(33), 704)    '水処理工(サイクロン)の単価       (D34)
        FileGet(filenum, U(38), 705)    '濾布デカンターの単価
        FileGet(filenum, D(17), 706)    '水処理工(サイクロン)の運転時間 (D18)
        FileGet(filenum, U(39), 707)    '濾布デカンターの運転時間
        FileGet(filenum, D(21), 708)    '水処理工(サイクロン)の稼働率   (D22)
        FileGet(filenum, D(22), 709)    '濾布デカンターの稼働率
        FileGet(filenum, T(51), 710)    '濾布デカンターの係数

        ' The file is closed before the form is filled, so the handlers below can reopen it with a
        ' fresh FreeFile number.
        FileClose(filenum)
        ' When D(0) is 1, only the steady page stays usable. Any other value, including 3, which
        ' Button903 treats as both cases, disables the steady page and selects the unsteady one.
        If D(0) = 1 Then
            TabPage902.Enabled = False
            TabControl901.SelectedIndex = 0
        Else
            TabPage901.Enabled = False
            TabControl901.SelectedIndex = 1
        End If
        ' TextBoxCls empties the page that does not match D(0), and the matching page then gets
        ' the saved values. C(5) fills both the result column and the design column.
        Call TextBoxCls()        'Text Clear
        If D(0) = 1 Then
            TextBox901.Text = Format(C(12), "###,##0.000")  '計算結果・仮想井戸半径
            TextBox902.Text = Format(C(13), "###,##0.000")  '計算結果・影響半径
            TextBox903.Text = Format(C(14), "###,##0.000")  '計算結果・総揚水量
            TextBox904.Text = Format(C(5), "###,##0.000")   '計算結果・1本当り可能揚水量
            TextBox905.Text = Format(C(16), "###,##0.000")  '計算結果・総必要本数
            TextBox906.Text = Format(C(17), "###,##0.000")  '設計値・仮想井戸半径
            TextBox907.Text = Format(C(18), "###,##0.000")  '設計値・影響半径
            TextBox908.Text = Format(C(20), "###,##0.000")  '設計値・総揚水量
            TextBox909.Text = Format(C(5), "###,##0.000")   '設計値・1本当り可能揚水量
            TextBox910.Text = Format(C(21), "###,##0")      'ウェルポイント総必要本数
            TextBox911.Text = Format(C(22), "###,##0")      'ウェルポイント総設置数
        End If
        If D(0) = 2 Then
            TextBox912.Text = Format(U(14), "###,##0.000")  '計算結果・仮想井戸半径
            TextBox913.Text = Format(U(15), "###,##0.000")  '計算結果・影響半径
            TextBox914.Text = Format(U(16), "###,##0.000")  '計算結果・総揚水量
            TextBox915.Text = Format(U(3), "###,##0.000")   '計算結果・1本当り可能揚水量
            TextBox916.Text = Format(U(18), "###,##0.000")  '計算結果・総必要本数
            TextBox917.Text = Format(U(19), "###,##0.000")  '設計値・仮想井戸半径
            TextBox918.Text = Format(U(20), "###,##0.000")  '設計値・影響半径
            TextBox919.Text = Format(U(22), "###,##0.000")  '設計値・総揚水量
            TextBox920.Text = Format(U(3), "###,##0.000")   '設計値・1本当り可能揚水量
            TextBox921.Text = Format(U(23), "###,##0")      'ウェルポイント総必要本数
            TextBox922.Text = Format(U(24), "###,##0")      'ウェルポイント総設置数
        End If
    End Sub
    ''' <summary>
    ''' The loop accepts only counts not below C(21). For example, with C(21) at 29, entering 25
    ''' warns and asks again, while 30 is accepted.
    ''' </summary>
    Private Sub TabPage901_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabPage901.Click
        filenum = FreeFile()
        FileOpen(filenum, savefile, OpenMode.Random)
        Msg = MsgBox("ウェルポイント設置本数を変更しますか？", MsgBoxStyle.YesNo, "ウェルポイント設置本数の変更")
        If Msg = MsgBoxResult.Yes Then
            Do
                DAT1 = InputBox("ウェルポイント設置本数を入力してください", "ウェルポイント設置本数を入力", , 384, 344)
                C(22) = Val(DAT1)
                If C(22) < C(21) Then
                    MsgBox("ウェルポイント設置本数は決定値以上を入力", , "ウェルポイント設置本数の入力ミス")
                End If
            Loop While C(22) < C(21)
            TextBox911.Text = Format(C(22), "###,##0")      'ウェルポイント総設置数
        End If
        ' Record 128 (22 + 106) is the slot that Form9_Load reads into C(22). It is written
        ' whether or not the user answered Yes, so after No it stores C(22) as loaded or as last
        ' computed.
        FilePut(filenum, C(22), 128)
        FileClose(filenum)
    End Sub
    ''' <summary>
    ''' Rereads the inputs from the file instead of using the values in memory, then derives C(12)
    ''' to C(22), displays them and saves them together with the formula choices TEIZYOUQ made.
    ''' </summary>
    Private Sub TEIZYOU()       '定常-1
        filenum = FreeFile()
        FileOpen(filenum, savefile, OpenMode.Random)

        FileGet(filenum, TITLE, 1)       'タイトル
        FileGet(filenum, PONP, 2)        'ポンプ番号
        For I = 0 To 10
            J = I + 3
            FileGet(filenum, D(I), J)
        Next
        For I = 0 To 11
            J = I + 38
            FileGet(filenum, C(I), J)
        Next
        For I = 11 To 15
            J = I + 53
            FileGet(filenum, D(I), J)
        Next

        FileGet(filenum, MODEL, 70)    'データの選択項目
        FileGet(filenum, IDO, 71)    '単一井戸
        FileGet(filenum, FUTO, 72)    '不透水層まで達する井戸
        FileGet(filenum, NAISUI, 73)    '被圧帯水層内の井戸
        FileGet(filenum, SOKO, 74)    '自由地下水帯水層内の井戸
        FileGet(filenum, LL, 75)    '井戸列方向の長さ
        FileGet(filenum, GKAN, 76)    '井戸の間隔
        FileGet(filenum, RAMDA1, 77)    '係数λ1
        FileGet(filenum, RAMDA2, 78)    '係数λ2
        FileGet(filenum, TEKIYOU, 79) '適用式
        FileGet(filenum, EIKYO, 80)    '影響圏半径
        ' When D(1) is 1, D(4) replaces D(8), D(9) and D(10), so C(12) and C(17), both taken from
        ' D(10), equal D(4).
        If D(1) = 1 Then
            D(8) = D(4)
            D(9) = D(4)
            D(10) = D(4)
        End If

        C(12) = D(10)

        C(17) = D(10)
        '-----<ROの決定>-------------------------------------------------
        If D(2) = 1 Then
            ' This runs only when D(2) is 1; otherwise C(11) keeps the value read from record 49.
            ' Example: C(4) = 2 and C(8) = 0.6 give 3000 * 2 * Sqrt(0.01) = 600.
            C(11) = 3000 * C(4) * Sqrt(C(8) / 60)
        End If

        C(13) = C(11)

        C(18) = C(11)
        ' TEIZYOUQ divides by the C(12) set above and overwrites TEKIYOU, GKAN, RAMDA1 and RAMDA2,
        ' which are saved at the end. C(15) scales the flow by C(10), and C(16) divides by C(5),
        ' so a C(5) of zero gives a non-finite count.
        C(14) = TEIZYOUQ(C(4), C(8), C(11))
        C(19) = C(14)
        C(15) = C(14) * C(10)

        C(20) = C(15)

        C(16) = C(20) / C(5)

        ' The required count is rounded up: 28.8 gives 29, and an exact 28 or 29 stays as it is.
        C(21) = Ceiling(C(16))
        ' Both branches set C(22) to D(12); only the message differs, and it tells whether D(12)
        ' covers C(21). Example: C(21) = 29 with D(12) = 30 reports that no change is needed.
        If C(21) <= D(12) Then
            C(22) = D(12)
            TextBox1.Text = "ウェルポイント総設置数を変更する必要はありません"
        Else
            C(22) = D(12)
            TextBox1.Text = "ウェルポイント総設置数又は揚水能力を変更してください。変更しない場合は設置本数で仮計算されます。"
        End If
        TextBox901.Text = Format(C(12), "###,##0.000")  '計算結果・仮想井戸半径
        TextBox902.Text = Format(C(13), "###,##0.000")  '計算結果・影響半径
        TextBox903.Text = Format(C(14), "###,##0.000")  '計算結果・総揚水量
        TextBox904.Text = Format(C(5), "###,##0.000")   '計算結果・1本当り可能揚水量
        TextBox905.Text = Format(C(16), "###,##0.000")  '計算結果・総必要本数
        TextBox906.Text = Format(C(17), "###,##0.000")  '設計値・仮想井戸半径
        TextBox907.Text = Format(C(18), "###,##0.000")  '設計値・影響半径
        TextBox908.Text = Format(C(20), "###,##0.000")  '設計値・総揚水量
        TextBox909.Text = Format(C(5), "###,##0.000")   '設計値・1本当り可能揚水量

        TextBox910.Text = Format(C(21), "###,##0")  'ウェルポイント総必要本数
        ' D(12) is shown here, and it equals C(22) at this point.
        TextBox911.Text = Format(D(12), "###,##0")  'ウェルポイント総設置数
        ' C(12) to C(22) go to records 118 to 128, the block that Form9_Load reads back.
        J = 118
        For I = 12 To 22
            FilePut(filenum, C(I), J)
            J = J + 1
        Next
        ' Saves the values TEIZYOUQ left in GKAN, RAMDA1, RAMDA2 and TEKIYOU; EIKYO and the other
        ' inputs are not rewritten.
        FilePut(filenum, GKAN, 76)    '井戸の間隔
        FilePut(filenum, RAMDA1, 77)    '係数λ1
        FilePut(filenum, RAMDA2, 78)    '係数λ2
        FilePut(filenum, TEKIYOU, 79) '適用式

        FileClose(filenum)
        Exit Sub

    End Sub

    ''' <summary>
    ''' 計画低下量 S、透水係数 K、影響半径 R に対する定常状態の総揚水量。Form11 は各段の値で呼ぶ。
    ''' </summary>
    Friend Shared Function TEIZYOUQ(ByVal S As Double, ByVal K As Double, ByVal R As Double) As Double
        '---<不完全完井>---------------------------------------------------
        H0 = C(2) - S      'H0=Hw-Ho
        ' Because H0 = C(2) - S, each (C(2) - H0) term equals S, and C(2) ^ 2 - H0 ^ 2 equals S *
        ' (2 * C(2) - S). For example, C(2) = 10 and S = 4 give H0 = 6 and 100 - 36 = 64. MODEL 1
        ' takes the first group; any other value takes the second group, whose results are all
        ' multiplied by LL. Besides the arguments, the result depends on the module-level C(0),
        ' C(2), C(3), C(12), IDO, FUTO, NAISUI, SOKO and LL.
        Select Case MODEL
            '^^^^^<定常状態>^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^
            Case 1
                ' C(0) = 2 selects the formulas built on C(2) squared; any other value selects
                ' those using C(3).
                Select Case C(0)
                    '&&&<不透水層に達する井戸>
                    Case 2
                        If IDO = 1 Then
                            ' Every Log(R/C(12)) form needs R greater than C(12). At
                            ' equality the log is 0, and the Double division yields Infinity
                            ' instead of raising an error.
                            TEIZYOUQ = PI * K * (C(2) ^ 2 - H0 ^ 2) / Log(R / C(12))
                            ' TEKIYOU records which of the ten formulas produced the result,
                            ' numbered 1 to 10 across the branches, and TEIZYOU saves it to record
                            ' 79.
                            TEKIYOU = 3
                        Else
                            If SOKO = 1 Then
                                ' Since C(2) - H0 is S, this is 4 * K * C(12) * S, and R plays no
                                ' part in it.
                                TEIZYOUQ = 4 * K * C(12) * (C(2) - H0)
                                TEKIYOU = 5
                            Else
                                ' RAMDA1 is stored as exactly the factor multiplied in on the next
                                ' line. The roots need H0 positive and 2 * H0 at least NAISUI;
                                ' otherwise Sqrt or ^ 0.25 yields NaN.
                                RAMDA1 = Sqrt((NAISUI + 0.5 * C(12)) / H0) * ((2 * H0 - NAISUI) / H0) ^ 0.25
                                TEIZYOUQ = PI * K * (C(2) ^ 2 - H0 ^ 2) / Log(R / C(12)) * Sqrt((NAISUI + 0.5 * C(12)) / H0) * ((2 * H0 - NAISUI) / H0) ^ 0.25
                                TEKIYOU = 4
                            End If
                        End If
                    Case Else
                        If IDO = 1 Then
                            TEIZYOUQ = 2 * PI * K * C(3) * (C(2) - H0) / Log(R / C(12))
                            TEKIYOU = 1
                        Else
                            ' GKAN is overwritten with the multiplier used on the next line, which
                            ' replaces the value read from record 76; that new value is what gets
                            ' saved. C(3) and NAISUI must be nonzero.
                            GKAN = (NAISUI / C(3)) * (1 + 7 * Sqrt(C(12) / (2 * NAISUI)) * Cos(PI * NAISUI / (2 * C(3))))
                            TEIZYOUQ = 2 * PI * K * C(3) * (C(2) - H0) / Log(R / C(12)) * GKAN
                            TEKIYOU = 2
                        End If
                End Select
            Case Else
                '^^^^^<ウェル中心軸上で求める>^^^^^^^^^^^^^^^^^^^^^
                Select Case C(0)
                    Case 2       '不透水層に達する井戸の場合
                        If IDO = 1 Then
                            If FUTO = 1 Then
                                ' This uses Log(2 * R / C(12)), so 2 * R must exceed C(12).
                                TEIZYOUQ = PI * K * S / (Log(2 * R / C(12))) * LL
                                TEKIYOU = 10
                            Else
                                TEIZYOUQ = K * (C(2) ^ 2 - H0 ^ 2) / R * LL
                                TEKIYOU = 8
                            End If
                        Else
                            ' These branches divide by R instead of a log. The factor 0.73 + 0.27
                            ' * (S / C(2)) runs from 0.73 at S = 0 to 1 at S = C(2).
                            TEIZYOUQ = K * (C(2) ^ 2 - H0 ^ 2) / R * (0.73 + 0.27 * (S / C(2))) * LL
                            TEKIYOU = 9
                        End If
                    Case Else
                        If IDO = 1 Then
                            TEIZYOUQ = 2 * K * C(3) * (C(2) - H0) / R * LL
                            TEKIYOU = 6
                        Else
                            ' RAMDA2 picks a segment of a piecewise-linear table for RAMDA1.
                            ' Neighbouring segments meet: 0.04 gives 1.5 from either formula, and
                            ' a shared endpoint takes the first matching Case. Example: 0.05 gives
                            ' 1.5 - 0.25 * 0.01 / 0.02 = 1.375. Outside 0 to 1 no Case matches,
                            ' and RAMDA1 keeps its earlier value.
                            RAMDA2 = NAISUI / C(3)
                            Select Case RAMDA2
                                Case 0 To 0.04
                                    RAMDA1 = 2 - 0.5 * RAMDA2 / 0.04
                                Case 0.04 To 0.06
                                    RAMDA1 = 1.5 - 0.25 * (RAMDA2 - 0.04) / 0.02
                                Case 0.06 To 0.1
                                    RAMDA1 = 1.25 - 0.25 * (RAMDA2 - 0.06) / 0.04
                                Case 0.1 To 0.2
                                    RAMDA1 = 1 - 0.3 * (RAMDA2 - 0.1) / 0.1
                                Case 0.2 To 0.28
                                    RAMDA1 = 0.7 - 0.2 * (RAMDA2 - 0.2) / 0.08
                                Case 0.28 To 0.4
                                    RAMDA1 = 0.5 - 0.15 * (RAMDA2 - 0.28) / 0.12
                                Case 0.4 To 0.6
                                    RAMDA1 = 0.35 - 0.2 * (RAMDA2 - 0.4) / 0.2
                                Case 0.6 To 0.8
                                    RAMDA1 = 0.15 - 0.1 * (RAMDA2 - 0.6) / 0.2
                                Case 0.8 To 1
                                    RAMDA1 = 0.05 - 0.05 * (RAMDA2 - 0.8) / 0.2
                            End Select
                            ' RAMDA1 * C(3) is added to R in the denominator.
                            TEIZYOUQ = 2 * K * C(3) * (C(2) - H0) / (R + RAMDA1 * C(3)) * LL
                            TEKIYOU = 7
                        End If
                End Select
        End Select
    End Function

    ''' <summary>
    ''' Works like TabPage901_Click for the unsteady figures and stops when D(0) is 1. U(24) goes to
    ''' record 258 (24 + 234) whether or not the user answered Yes.
    ''' </summary>
    Private Sub TabPage902_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabPage902.Click
        If D(0) = 1 Then Exit Sub
        filenum = FreeFile()
        FileOpen(filenum, savefile, OpenMode.Random)
        Msg = MsgBox("ウェルポイント設置本数を変更しますか？", MsgBoxStyle.YesNo, "ウェルポイント設置本数の変更")
        If Msg = MsgBoxResult.Yes Then
            Do
                DAT1 = InputBox("ウェルポイント設置本数を入力してください", "ウェルポイント設置本数を入力", , 384, 344)
                U(24) = Val(DAT1)
                If U(24) < U(23) Then
                    MsgBox("ウェルポイント設置本数は決定値以上を入力", , "ウェルポイント設置本数の入力ミス")
                End If
            Loop While U(24) < U(23)
            TextBox922.Text = Format(U(24), "###,##0")      'ウェルポイント総設置数
        End If
        FilePut(filenum, U(24), 258)
        FileClose(filenum)
    End Sub
    ''' <summary>
    ''' Rereads D, U(0..13) and D(11..15), plus T(18) and T(19) from records 398 and 399. It does
    ''' not call TEIZYOUQ.
    ''' </summary>
    Private Sub HITEIZYOU()     '非定常
        filenum = FreeFile()
        FileOpen(filenum, savefile, OpenMode.Random)

        FileGet(filenum, TITLE, 1)       'タイトル
        FileGet(filenum, PONP, 2)        'ポンプ番号
        For I = 0 To 10
            J = I + 3
            FileGet(filenum, D(I), J)
        Next
        For I = 0 To 13
            J = I + 50
            FileGet(filenum, U(I), J)
        Next
        For I = 11 To 15
            J = I + 53
            FileGet(filenum, D(I), J)
        Next

        FileGet(filenum, T(18), 398)
        FileGet(filenum, T(19), 399)


        '^^^^^<非定常状態>^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^
        U1 = ((D(10) ^ 2) * U(8)) / (4 * T(19) * U(9))
        Q11 = Math.Log(2.25 / (4 * U1))

        ' Q, U(13) and U(12) feed only U(11), through the D(2) = 1 branch; otherwise U(11) keeps
        ' the value read from record 61. U(12) and U(13) are not written back.
        Q = (T(19) * U(2)) / (0.0796 * Q11)
        U(13) = (T(19) * 0.001) / (0.0796 * Q)
        U(12) = Math.Exp(-U(13) - 0.5772)

        '-----<ROの決定>-------------------------------------------------
        If D(2) = 1 Then
            U(11) = Sqrt(4 * T(19) * U(9) * U(12) / U(8))
        End If

        U(15) = U(11)

        U(20) = U(11)
        '------------------------------------------------------------------------

        U(25) = ((D(10) ^ 2) * U(8)) / (4 * T(19) * U(9))
        U(26) = Math.Log(2.25 / (4 * U(25)))

        U1 = ((D(10) ^ 2) * U(8)) / (4 * T(19) * U(9))
        Q11 = Math.Log(2.25 / (4 * U1))

        U(14) = D(10)

        U(19) = D(10)

        ' The inner difference U(1) - (U(1) - U(2)) reduces to U(2), so U(16) has the same form as
        ' Q, with U(26) in place of Q11.
        U(16) = (T(19) * (U(1) - (U(1) - U(2)))) / (0.0796 * U(26))


        U(21) = U(16)

        ' U(17) scales the flow by U(10), and U(18) divides by U(3).
        U(17) = U(16) * U(10)


        U(22) = U(17)

        U(18) = U(22) / U(3)


        ' Rounded up as the steady count is.
        U(23) = Ceiling(U(18))
        ' As in TEIZYOU, both branches set U(24) to D(12); only the message in TextBox2 differs.
        If U(23) <= D(12) Then
            U(24) = D(12)

            TextBox2.Text = "ウェルポイント総設置数を変更する必要はありません"
        Else
            U(24) = D(12)
            TextBox2.Text = "ウェルポイント総設置数又は揚水能力を変更してください。変更しない場合は設置本数で仮計算されます。"
        End If

        TextBox912.Text = Format(U(14), "###,##0.000")  '計算結果・仮想井戸半径
        TextBox913.Text = Format(U(15), "###,##0.000")  '計算結果・影響半径
        TextBox914.Text = Format(U(16), "###,##0.000")  '計算結果・総揚水量
        TextBox915.Text = Format(U(3), "###,##0.000")   '計算結果・1本当り可能揚水量
        TextBox916.Text = Format(U(18), "###,##0.000")  '計算結果・総必要本数
        TextBox917.Text = Format(U(19), "###,##0.000")  '設計値・仮想井戸半径
        TextBox918.Text = Format(U(20), "###,##0.000")  '設計値・影響半径
        TextBox919.Text = Format(U(22), "###,##0.000")  '設計値・総揚水量
        TextBox920.Text = Format(U(3), "###,##0.000")   '設計値・1本当り可能揚水量
        TextBox921.Text = Format(U(23), "###,##0")     'ウェルポイント総必要本数
        TextBox922.Text = Format(D(12), "###,##0")     'ウェルポイント総設置数

        ' U(14) to U(26) go to records 248 to 260; Form9_Load reads back only 248 to 258.
        J = 248

        For I = 14 To 26
            FilePut(filenum, U(I), J)
            J = J + 1
        Next
        FileClose(filenum)
        Exit Sub

    End Sub

    ''' <summary>
    ''' Form8 opens modeless; this form stays open and is not refreshed afterwards.
    ''' </summary>
    Private Sub Button901_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button901.Click
        Dim frm As New Form8     '別のフォームのインスタンスを生成
        frm.Show()
    End Sub

    Private Sub Button902_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button902.Click
        ' Yes closes filenum and the form. No only clears text boxes according to D(0) and does
        ' not recompute.
        Msg = MsgBox("入出力選択画面に戻りますか", MsgBoxStyle.YesNo, "選択画面に戻る")
        If Msg = MsgBoxResult.Yes Then
            FileClose(filenum)
            Me.Close()
            Exit Sub
        Else
            Call TextBoxCls()        'Text Cls
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' D(0) = 3 runs both calculations. TextBoxCls clears nothing for 3, but each routine
    ''' overwrites all of its own boxes.
    ''' </summary>
    Private Sub Button903_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button903.Click
        Call TextBoxCls()        'Text Clear
        If D(0) = 1 Or D(0) = 3 Then
            Call TEIZYOU()
        End If
        If D(0) = 2 Or D(0) = 3 Then
            Call HITEIZYOU()
        End If
    End Sub
    ''' <summary>
    ''' Clears the page that D(0) does not use: 1 clears the unsteady boxes, 2 clears the steady
    ''' ones, and any other value clears none.
    ''' </summary>
    Private Sub TextBoxCls()
        If D(0) = 1 Then 'データの選択項目
            TextBox2.Text = ""
            TextBox912.Text = ""  '計算結果・仮想井戸半径
            TextBox913.Text = ""  '計算結果・影響半径
            TextBox914.Text = ""  '計算結果・総揚水量
            TextBox915.Text = ""  '計算結果・1本当り可能揚水量
            TextBox916.Text = ""  '計算結果・総必要本数
            TextBox917.Text = ""  '設計値・仮想井戸半径
            TextBox918.Text = ""  '設計値・影響半径
            TextBox919.Text = ""  '設計値・総揚水量
            TextBox920.Text = ""  '設計値・1本当り可能揚水量
            TextBox921.Text = ""     'ウェルポイント総必要本数
            TextBox922.Text = ""     'ウェルポイント総設置数
        Else
            If D(0) = 2 Then 'データの選択項目
                TextBox1.Text = ""
                TextBox901.Text = ""  '計算結果・仮想井戸半径
                TextBox902.Text = ""  '計算結果・影響半径
                TextBox903.Text = ""  '計算結果・総揚水量
                TextBox904.Text = ""  '計算結果・1本当り可能揚水量
                TextBox905.Text = ""  '計算結果・総必要本数
                TextBox906.Text = ""  '設計値・仮想井戸半径
                TextBox907.Text = ""  '設計値・影響半径
                TextBox908.Text = ""  '設計値・総揚水量
                TextBox909.Text = ""  '設計値・1本当り可能揚水量
                TextBox910.Text = ""     'ウェルポイント総必要本数
                TextBox911.Text = ""     'ウェルポイント総設置数
            End If
        End If
    End Sub

    Private Sub TabControl901_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl901.SelectedIndexChanged

    End Sub

    Private Sub Label919_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label919.Click

    End Sub

    ''' <summary>
    ''' Label909, Label918 and Button904 each open Form6 modeless after a Yes; Label918 first stops
    ''' when D(0) is 1.
    ''' </summary>
    Private Sub Label909_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label909.Click
        Msg = MsgBox("ウェルポイント設置本数を変更しますか？", MsgBoxStyle.YesNo, "ウェルポイント設置本数の変更")
        If Msg = MsgBoxResult.Yes Then
            Dim frm As New Form6     '別のフォームのインスタンスを生成
            frm.Show()
            Exit Sub
        Else
            Exit Sub
        End If
    End Sub

    Private Sub Label918_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label918.Click
        If D(0) = 1 Then Exit Sub
        Msg = MsgBox("ウェルポイント設置本数を変更しますか？", MsgBoxStyle.YesNo, "ウェルポイント設置本数の変更")
        If Msg = MsgBoxResult.Yes Then
            Dim frm As New Form6     '別のフォームのインスタンスを生成
            frm.Show()
            Exit Sub
        Else
            Exit Sub
        End If
    End Sub

    Private Sub Button904_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button904.Click
        Msg = MsgBox("ウェルポイント設置本数を変更しますか？", MsgBoxStyle.YesNo, "ウェルポイント設置本数の変更")
        If Msg = MsgBoxResult.Yes Then
            Dim frm As New Form6     '別のフォームのインスタンスを生成
            frm.Show()
            Exit Sub
        Else
            Exit Sub
        End If
    End Sub
End Class
