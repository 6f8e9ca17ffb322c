''' <summary>
''' ウェルポイント各段の必要揚水量・設置本数。Form9 の全体の結果と Form6 の各段の計画水位低下量・設置本数から、
''' 段ごとの揚水量と必要本数を求めて表示する。何も保存しない。
''' </summary>
Public Class Form11

    Private Sub Form11_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' With NEWF = 999 nothing is read, as in Form9 and Form10.
        If NEWF = 999 Then Exit Sub

        ' Records are read by number from the Random-mode save file: D(0)–D(10) from 3–13,
        ' C(0)–C(11) from 38–49, U(0)–U(13) from 50–63, and further down C(12)–C(22) from 118–128.
        filenum = FreeFile()
        FileOpen(filenum, savefile, OpenMode.Random)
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
        ' Record 66 is where Form6 saves D(13), so both screens agree on the tier count.
        FileGet(filenum, D(13), 66)      '段数
        FileGet(filenum, MODEL, 70)
        FileGet(filenum, IDO, 71)
        FileGet(filenum, FUTO, 72)
        FileGet(filenum, NAISUI, 73)
        FileGet(filenum, SOKO, 74)
        FileGet(filenum, LL, 75)
        FileGet(filenum, EIKYO, 80)
        For I = 12 To 22
            J = I + 106
            FileGet(filenum, C(I), J)
        Next
        For I = 0 To 7
            FileGet(filenum, T(I), I + 384)        '各段の水位低下計画量
            FileGet(filenum, W(0, I), I + 400)     '各段のウェル本数
        Next
        FileGet(filenum, T(18), 398)
        FileGet(filenum, T(19), 399)
        For I = 0 To 9
            FileGet(filenum, KS(I), I + 991)       '各段の透水係数、KS(8)：各段の透水係数の選択
        Next
        FileClose(filenum)

        ' D(0) of 3 runs both calculations and fills both grids; any value other than 1, 2 or 3
        ' fills neither.
        If D(0) = 1 Or D(0) = 3 Then
            Call TEIZYOU()
        End If
        If D(0) = 2 Or D(0) = 3 Then
            Call HITEIZYOU()
        End If
    End Sub

    '定常状態：影響半径は全体の R、EIKYO = 1 の内部計算時は各段の s と k から
    Private Sub TEIZYOU()
        Dim tbl As DataTable = NewTable("段", "s (m)", "k (m/min)", "R (m)", "Q (m3/min)", "設計Q", "必要本数", "設置本数")
        Dim S, K, R, N As Double
        TextBox1101.Text = ""
        For I = 1 To D(13)
            S = T(I - 1)
            ' KS(8) = 0 takes each tier's own k from KS; any other value uses C(8) for every tier.
            If KS(8) = 0 Then
                K = KS(I - 1)
            Else
                K = C(8)
            End If
            R = C(13)
            If D(2) = 1 And EIKYO = 1 Then
                ' Example: S = 2 and K = 0.0006 give sqrt(0.00001) ≈ 0.00316, so R ≈ 3000 × 2 ×
                ' 0.00316 ≈ 18.97.
                R = 3000 * S * Math.Sqrt(K / 60)
            End If
            Q = Form9.TEIZYOUQ(S, K, R)
            ' The required count is rounded up: Q = 0.463, C(10) = 1.2 and C(5) = 0.04 give 13.89,
            ' so N = 14.
            N = Math.Ceiling(Q * C(10) / C(5))
            tbl.Rows.Add(I, Format(S, "###,##0.000"), Format(K, "0.000000"), Format(R, "###,##0.000"), Format(Q, "###,##0.000"), Format(Q * C(10), "###,##0.000"), N, W(0, I - 1))
            TextBox1101.Text = TextBox1101.Text & Hantei(N)
        Next
        DataGrid1101.DataSource = tbl
    End Sub

    '非定常状態：透水量係数は KS(8) = 0 のとき各段の k × T(18)、1 のとき T(19)
    Private Sub HITEIZYOU()
        Dim tbl As DataTable = NewTable("段", "s (m)", "k (m/min)", "Q (m3/min)", "設計Q", "必要本数", "設置本数")
        Dim S, K, TK, N As Double
        TextBox1102.Text = ""
        For I = 1 To D(13)
            S = T(I - 1)
            If KS(8) = 0 Then
                K = KS(I - 1)
                TK = K * T(18)
            Else
                K = U(7)
                TK = T(19)
            End If
            U1 = ((D(10) ^ 2) * U(8)) / (4 * TK * U(9))
            ' With 0.0796 ≈ 1/(4π) this is the Cooper–Jacob form Q = 4π·TK·s / ln(2.25/(4·U1));
            ' once 4·U1 reaches 2.25 the log is zero or negative and Q comes out infinite or
            ' negative.
            Q11 = Math.Log(2.25 / (4 * U1))
            Q = (TK * S) / (0.0796 * Q11)
            N = Math.Ceiling(Q * U(10) / U(3))
            tbl.Rows.Add(I, Format(S, "###,##0.000"), Format(K, "0.000000"), Format(Q, "###,##0.000"), Format(Q * U(10), "###,##0.000"), N, W(0, I - 1))
            TextBox1102.Text = TextBox1102.Text & Hantei(N)
        Next
        DataGrid1102.DataSource = tbl
    End Sub

    ''' <summary>
    ''' Columns are added with no type, so they default to String and every cell is stored as text.
    ''' </summary>
    Private Function NewTable(ByVal ParamArray names() As String) As DataTable
        Dim tbl As New DataTable("Table1")
        For Each name As String In names
            tbl.Columns.Add(name)
        Next
        Return tbl
    End Function

    ' 必要本数 N と I 段目の設置本数を比べる（Form9 の文言）
    Private Function Hantei(ByVal N As Double) As String
        ' A tier passes when the rounded-up required count is at most its installed count, e.g. N
        ' = 14 against 14 installed passes.
        If N <= W(0, I - 1) Then
            Return I & "段目：ウェルポイント設置数を変更する必要はありません" & vbCrLf
        End If
        Return I & "段目：ウェルポイント設置数又は揚水能力を変更してください" & vbCrLf
    End Function

    Private Sub Button1101_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1101.Click
        Me.Close()
    End Sub

End Class
