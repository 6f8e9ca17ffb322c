''' <summary>
''' Acts as a menu: four buttons each call Close and then open another form as a modal dialog, while
''' Button806 only closes this form. On load it stays above other windows unless the shared value
''' NEWF is 999 or 999999.
''' </summary>
Public Class Form8

    Private Sub Form8_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        '最前面に表示

        If NEWF = 999 Or NEWF = 999999 Then Exit Sub

        TopMost = True

    End Sub

    Private Sub Button801_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button801.Click
        Me.Close()
        Dim frm09 As New Form9
        ' ShowDialog blocks this handler until Form9 is closed.
        frm09.ShowDialog()

    End Sub

    Private Sub Button802_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button802.Click


        Me.Close()
        Dim frm11 As New Form11
        frm11.ShowDialog()

    End Sub

    Private Sub Button803_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button803.Click
        Me.Close()
        Dim frm10Form As New Form10
        frm10Form.ShowDialog()
        ' frm10 becomes True only after ShowDialog returns, once Form10 has been closed.
        frm10 = True
    End Sub
    Private Sub Button805_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button805.Click
        Me.Close()
        Dim frm13 As New Form13
        frm13.ShowDialog()
    End Sub
    Private Sub Button806_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button806.Click
        Me.Close()
    End Sub
    Private Sub Form8_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint

    End Sub
End Class
