''' <summary>
''' 入出力選択画面。各ボタンはその画面をモーダルで開く。
''' </summary>
Public Class Form1

    ''' <summary>
    ''' Each button opens its screen with ShowDialog, which blocks here until that screen closes, so
    ''' only one screen is in use at a time.
    ''' </summary>
    Private Sub Button101_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button101.Click
        Dim frm02 As New Form2
        frm02.ShowDialog()
    End Sub

    Private Sub Button102_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button102.Click
        Dim frm03 As New Form3
        frm03.ShowDialog()
    End Sub

    Private Sub Button103_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button103.Click
        Form6.Instance.ShowDialog()
    End Sub

    Private Sub Button104_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button104.Click
        Dim frm08 As New Form8
        frm08.ShowDialog()
    End Sub

    Private Sub Button105_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button105.Click
        ' Closing this form ends Application.Run in Main, and with it the program.
        Me.Close()
    End Sub

End Class
