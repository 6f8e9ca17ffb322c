''' <summary>
''' 揚水ポンプの選定。Form9 の設計総揚水量から、PONP のポンプの必要台数を求めて表示する。何も保存しない。
''' </summary>
Public Class Form13
    ' PONP（Form2 が保存する「口径100㎜　1.0m3/min」）のポンプ1台当りの揚水量 (m3/min)
    Private Const PONPQ As Double = 1.0

    Private Sub Form13_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' With NEWF = 999 nothing is read, as in Form9 and Form10.
        If NEWF = 999 Then Exit Sub

        filenum = FreeFile()
        FileOpen(filenum, savefile, OpenMode.Random)
        ' Record 2 holds the pump text, 3 the case, and 126 and 256 the steady and unsteady design
        ' totals that Form9's calculation writes.
        FileGet(filenum, PONP, 2)       'ポンプ
        FileGet(filenum, D(0), 3)       '定常・非定常
        FileGet(filenum, C(20), 126)    '設計値・総揚水量（定常）
        FileGet(filenum, U(22), 256)    '設計値・総揚水量（非定常）
        FileClose(filenum)

        TextBox1301.Text = PONP
        If D(0) = 1 Or D(0) = 3 Then
            TextBox1302.Text = Format(C(20), "###,##0.000")
            ' The count is the design total over one pump's rate, rounded up: 0.556 m3/min needs 1
            ' pump, 2.3 needs 3.
            TextBox1304.Text = Format(Math.Ceiling(C(20) / PONPQ), "###,##0")
        End If
        If D(0) = 2 Or D(0) = 3 Then
            TextBox1303.Text = Format(U(22), "###,##0.000")
            TextBox1305.Text = Format(Math.Ceiling(U(22) / PONPQ), "###,##0")
        End If
    End Sub

    ''' <summary>
    ''' Closing writes nothing back.
    ''' </summary>
    Private Sub Button1301_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1301.Click
        Me.Close()
    End Sub

End Class
