''' <summary>
''' Loads a pumping-well case from a random-access save file and computes steady drawdown (mode
''' D(0)=1), unsteady drawdown (mode 2) or both (mode 3). It shows the results in text boxes and
''' sketches the cone of depression in one of two picture boxes. Each calculation routine reopens
''' the file, rereads its inputs into the arrays D, C, U and T, and writes its results back to fixed
''' record numbers. It then draws its graph, which also fills the 40-row distance/drawdown table
''' L/SX; that table is saved after drawing. Because the graphs are drawn straight onto the picture
''' boxes, the Paint handler repeats the drawing once drawflag is set. The text boxes only show
''' output; every input comes from the file.
''' </summary>
Public Class Form10
    'グラフ描画用フラグ
    Private drawflag As Boolean
    ''' <summary>
    ''' Reads the whole stored case, including earlier results and the L/SX tables. It then sets up
    ''' the tabs for the mode in D(0) and reruns the calculations, so the displayed values and
    ''' graphs come from the current stored inputs.
    ''' </summary>
    Private Sub Form10_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' With NEWF at 999 nothing is read or calculated, and the form opens empty.
        If NEWF = 999 Then Exit Sub

        '== 初期値読み込み
        filenum = FreeFile()
        ' Record layout used throughout: 1 TITLE, 2 PONP, 3–13 D(0–10), 38–49 C(0–11), 50–63
        ' U(0–13), 64–68 D(11–15), 70–79 the single settings, 118–135 C(12–29), 248–267 U(14–33),
        ' 396 T(12), and 801–960 the four 40-row tables.
        FileOpen(filenum, savefile, OpenMode.Random)
        FileGet(filenum, TITLE, 1)
        FileGet(filenum, PONP, 2)
        For I = 0 To 10
            J = I + 3
            FileGet(filenum, D(I), J)
        Next
        '== 計算条件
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
        FileGet(filenum, MODEL, 70)
        FileGet(filenum, IDO, 71)
        FileGet(filenum, FUTO, 72)
        FileGet(filenum, NAISUI, 73)
        FileGet(filenum, SOKO, 74)
        FileGet(filenum, LL, 75)
        FileGet(filenum, GKAN, 76)
        FileGet(filenum, RAMDA1, 77)
        FileGet(filenum, RAMDA2, 78)
        FileGet(filenum, TEKIYOU, 79)
        '== 計算結果
        For I = 12 To 29
            J = I + 106
            FileGet(filenum, C(I), J)
        Next
        For I = 14 To 33
            J = I + 234
            FileGet(filenum, U(I), J)
        Next
        '== Ｘ-Ｙ，段数
        '定常非定常 0:段数(f) 1:段数(d)
        J = 801
        ' Each table has 40 rows stored one record per row: steady L(0,*) from 801, steady SX(0,*)
        ' from 841, unsteady L(1,*) from 881 and unsteady SX(1,*) from 921.
        For I = 0 To 39
            FileGet(filenum, L(0, I), J)
            J = J + 1
        Next
        J = 841
        For I = 0 To 39
            FileGet(filenum, SX(0, I), J)
            J = J + 1
        Next
        J = 881
        For I = 0 To 39
            FileGet(filenum, L(1, I), J)
            J = J + 1
        Next
        J = 921
        For I = 0 To 39
            FileGet(filenum, SX(1, I), J)
            J = J + 1
        Next

        FileGet(filenum, T(12), 396)

        FileClose(filenum)

        '== 前後処理
        If D(0) = 1 Then
            ' Only mode 1 disables the unsteady tab. Mode 3 takes the Else branch, so both
            ' calculations run but the unsteady tab is selected and the unsteady graph is drawn.
            Me.TabPage1002.Enabled = False
            Me.TabControl1001.SelectedIndex = 0
        Else
            Me.TabPage1001.Enabled = False
            Me.TabControl1001.SelectedIndex = 1
        End If
        ' Clears the text boxes of the mode not in use before the calculations fill the active
        ' ones.
        Call TextBoxCls()

        If (D(0) = 1 Or D(0) = 3) Then
            '== 定常　計算
            Call FORM10TEIZYOU()
        End If
        If (D(0) = 2 Or D(0) = 3) Then
            '== 非定常　計算
            Call FORM10HITEIZYOU()
        End If
        '== 初期値表示
        If (D(0) = 1 Or D(0) = 3) Then
            Me.TextBox1001.Text = Format(C(23), "###,##0.000")
            Me.TextBox1002.Text = Format(C(24), "###,##0.000")
            Me.TextBox1004.Text = Format(C(26), "###,##0.000")
            Me.TextBox1005.Text = Format(C(27), "###,##0.000")
            Me.TextBox1006.Text = Format(C(28), "###,##0.000")
        End If
        If (D(0) = 2 Or D(0) = 3) Then
            Me.TextBox1007.Text = Format(U(27), "###,##0.000")
            Me.TextBox1008.Text = Format(U(28), "###,##0.000")
            Me.TextBox1010.Text = Format(U(30), "###,##0.000")
            Me.TextBox1011.Text = Format(U(31), "###,##0.000")
            Me.TextBox1012.Text = Format(U(32), "###,##0.000")
        End If

        ' Setting drawflag lets later Paint events redraw the graph; the call below draws it now.
        Call GraphicsP()
        If D(0) = 1 Then
            Call GraphicsRedraw1()
        Else
            Call GraphicsRedraw2()
        End If

    End Sub

    'ＯＫ
    Private Sub Button1001_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1001.Click
        ' Each click opens a new Form8 without closing this form, so repeated clicks give several
        ' Form8 windows.
        Dim FForm8 As New Form8

        FForm8.Show()

    End Sub
    'キャンセル
    Private Sub Button1002_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1002.Click

        ' On Yes the form closes. On No it stays open and only the output boxes of the unused mode
        ' are cleared.
        Msg = MsgBox("入出力選択画面に戻りますか", MsgBoxStyle.YesNo, "選択画面に戻る")
        If Msg = MsgBoxResult.Yes Then
            FileClose(filenum)
            Me.Close()
        Else
            Call TextBoxCls()
        End If
    End Sub
    '計算処理
    Private Sub Button1003_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1003.Click
        ' Recalculation rereads every input from savefile, so values typed into this form are not
        ' used. Refresh erases both picture boxes before the routines redraw.
        Call TextBoxCls()
        Me.PictureBox1001.Refresh()
        Me.PictureBox1002.Refresh()
        If (D(0) = 1 Or D(0) = 3) Then
            '== 定常　計算
            Call FORM10TEIZYOU()
        End If
        If (D(0) = 2 Or D(0) = 3) Then
            '== 非定常　計算
            Call FORM10HITEIZYOU()
        End If
    End Sub
    'ﾀﾌﾞﾁｪﾝｼﾞ
    Private Sub TabControl1001_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl1001.SelectedIndexChanged

    End Sub
    '定常計算
    Private Sub FORM10TEIZYOU()

        '== 初期値読み込み
        filenum = FreeFile()
        ' Steady calculation. It rereads the steady inputs and copies the given well values into
        ' C(23) and C(26)–C(28). It then computes the drawdown C(24) with the formula chosen by
        ' TEKIYOU, plus the constants T(14), T(15) and C(25), and writes C(23)–C(29) back. It then
        ' draws the graph, which fills L(0,*)/SX(0,*); the file is kept open until that table has
        ' been written.
        FileOpen(filenum, savefile, OpenMode.Random)
        FileGet(filenum, TITLE, 1)
        FileGet(filenum, PONP, 2)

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
        For I = 12 To 22
            J = I + 106
            FileGet(filenum, C(I), J)
        Next
        '== 定常　計算式・初期値計算

        FileGet(filenum, MODEL, 70)
        FileGet(filenum, IDO, 71)
        FileGet(filenum, FUTO, 72)
        FileGet(filenum, NAISUI, 73)
        FileGet(filenum, SOKO, 74)
        FileGet(filenum, LL, 75)
        FileGet(filenum, GKAN, 76)
        FileGet(filenum, RAMDA1, 77)
        FileGet(filenum, RAMDA2, 78)
        FileGet(filenum, TEKIYOU, 79)

        FileGet(filenum, T(12), 396)

        ' C(23) is drawn as S, C(27) as r (labelled 2r) and C(28) as R. C(26) takes C(19) and is
        ' the numerator of most formulas below.
        C(23) = C(4)
        C(26) = C(19)
        C(27) = C(12)
        C(28) = C(13)

        '== 単一井戸とみなした場合の水位低下量Ｓ

        H0 = C(2) - C(4)
        '図5.2.8 記号
        Select Case TEKIYOU
            ' Cases 1 and 2 use ln(R/r), so C(24) is zero when R equals r. Case 2 also divides by
            ' GKAN, so GKAN must be nonzero.
            Case 1
                C(24) = C(26) / (2 * Math.PI * C(8) * C(3)) * Math.Log(C(28) / C(27))
            Case 2
                C(24) = (C(26) / (2 * Math.PI * C(8) * C(3))) * (1 / GKAN) * Math.Log(C(28) / C(27))
            Case 3
                ' When the value under the square root would be negative, C(24) is set to the full
                ' C(2) rather than failing. For example, C(2)=5 with a subtracted term of 30 gives
                ' 25−30<0, so C(24)=5.
                If C(2) ^ 2 - C(26) / (Math.PI * C(8)) * Math.Log(C(28) / C(27)) < 0 Then
                    C(24) = C(2)
                Else
                    C(24) = C(2) - Math.Sqrt(C(2) ^ 2 - C(26) / (Math.PI * C(8)) * Math.Log(C(28) / C(27)))
                End If
            Case 4
                FORU = Math.Sqrt((NAISUI + 0.5 * C(12)) / H0) * ((2 * H0 - NAISUI) / H0) ^ (1 / 4)
                C(24) = C(2) - Math.Sqrt(H0 ^ 2 + 0.733 * C(26) * Math.Log10(C(27) / C(27)) / (C(8) * FORU))
            Case 5
                C(24) = C(4) / C(28) ^ 2 * C(28) ^ 2
            Case 6
                ' Cases 6 and 7 are linear in R and divide by LL, so LL of zero gives an infinite
                ' or NaN result. Case 7 adds RAMDA1·C(3) to R.
                C(24) = C(26) * C(28) / (2 * C(8) * C(3) * LL)
            Case 7
                C(24) = C(26) * (C(28) + RAMDA1 * C(3)) / (2 * C(8) * C(3) * LL)
            Case 8
                C(24) = C(2) - Math.Sqrt(C(2) ^ 2 - (C(2) ^ 2 - H0 ^ 2) * ((C(28) - 0) / C(28)))
            Case 9
                FORU = 0.73 + 0.27 * (C(4) / C(2))
                C(24) = C(2) - Math.Sqrt(C(2) ^ 2 - (C(2) ^ 2 - H0 ^ 2) * ((C(28) - 0) / C(28)))
            Case 10
                C(24) = C(26) * Math.Log(2 * C(28) / C(27)) / (Math.PI * C(8) * LL)
        End Select

        '== 有効半径Ｒ０，有効半径Ｒo具体値定数
        T(15) = 4 * Math.PI * C(8) * C(3) / C(26) * C(4)
        ' T(14) depends on T(15) computed just before it, and C(25) divides by T(14). A large
        ' T(15) drives T(14) towards zero and C(25) towards infinity. Both constants are saved to
        ' records 380 and 381.
        T(14) = Math.Exp(-T(15) - 0.5772)
        C(25) = (D(10) ^ 2) * C(9) / (4 * C(8) * C(3) * T(14))

        Me.TextBox1001.Text = Format(C(23), "###,##0.000")
        Me.TextBox1002.Text = Format(C(24), "###,##0.000")
        Me.TextBox1004.Text = Format(C(26), "###,##0.000")
        Me.TextBox1005.Text = Format(C(27), "###,##0.000")
        Me.TextBox1006.Text = Format(C(28), "###,##0.000")

        ' C(29) is always stored as 0. The loop writes C(23)–C(29) to records 129–135, the slots
        ' Load reads with J = I + 106.
        C(29) = 0
        J = 129
        For I = 23 To 29
            FilePut(filenum, C(I), J)
            J = J + 1
        Next

        FilePut(filenum, T(14), 380)
        FilePut(filenum, T(15), 381)

        ' GraphicsRedraw1 computes L(0,*) and SX(0,*), so the writes below must come after it.
        Call GraphicsP()
        Call GraphicsRedraw1()

        J = 801
        For I = 0 To 39
            FilePut(filenum, L(0, I), J)
            J = J + 1
        Next
        J = 841
        For I = 0 To 39
            FilePut(filenum, SX(0, I), J)
            J = J + 1
        Next

        FileClose(filenum)

        Exit Sub
    End Sub
    '非定常計算
    Private Sub FORM10HITEIZYOU()

        '== 初期値読み込み
        filenum = FreeFile()
        ' Unsteady calculation. It rereads the inputs, copies the given values into U(27) and
        ' U(30)–U(32), and computes the drawdown U(28) at the well radius from the time-based
        ' formula. It also computes the constants T(16), T(17) and U(29), saves U(27)–U(33), then
        ' draws and saves the L(1,*)/SX(1,*) table.
        FileOpen(filenum, savefile, OpenMode.Random)
        FileGet(filenum, TITLE, 1)
        FileGet(filenum, PONP, 2)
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
        For I = 14 To 26
            J = I + 234
            FileGet(filenum, U(I), J)
        Next

        FileGet(filenum, T(12), 396)
        FileGet(filenum, T(18), 398)
        FileGet(filenum, T(19), 399)

        ' U(27) is drawn as S, U(31) as r and U(32) as R, mirroring C(23), C(27) and C(28) in the
        ' steady case.
        U(27) = U(2)
        U(30) = U(21)
        U(31) = U(14)
        U(32) = U(15)

        '----- 非定常

        U1 = (U(31) ^ 2 * U(8)) / (4 * T(19) * U(9))
        ' U1 grows with r² and shrinks as T(19) grows. Q11 = ln(2.25/(4·U1)) turns negative once
        ' U1 passes 0.5625, which makes U(28) negative. Example: U(31)=1, U(8)=0.0001, T(19)=0.01
        ' and U(9)=1 give U1=0.0025 and Q11=ln 225≈5.416; with U(30)=0.01 this gives U(28)≈0.431.
        Q11 = Math.Log(2.25 / (4 * U1))
        U(28) = 0.0796 * U(30) * Q11 / T(19)
        T(17) = 4 * Math.PI * U(7) * T(18) / U(30) * U(2)
        ' Same structure as T(14)/T(15) in the steady routine, with U(7), T(18), U(30) and U(2) in
        ' place of C(8), C(3), C(26) and C(4). The results are saved to records 382 and 383.
        T(16) = Math.Exp(-T(17) - 0.5772)
        U(29) = (D(10) ^ 2) * U(8) / (4 * U(7) * T(18) * T(16))
        '---



        Me.TextBox1007.Text = Format(U(27), "###,##0.000")
        Me.TextBox1008.Text = Format(U(28), "###,##0.000")
        Me.TextBox1010.Text = Format(U(30), "###,##0.000")
        Me.TextBox1011.Text = Format(U(31), "###,##0.000")
        Me.TextBox1012.Text = Format(U(32), "###,##0.000")

        ' U(33) is always stored as 0. Records 261–267 match Load's J = I + 234.
        U(33) = 0
        J = 261
        For I = 27 To 33
            FilePut(filenum, U(I), J)
            J = J + 1
        Next

        FilePut(filenum, T(16), 382)
        FilePut(filenum, T(17), 383)

        ' Drawing must come first because GraphicsRedraw2 fills L(1,*) and SX(1,*), which are
        ' saved next.
        Call GraphicsP()
        Call GraphicsRedraw2()

        J = 881
        For I = 0 To 39
            FilePut(filenum, L(1, I), J)
            J = J + 1
        Next
        J = 921
        For I = 0 To 39
            FilePut(filenum, SX(1, I), J)
            J = J + 1
        Next

        FileClose(filenum)

        Exit Sub
    End Sub
    'クリア
    Private Sub TextBoxCls()
        ' Mode 1 clears the unsteady boxes and mode 2 clears the steady boxes; in mode 3 nothing
        ' is cleared.
        If D(0) = 1 Then
            Me.TextBox1007.Text = ""
            Me.TextBox1008.Text = ""
            Me.TextBox1010.Text = ""
            Me.TextBox1010.Text = ""
            Me.TextBox1011.Text = ""
            Me.TextBox1012.Text = ""
        ElseIf D(0) = 2 Then
            Me.TextBox1001.Text = ""
            Me.TextBox1002.Text = ""
            Me.TextBox1003.Text = ""
            Me.TextBox1004.Text = ""
            Me.TextBox1005.Text = ""
            Me.TextBox1006.Text = ""
        End If
    End Sub
    'フラグ

    Private Sub GraphicsP()
        ' Once set, drawflag stays True, since nothing in this form resets it.
        drawflag = True
    End Sub
    Private Sub Form10_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        ' Drawing made with CreateGraphics is not kept by the control. Each form Paint therefore
        ' refreshes (erases) both boxes and draws the graph again; any mode other than 1 redraws
        ' only the unsteady graph.
        If drawflag = True Then
            PictureBox1001.Refresh()
            PictureBox1002.Refresh()
            If D(0) = 1 Then
                Call GraphicsRedraw1()
            Else
                Call GraphicsRedraw2()
            End If
        End If
    End Sub

    '定常グラフ
    Private Sub GraphicsRedraw1()
        ' Steady graph. It scales the figure from R (C(28)) horizontally and C(1)+C(2) vertically,
        ' and draws labelled dimension arrows for R, S, SD, H and 2r around a well centred at
        ' x=240. It then builds the 40-row table L(0,*)/SX(0,*) with the TEKIYOU formula and
        ' sketches the drawdown curve on both sides of the well. Pixel y grows downward, so larger
        ' drawdowns sit lower.
        Dim gr As Graphics = Me.PictureBox1001.CreateGraphics()
        Dim br As New SolidBrush(Color.Black)
        Dim p As New Pen(Color.Black)
        Dim hStringFormat As New StringFormat(StringFormatFlags.DirectionVertical)
        p.DashStyle = Drawing.Drawing2D.DashStyle.DashDot
        hStringFormat.FormatFlags = StringFormatFlags.DirectionVertical

        XMAX = C(28)
        YMAX = C(1) + C(2)

        '== スケール固定長
        XSSCALE = 1
        YSSCALE = 1

        '== 比率によるスケール
        XSCALE = 200 / XMAX
        YSCALE = 140 / YMAX

        '== 固定長と比率による小さい方のスケール選択（X）
        If XSSCALE > XSCALE Then
            XSSCALE = XSCALE
        Else
            XSSCALE = XSCALE
        End If

        '== 固定長と比率による小さい方のスケール選択（Y）
        If YSSCALE < YSCALE Then
            YSSCALE = YSCALE
        Else
            YSSCALE = YSCALE
        End If

        '== グラフィック

        drawflag = True
        X3 = 4 '== 矢印ヨコ（X）
        Y3 = 2 '== 矢印タテ（Y）
        X4 = 2 '== Ｓ符号
        Y4 = 4 '== Ｓ符号

        '== Ｒ符号
        X1 = 240 + C(28) * XSSCALE
        Y1 = 40
        gr.DrawLine(Pens.Black, 240, Y1, X1, Y1)           'Ｒの線（横線）
        gr.DrawLine(Pens.Black, 240, Y1, 240 + X3, Y1 - Y3) '左矢印
        gr.DrawLine(Pens.Black, 240, Y1, 240 + X3, Y1 + Y3) '左矢印
        gr.DrawLine(Pens.Black, X1, Y1, X1 - X3, Y1 - Y3) '右矢印
        gr.DrawLine(Pens.Black, X1, Y1, X1 - X3, Y1 + Y3) '右矢印
        gr.DrawLine(Pens.Black, 240, Y1, 240, 60)          'Ｒの線（縦線）
        gr.DrawLine(Pens.Black, X1, Y1, X1, 60)            'Ｒの線（縦線）
        TBNO = "R= " & Str(Math.Round(C(28), 3)) & "m"
        gr.DrawString(TBNO, Me.Font, br, ((240 + X1) / 2 - 16), Y1 - 10)

        gr.DrawLine(Pens.Black, 30, 60, 520, 60)

        '== Ｈ符号
        Y1 = 60 + C(1) * YSSCALE
        Y5 = Y1
        gr.DrawLine(p, 30, Y1, 520, Y1)
        X5 = 4
        gr.DrawLine(Pens.Black, 100, Y1, 100 - X5, Y1 - X5) '矢印左
        gr.DrawLine(Pens.Black, 100 - X5, Y1 - X5, 100 + X5, Y1 - X5) '矢印上
        gr.DrawLine(Pens.Black, 100 + X5, Y1 - X5, 100, Y1)          '矢印右
        gr.DrawLine(Pens.Black, 90, Y1 + 5, 110, Y1 + 5)
        gr.DrawLine(Pens.Black, 95, Y1 + 10, 105, Y1 + 10)

        '== Ｓ符号
        '== Ｓ
        Y2 = 60 + (C(1) + C(4)) * YSSCALE
        gr.DrawLine(Pens.Black, 240, Y2, 465, Y2)
        gr.DrawLine(Pens.Black, 465, Y1, 465, Y2)
        gr.DrawLine(Pens.Black, 465, Y1, 465 - X4, Y1 + Y4)
        gr.DrawLine(Pens.Black, 465, Y1, 465 + X4, Y1 + Y4)
        gr.DrawLine(Pens.Black, 465, Y2, 465 - X4, Y2 - Y4)
        gr.DrawLine(Pens.Black, 465, Y2, 465 + X4, Y2 - Y4)

        TBNO = "S= " & Str(Math.Round(C(4), 3)) & "m"
        ' Str puts a leading space before positive numbers, so "S=  1.5m" has 8 characters and the
        ' label start is moved down 32 px. The -90° rotation makes the label read upward beside
        ' the arrow. ResetTransform is needed so later lines are drawn unrotated.
        LINE1 = Len(TBNO) * 4
        gr.TranslateTransform(465 - 15, ((Y1 + Y2) / 2) - 6 + LINE1)
        gr.RotateTransform(-90)

        gr.DrawString(TBNO, Me.Font, br, 0, 0)
        gr.ResetTransform()

        '== Ｓ符号
        '== ＳＤ符号
        Y2 = 60 + (C(1) + C(24)) * YSSCALE
        gr.DrawLine(Pens.Black, 230, Y2, 490, Y2)
        gr.DrawLine(Pens.Black, 490, Y1, 490, Y2)
        gr.DrawLine(Pens.Black, 490, Y1, 490 - X4, Y1 + Y4)
        gr.DrawLine(Pens.Black, 490, Y1, 490 + X4, Y1 + Y4)
        gr.DrawLine(Pens.Black, 490, Y2, 490 - X4, Y2 - Y4)
        gr.DrawLine(Pens.Black, 490, Y2, 490 + X4, Y2 - Y4)

        TBNO = "SD= " & Str(Math.Round(C(24), 3)) & "m"
        LINE1 = Len(TBNO) * 4
        gr.TranslateTransform(490 - 15, ((Y1 + Y2) / 2) - 6 + LINE1)
        gr.RotateTransform(-90)

        gr.DrawString(TBNO, Me.Font, br, 0, 0)
        gr.ResetTransform()

        '== Ｓ符号
        gr.DrawLine(Pens.Black, 240, Y2, 240 - X5, Y2 - X5) '矢印左
        gr.DrawLine(Pens.Black, 240 - X5, Y2 - X5, 240 + X5, Y2 - X5) '矢印上
        gr.DrawLine(Pens.Black, 240 + X5, Y2 - X5, 240, Y2)          '矢印右
        gr.DrawLine(Pens.Black, 230, Y2 + 5, 250, Y2 + 5)
        gr.DrawLine(Pens.Black, 235, Y2 + 10, 245, Y2 + 10)

        '== Ｈp符号
        Y2 = 60 + (C(1) + C(2)) * YSSCALE
        gr.DrawLine(Pens.Black, 30, Y2, 520, Y2)
        gr.DrawLine(Pens.Black, 515, Y1, 515, Y2)
        gr.DrawLine(Pens.Black, 515, Y1, 515 - X4, Y1 + Y4)
        gr.DrawLine(Pens.Black, 515, Y1, 515 + X4, Y1 + Y4)
        gr.DrawLine(Pens.Black, 515, Y2, 515 - X4, Y2 - Y4)
        gr.DrawLine(Pens.Black, 515, Y2, 515 + X4, Y2 - Y4)

        TBNO = "H= " & Str(Math.Round(C(2), 3)) & "m"
        LINE1 = Len(TBNO) * 4
        gr.TranslateTransform(515 - 15, ((Y1 + Y2) / 2) - 6 + LINE1)
        gr.RotateTransform(-90)

        gr.DrawString(TBNO, Me.Font, br, 0, 0)
        gr.ResetTransform()

        '== 仮想井戸半径２
        X1 = 240 - C(27) * XSSCALE
        X2 = 240 + C(27) * XSSCALE
        Y1 = 60
        Y2 = 80 + (C(1) + C(2)) * YSSCALE
        gr.DrawLine(Pens.Black, X1, Y1, X1, Y2)
        gr.DrawLine(Pens.Black, X2, Y1, X2, Y2)
        gr.DrawLine(Pens.Black, X1, Y2, X2, Y2)
        gr.DrawLine(Pens.Black, X1, Y2, X1 + X3, Y2 - Y3)
        gr.DrawLine(Pens.Black, X1, Y2, X1 + X3, Y2 + Y3)
        gr.DrawLine(Pens.Black, X2, Y2, X2 - X3, Y2 - Y3)
        gr.DrawLine(Pens.Black, X2, Y2, X2 - X3, Y2 + Y3)

        TBNO = "2r= " & Str(Math.Round(C(27) * 2, 3)) & "m"
        gr.DrawString(TBNO, Me.Font, br, ((240 + X1) / 2 - 16), Y2 - 15)


        '== Ｘ-Ｙの表作成
        L11 = (C(28) - C(27)) / 39
        '== 段階計算

        H0 = C(2) - C(4)

        Select Case TEKIYOU
            Case 1
                For I = 0 To 39
                    L(0, I) = C(27) + L11 * I
                    ' At L=r this equals C(24) from case 1, and at L=R the logarithm is zero, so
                    ' the curve runs from the computed drawdown down to zero.
                    SX(0, I) = C(26) / (2 * Math.PI * C(8) * C(3)) * Math.Log(C(28) / L(0, I))
                Next
            Case 2
                For I = 0 To 39
                    L(0, I) = C(27) + L11 * I
                    SX(0, I) = (C(26) / (2 * Math.PI * C(8) * C(3))) * (1 / GKAN) * Math.Log(C(28) / L(0, I))
                Next
            Case 3
                For I = 0 To 39
                    L(0, I) = C(27) + L11 * I
                    ' Q33 is capped at C(2)² so the square root never gets a negative argument;
                    ' capped points give SX=C(2).
                    Q33 = C(26) / (Math.PI * C(8)) * Math.Log(C(28) / L(0, I))
                    If C(2) ^ 2 < Q33 Then
                        Q33 = C(2) ^ 2
                    End If
                    SX(0, I) = C(2) - Math.Sqrt(C(2) ^ 2 - Q33)
                Next
            Case 4
                FORU = Math.Sqrt((NAISUI + 0.5 * C(12)) / H0) * ((2 * H0 - NAISUI) / H0) ^ (1 / 4)
                For I = 0 To 39
                    L(0, I) = C(27) + L11 * I
                    SX(0, I) = C(2) - Math.Sqrt(H0 ^ 2 + 0.733 * C(26) * Math.Log10(L(0, I) / C(27)) / (C(8) * FORU))
                Next
            Case 5
                For I = 0 To 39
                    L(0, I) = C(27) + L11 * I
                    ' With H0=C(2)−C(4) this gives C(4) at L=r and 0 at L=R. Halfway along the log
                    ' scale it gives C(4)/2.
                    SX(0, I) = C(2) - (H0 + (C(2) - H0) * Math.Log(L(0, I) / C(27)) / Math.Log(C(28) / C(27)))
                Next
            Case 6
                For I = 0 To 39
                    L(0, I) = C(27) + L11 * I
                    ' Cases 6, 7 and 10 draw a straight line from C(4) at r to 0 at R. For
                    ' example, C(4)=3, r=1 and R=40 give L11=1, and at I=19 (L=20)
                    ' SX=3·20/39≈1.54.
                    SX(0, I) = C(4) * ((C(28) - L(0, I)) / (C(28) - C(27)))
                Next
            Case 7
                For I = 0 To 39
                    L(0, I) = C(27) + L11 * I
                    SX(0, I) = C(4) * ((C(28) - L(0, I)) / (C(28) - C(27)))
                Next
            Case 8
                For I = 0 To 39
                    L(0, I) = C(27) + L11 * I
                    ' The last row is forced to 0 so the curve ends at the level line at R. At L=r
                    ' the formula gives C(2)−H0=C(4); the other rows need the value under the root
                    ' to stay non-negative.
                    If I = 39 Then
                        SX(0, I) = 0
                    Else
                        SX(0, I) = C(2) - Math.Sqrt(C(26) / (LL * C(8)) * (L(0, I) - C(27)) + H0 ^ 2)
                    End If
                    A = SX(0, I)
                Next
            Case 9
                FORU = 0.73 + 0.27 * (C(4) / C(2))
                For I = 0 To 39
                    L(0, I) = C(27) + L11 * I
                    If I = 39 Then
                        SX(0, I) = 0
                    Else
                        SX(0, I) = C(2) - Math.Sqrt(C(26) / (LL * C(8)) * (L(0, I) - C(27)) + H0 ^ 2)
                    End If
                    A = SX(0, I)
                Next

            Case 10
                For I = 0 To 39
                    L(0, I) = C(27) + L11 * I
                    SX(0, I) = C(4) * ((C(28) - L(0, I)) / (C(28) - C(27)))
                    A = SX(0, I)
                Next
        End Select
        '== 水位低下量をグラフに表示
        X1 = 240 - L(0, 39) * XSSCALE
        Y1 = Y5 + SX(0, 39) * YSSCALE
        X2 = 240 - L(0, 26) * XSSCALE
        Y2 = Y5 + SX(0, 26) * YSSCALE
        X3 = 240 - L(0, 13) * XSSCALE
        Y3 = Y5 + SX(0, 13) * YSSCALE
        X4 = 240 - L(0, 0) * XSSCALE
        Y4 = Y5 + SX(0, 0) * YSSCALE
        gr.DrawBezier(Pens.Black, X1, Y1, X2, Y2, X3, Y3, X4, Y4)

        ' Same rows with x measured to the right of 240, giving a symmetric cone.
        X1 = 240 + L(0, 39) * XSSCALE
        Y1 = Y5 + SX(0, 39) * YSSCALE
        X2 = 240 + L(0, 26) * XSSCALE
        Y2 = Y5 + SX(0, 26) * YSSCALE
        X3 = 240 + L(0, 13) * XSSCALE
        Y3 = Y5 + SX(0, 13) * YSSCALE
        X4 = 240 + L(0, 0) * XSSCALE
        Y4 = Y5 + SX(0, 0) * YSSCALE
        gr.DrawBezier(Pens.Black, X1, Y1, X2, Y2, X3, Y3, X4, Y4)
        ' The Graphics from CreateGraphics and the drawing objects are released on every call.
        gr.Dispose()
        br.Dispose()
        p.Dispose()
        hStringFormat.Dispose()

    End Sub
    '非定常グラフ
    Private Sub GraphicsRedraw2()
        ' Unsteady graph, with the same layout as GraphicsRedraw1 but drawn in PictureBox1002 from
        ' the U values. It uses R=U(32), r=U(31), S=U(2), SD=U(28), H=U(1) and level depth U(0).
        Dim gr As Graphics = Me.PictureBox1002.CreateGraphics()
        Dim br As New SolidBrush(Color.Black)
        Dim p As New Pen(Color.Black)
        Dim hStringFormat As New StringFormat(StringFormatFlags.DirectionVertical)
        p.DashStyle = Drawing.Drawing2D.DashStyle.DashDot
        hStringFormat.FormatFlags = StringFormatFlags.DirectionVertical

        XMAX = U(32)

        YMAX = U(0) + U(1)


        '== スケール固定長
        XSSCALE = 1
        YSSCALE = 1

        '== 比率によるスケール
        XSCALE = 200 / XMAX
        YSCALE = 140 / YMAX

        '== 固定長と比率による小さい方のスケール選択（X）
        If XSSCALE > XSCALE Then
            XSSCALE = XSCALE
        Else
            XSSCALE = XSCALE
        End If

        '== 固定長と比率による小さい方のスケール選択（Y）
        If YSSCALE < YSCALE Then
            YSSCALE = YSCALE
        Else
            YSSCALE = YSCALE
        End If

        '== グラフィック

        drawflag = True
        X3 = 4 '== 矢印ヨコ（X）
        Y3 = 2 '== 矢印タテ（Y）
        X4 = 2 '== Ｓ符号
        Y4 = 4 '== Ｓ符号

        '== Ｒ符号
        X1 = 240 + U(32) * XSSCALE
        Y1 = 40
        gr.DrawLine(Pens.Black, 240, Y1, X1, Y1)           'Ｒの線（横線）
        gr.DrawLine(Pens.Black, 240, Y1, 240 + X3, Y1 - Y3) '左矢印
        gr.DrawLine(Pens.Black, 240, Y1, 240 + X3, Y1 + Y3) '左矢印
        gr.DrawLine(Pens.Black, X1, Y1, X1 - X3, Y1 - Y3) '右矢印
        gr.DrawLine(Pens.Black, X1, Y1, X1 - X3, Y1 + Y3) '右矢印
        gr.DrawLine(Pens.Black, 240, Y1, 240, 60)          'Ｒの線（縦線）
        gr.DrawLine(Pens.Black, X1, Y1, X1, 60)            'Ｒの線（縦線）
        TBNO = "R= " & Str(Math.Round(U(32), 3)) & "m"
        gr.DrawString(TBNO, Me.Font, br, ((240 + X1) / 2 - 16), Y1 - 10)

        gr.DrawLine(Pens.Black, 30, 60, 520, 60)

        '== Ｈ符号
        Y1 = 60 + U(0) * YSSCALE
        Y5 = Y1
        gr.DrawLine(p, 30, Y1, 520, Y1)
        X5 = 4
        gr.DrawLine(Pens.Black, 100, Y1, 100 - X5, Y1 - X5) '矢印左
        gr.DrawLine(Pens.Black, 100 - X5, Y1 - X5, 100 + X5, Y1 - X5) '矢印上
        gr.DrawLine(Pens.Black, 100 + X5, Y1 - X5, 100, Y1)          '矢印右
        gr.DrawLine(Pens.Black, 90, Y1 + 5, 110, Y1 + 5)
        gr.DrawLine(Pens.Black, 95, Y1 + 10, 105, Y1 + 10)

        '== Ｓ符号

        '== Ｓ
        Y2 = 60 + (U(0) + U(2)) * YSSCALE
        gr.DrawLine(Pens.Black, 240, Y2, 465, Y2)
        gr.DrawLine(Pens.Black, 465, Y1, 465, Y2)
        gr.DrawLine(Pens.Black, 465, Y1, 465 - X4, Y1 + Y4)
        gr.DrawLine(Pens.Black, 465, Y1, 465 + X4, Y1 + Y4)
        gr.DrawLine(Pens.Black, 465, Y2, 465 - X4, Y2 - Y4)
        gr.DrawLine(Pens.Black, 465, Y2, 465 + X4, Y2 - Y4)

        TBNO = "S= " & Str(Math.Round(U(2), 3)) & "m"
        LINE1 = Len(TBNO) * 4
        gr.TranslateTransform(465 - 15, ((Y1 + Y2) / 2) - 6 + LINE1)
        gr.RotateTransform(-90)

        gr.DrawString(TBNO, Me.Font, br, 0, 0)
        gr.ResetTransform()

        '== Ｓ符号
        '== ＳＤ符号
        Y2 = 60 + (U(0) + U(28)) * YSSCALE
        gr.DrawLine(Pens.Black, 230, Y2, 490, Y2)
        gr.DrawLine(Pens.Black, 490, Y1, 490, Y2)
        gr.DrawLine(Pens.Black, 490, Y1, 490 - X4, Y1 + Y4)
        gr.DrawLine(Pens.Black, 490, Y1, 490 + X4, Y1 + Y4)
        gr.DrawLine(Pens.Black, 490, Y2, 490 - X4, Y2 - Y4)
        gr.DrawLine(Pens.Black, 490, Y2, 490 + X4, Y2 - Y4)

        TBNO = "SD= " & Str(Math.Round(U(28), 3)) & "m"
        LINE1 = Len(TBNO) * 4
        gr.TranslateTransform(490 - 15, ((Y1 + Y2) / 2) - 6 + LINE1)
        gr.RotateTransform(-90)

        gr.DrawString(TBNO, Me.Font, br, 0, 0)
        gr.ResetTransform()

        '== Ｓ符号
        gr.DrawLine(Pens.Black, 240, Y2, 240 - X5, Y2 - X5) '矢印左
        gr.DrawLine(Pens.Black, 240 - X5, Y2 - X5, 240 + X5, Y2 - X5) '矢印上
        gr.DrawLine(Pens.Black, 240 + X5, Y2 - X5, 240, Y2)          '矢印右
        gr.DrawLine(Pens.Black, 230, Y2 + 5, 250, Y2 + 5)
        gr.DrawLine(Pens.Black, 235, Y2 + 10, 245, Y2 + 10)

        '== Ｈp符号
        Y2 = 60 + (U(0) + U(1)) * YSSCALE
        gr.DrawLine(Pens.Black, 30, Y2, 520, Y2)
        gr.DrawLine(Pens.Black, 515, Y1, 515, Y2)
        gr.DrawLine(Pens.Black, 515, Y1, 515 - X4, Y1 + Y4)
        gr.DrawLine(Pens.Black, 515, Y1, 515 + X4, Y1 + Y4)
        gr.DrawLine(Pens.Black, 515, Y2, 515 - X4, Y2 - Y4)
        gr.DrawLine(Pens.Black, 515, Y2, 515 + X4, Y2 - Y4)

        TBNO = "H= " & Str(Math.Round(U(1), 3)) & "m"
        LINE1 = Len(TBNO) * 4
        gr.TranslateTransform(515 - 15, ((Y1 + Y2) / 2) - 6 + LINE1)
        gr.RotateTransform(-90)

        gr.DrawString(TBNO, Me.Font, br, 0, 0)
        gr.ResetTransform()

        '== 仮想井戸半径２
        X1 = 240 - U(31) * XSSCALE
        X2 = 240 + U(31) * XSSCALE
        Y1 = 60
        Y2 = 80 + (U(0) + U(1)) * YSSCALE
        gr.DrawLine(Pens.Black, X1, Y1, X1, Y2)
        gr.DrawLine(Pens.Black, X2, Y1, X2, Y2)
        gr.DrawLine(Pens.Black, X1, Y2, X2, Y2)
        gr.DrawLine(Pens.Black, X1, Y2, X1 + X3, Y2 - Y3)
        gr.DrawLine(Pens.Black, X1, Y2, X1 + X3, Y2 + Y3)
        gr.DrawLine(Pens.Black, X2, Y2, X2 - X3, Y2 - Y3)
        gr.DrawLine(Pens.Black, X2, Y2, X2 - X3, Y2 + Y3)

        TBNO = "2r= " & Str(Math.Round(U(31) * 2, 3)) & "m"
        gr.DrawString(TBNO, Me.Font, br, ((240 + X1) / 2 - 16), Y2 - 15)


        '== Ｘ-Ｙの表作成
        L11 = (U(32) - U(31)) / 39


        '== 段階計算

        For I = 0 To 39
            L(1, I) = U(31) + L11 * I
            ' Each row reuses the HITEIZYOU formula with L in place of r, so row 0 reproduces
            ' U(28).
            U1 = (L(1, I) ^ 2 * U(8)) / (4 * T(19) * U(9))
            Q11 = Math.Log(2.25 / (4 * U1))
            SX(1, I) = 0.0796 * U(30) * Q11 / T(19)
        Next
        ' The last row is forced to 0 so the curve meets the level line at R whatever the formula
        ' gives there.
        SX(1, 39) = 0
        '== 水位低下量をグラフに表示
        X1 = 240 - L(1, 39) * XSSCALE
        Y1 = Y5 + SX(1, 39) * YSSCALE
        X2 = 240 - L(1, 26) * XSSCALE
        Y2 = Y5 + SX(1, 26) * YSSCALE
        X3 = 240 - L(1, 13) * XSSCALE
        Y3 = Y5 + SX(1, 13) * YSSCALE
        X4 = 240 - L(1, 0) * XSSCALE
        Y4 = Y5 + SX(1, 0) * YSSCALE
        gr.DrawBezier(Pens.Black, X1, Y1, X2, Y2, X3, Y3, X4, Y4)

        X1 = 240 + L(1, 39) * XSSCALE
        Y1 = Y5 + SX(1, 39) * YSSCALE
        X2 = 240 + L(1, 26) * XSSCALE
        Y2 = Y5 + SX(1, 26) * YSSCALE
        X3 = 240 + L(1, 13) * XSSCALE
        Y3 = Y5 + SX(1, 13) * YSSCALE
        X4 = 240 + L(1, 0) * XSSCALE
        Y4 = Y5 + SX(1, 0) * YSSCALE
        gr.DrawBezier(Pens.Black, X1, Y1, X2, Y2, X3, Y3, X4, Y4)
        gr.Dispose()
        br.Dispose()
        p.Dispose()
        hStringFormat.Dispose()
    End Sub
    Private Sub GraphicsCALC()

    End Sub

    Private Sub Label1010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1010.Click

    End Sub

    Private Sub Label1013_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1013.Click

    End Sub
End Class
