Partial Public Class Form6
    Inherits System.Windows.Forms.Form

    'グラフ描画用フラグ
    Private drawflag As Boolean
    'CBTフックのプロシージャハンドル入力用変数
    Private intHookProcHandle As Integer
    ' The delegate handed to SetWindowsHookEx, held here so that it lives as long as the hook.
    Private hookProc As Form3.tagCBTProc = AddressOf CBTProc

    Friend WithEvents TextBox602 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox601 As System.Windows.Forms.PictureBox
    Friend WithEvents TextBox605 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox606 As System.Windows.Forms.TextBox
    Friend WithEvents DataGrid1 As System.Windows.Forms.DataGrid
    Friend WithEvents DataGrid2 As System.Windows.Forms.DataGrid
    Friend WithEvents DataGrid3 As System.Windows.Forms.DataGrid
    Friend WithEvents DataGrid4 As System.Windows.Forms.DataGrid
    Friend WithEvents DataGrid5 As System.Windows.Forms.DataGrid
    Friend WithEvents TextBox604 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox619 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox609 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox608 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox612 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox611 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox615 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox614 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox618 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox617 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox607 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox610 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox613 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox616 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox6 As System.Windows.Forms.ComboBox

    Delegate Function tagCBTProc(ByVal nCode As Integer, ByVal wParam As IntPtr, ByVal lParam As Integer) As Integer

    'メッセージボックス　データ再入力
    Private Sub Button602_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button602.Click
        ' No closes the open file and leaves. Yes clears the entries for re-input.
        Msg = MsgBox("データ再入力", MsgBoxStyle.YesNo, "データ入力")

        If Msg = MsgBoxResult.No Then
            FileClose(filenum)
            'フォームを閉じてメニューへ
            Me.Close()

        Else
            'TextBoxをクリア
            TextBoxCls()
            'PictureBoxをクリア
            PictureBoxCls()
            ' NEW6 is set only on the re-input path.
            NEW6 = 999
        End If

    End Sub

    'グラフ描画
    Private Sub Form6_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        If drawflag = True Then
            PictureBox601.Refresh()
            GraphicsRedraw()
        End If
    End Sub

    'グラフ再描画
    Private Sub GraphicsRedraw()
        ' The plan grows with the zoom factor. At GSCALE 2 the picture box becomes 656 x 630
        ' pixels.
        PictureBox601.Width = 328 * GSCALE
        PictureBox601.Height = 315 * GSCALE

        Dim MyBitmap As New Bitmap(PictureBox601.Width, PictureBox601.Height)
        Dim PG As Graphics = Graphics.FromImage(MyBitmap)

        ' The origin sits at x = 8 and y = 300 * GSCALE. The Y axis is drawn upward from there
        ' because screen y grows downward.
        X6 = 300 * GSCALE
        Y6 = 300 * GSCALE

        Dim mySolidBrush As New SolidBrush(Color.Black)
        PG.DrawLine(Pens.Red, 8, Y6, X6, Y6)                    'X軸
        PG.DrawLine(Pens.Red, 8, Y6, 8, 0)           'Y軸

        '軸データ
        PG.DrawString("X", Me.Font, mySolidBrush, X6, Y6 + 2)   'x軸
        PG.DrawString("Y", Me.Font, mySolidBrush, 2, 2)       'y軸

        'ウェルポイント本体描画
        For I = 0 To D(5) - 1
            ' Plan coordinates map to pixels as (8 + x * SSCALE, 300 * GSCALE - y * SSCALE). With
            ' GSCALE 1 and SSCALE 2, the point (50, 30) lands at pixel (108, 240).
            X1 = 8 + X(0, I) * SSCALE
            Y1 = 300 * GSCALE - Y(0, I) * SSCALE

            ' The last vertex joins back to vertex 0, so row 0 always draws as a closed outline.
            ' When D(5) is 0, nothing is drawn.
            If (I = D(5) - 1) Then
                X2 = 8 + X(0, 0) * SSCALE
                Y2 = 300 * GSCALE - Y(0, 0) * SSCALE
            Else
                X2 = 8 + X(0, I + 1) * SSCALE
                Y2 = 300 * GSCALE - Y(0, I + 1) * SSCALE
            End If

            TBNO = Str(I + 1) & "(" & X(0, I) & "," & Y(0, I) & ")"

            PG.DrawLine(Pens.Black, X1, Y1, X2, Y2)
            PG.DrawString(TBNO, Me.Font, mySolidBrush, X1, Y1)
        Next I

        'ウェルポイント段毎描画
        For I1 = 1 To D(13)
            For I = 0 To D(30 + I1) - 1
                X1 = 8 + X(I1, I) * SSCALE
                Y1 = 300 * GSCALE - Y(I1, I) * SSCALE

                If (I = D(30 + I1) - 1) Then
                    X2 = 8 + X(I1, 0) * SSCALE
                    Y2 = 300 * GSCALE - Y(I1, 0) * SSCALE
                Else
                    X2 = 8 + X(I1, I + 1) * SSCALE
                    Y2 = 300 * GSCALE - Y(I1, I + 1) * SSCALE
                End If

                TBNO = "No." & I1 & "-" & I + 1 & "(" & X(I1, I) & "," & Y(I1, I) & ")"

                ' When the value is 3, only the edges starting at vertices 0 and 2 are drawn; for
                ' four vertices that is 0-1 and 2-3. When it is 2, every edge except the closing
                ' one is drawn, leaving an open chain. Any other value draws the closed loop.
                If D(22 + I1) = 3 Then
                    If I = 0 Or I = 2 Then
                        PG.DrawLine(Pens.Blue, X1, Y1, X2, Y2)
                    End If
                ElseIf D(22 + I1) = 2 Then
                    If I <> D(30 + I1) - 1 Then
                        PG.DrawLine(Pens.Blue, X1, Y1, X2, Y2)
                    End If
                Else
                    PG.DrawLine(Pens.Blue, X1, Y1, X2, Y2)
                End If

                ' Each vertex gets a red circle of radius 4 centred on it, with its label placed
                ' just above and to the left.
                PG.DrawEllipse(Pens.Red, X1 - 4, Y1 - 4, 8, 8)
                PG.DrawString(TBNO, Me.Font, mySolidBrush, X1 - 6, Y1 - 16)
            Next
        Next
        ' The Graphics object and brush are released before the bitmap is handed to the picture
        ' box, and so is the bitmap it replaces.
        PG.Dispose()
        mySolidBrush.Dispose()
        If PictureBox601.Image IsNot Nothing Then PictureBox601.Image.Dispose()
        PictureBox601.Image = MyBitmap


    End Sub

    '必要データ計算
    Private Sub GraphicsCALC()

        ' Only row 1 (D(31) points) and row 0 (D(5) points) size the plan. Vertices of later
        ' stages do not affect the scale.
        XMAX = 0
        YMAX = 0

        '集水井戸部を比較
        For I = 0 To D(31) - 1
            If XMAX < X(1, I) Then XMAX = X(1, I)
            If YMAX < Y(1, I) Then YMAX = Y(1, I)
        Next I

        XMAX2 = 0
        YMAX2 = 0

        'ウェルポイント部を比較
        For I = 0 To D(5) - 1
            If XMAX2 < X(0, I) Then XMAX2 = X(0, I)
            If YMAX2 < Y(0, I) Then YMAX2 = Y(0, I)
        Next I

        ' Maxima start at 0, so only positive coordinates widen the range.
        SSCALE = 1

        'x軸の大きいほうを100％とする
        If (XMAX > XMAX2) Then
            ' The larger extent on each axis maps to 200 units. For example, with XMAX 40, XMAX2
            ' 50 and larger Y maximum 80, XSCALE is 4 and YSCALE is 2.5.
            XSCALE = 200 / XMAX
        Else
            XSCALE = 200 / XMAX2
        End If

        'y軸の大きいほうを100％とする
        If (YMAX > YMAX2) Then
            YSCALE = 200 / YMAX
        Else
            YSCALE = 200 / YMAX2
        End If

        ' The smaller factor is taken so that both axes fit and the shape keeps its proportions.
        ' In the example, SSCALE = 2.5 * GSCALE.
        If XSCALE > YSCALE Then
            SSCALE = YSCALE * GSCALE        'y軸を優先してグラフを表示
        Else
            SSCALE = XSCALE * GSCALE        'x軸を優先してグラフを表示
        End If

        ' The Paint handler only draws once this flag is set, so nothing appears before the first
        ' calculation.
        drawflag = True
        GraphicsRedraw()
    End Sub

    '文字数判定
    Private Sub TextBox602_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox602.KeyPress

        ' Only digits and "." are let through. Enter is marked handled as well, but its focus move
        ' below still runs.
        If (e.KeyChar < "0"c Or e.KeyChar > "9"c) And e.KeyChar <> "."c Then
            e.Handled = True
        End If

        ' Enter moves along 602, 604, 605, 606 and 607, ending at DataGrid1. The other groups end
        ' at DataGrid2 to DataGrid5.
        If e.KeyChar = ControlChars.Cr Then
            TextBox604.Focus()
        End If
    End Sub
    Private Sub TextBox604_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)

        If (e.KeyChar < "0"c Or e.KeyChar > "9"c) And e.KeyChar <> "."c Then
            e.Handled = True
        End If

        If e.KeyChar = ControlChars.Cr Then
            TextBox605.Focus()
        End If
    End Sub
    Private Sub TextBox605_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox605.KeyPress

        If (e.KeyChar < "0"c Or e.KeyChar > "9"c) And e.KeyChar <> "."c Then
            e.Handled = True
        End If

        If e.KeyChar = ControlChars.Cr Then
            TextBox606.Focus()
        End If
    End Sub
    Private Sub TextBox606_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox606.KeyPress

        If (e.KeyChar < "0"c Or e.KeyChar > "9"c) And e.KeyChar <> "."c Then
            e.Handled = True
        End If

        If e.KeyChar = ControlChars.Cr Then
            TextBox607.Focus()
        End If
    End Sub
    Private Sub TextBox607_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)

        If (e.KeyChar < "0"c Or e.KeyChar > "9"c) And e.KeyChar <> "."c Then
            e.Handled = True
        End If

        If e.KeyChar = ControlChars.Cr Then

            DataGrid1.Focus()
        End If
    End Sub
    Private Sub TextBox608_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)

        If (e.KeyChar < "0"c Or e.KeyChar > "9"c) And e.KeyChar <> "."c Then
            e.Handled = True
        End If

        If e.KeyChar = ControlChars.Cr Then
            TextBox609.Focus()
        End If
    End Sub
    Private Sub TextBox609_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)

        If (e.KeyChar < "0"c Or e.KeyChar > "9"c) And e.KeyChar <> "."c Then
            e.Handled = True
        End If

        If e.KeyChar = ControlChars.Cr Then
            TextBox610.Focus()
        End If
    End Sub
    Private Sub TextBox610_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)

        If (e.KeyChar < "0"c Or e.KeyChar > "9"c) And e.KeyChar <> "."c Then
            e.Handled = True
        End If

        If e.KeyChar = ControlChars.Cr Then

            DataGrid2.Focus()
        End If
    End Sub
    Private Sub TextBox611_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)

        If (e.KeyChar < "0"c Or e.KeyChar > "9"c) And e.KeyChar <> "."c Then
            e.Handled = True
        End If

        If e.KeyChar = ControlChars.Cr Then
            TextBox612.Focus()
        End If
    End Sub
    Private Sub TextBox612_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)

        If (e.KeyChar < "0"c Or e.KeyChar > "9"c) And e.KeyChar <> "."c Then
            e.Handled = True
        End If

        If e.KeyChar = ControlChars.Cr Then
            TextBox613.Focus()
        End If
    End Sub
    Private Sub TextBox613_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)

        If (e.KeyChar < "0"c Or e.KeyChar > "9"c) And e.KeyChar <> "."c Then
            e.Handled = True
        End If

        If e.KeyChar = ControlChars.Cr Then

            DataGrid3.Focus()
        End If
    End Sub
    Private Sub TextBox614_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)

        If (e.KeyChar < "0"c Or e.KeyChar > "9"c) And e.KeyChar <> "."c Then
            e.Handled = True
        End If

        If e.KeyChar = ControlChars.Cr Then
            TextBox615.Focus()
        End If
    End Sub
    Private Sub TextBox615_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)

        If (e.KeyChar < "0"c Or e.KeyChar > "9"c) And e.KeyChar <> "."c Then
            e.Handled = True
        End If

        If e.KeyChar = ControlChars.Cr Then
            TextBox616.Focus()
        End If
    End Sub
    Private Sub TextBox616_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)

        If (e.KeyChar < "0"c Or e.KeyChar > "9"c) And e.KeyChar <> "."c Then
            e.Handled = True
        End If

        If e.KeyChar = ControlChars.Cr Then

            DataGrid4.Focus()
        End If
    End Sub
    Private Sub TextBox617_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)

        If (e.KeyChar < "0"c Or e.KeyChar > "9"c) And e.KeyChar <> "."c Then
            e.Handled = True
        End If

        If e.KeyChar = ControlChars.Cr Then
            TextBox618.Focus()
        End If
    End Sub
    Private Sub TextBox618_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)

        If (e.KeyChar < "0"c Or e.KeyChar > "9"c) And e.KeyChar <> "."c Then
            e.Handled = True
        End If

        If e.KeyChar = ControlChars.Cr Then
            TextBox619.Focus()
        End If
    End Sub
    Private Sub TextBox619_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)

        If (e.KeyChar < "0"c Or e.KeyChar > "9"c) And e.KeyChar <> "."c Then
            e.Handled = True
        End If

        If e.KeyChar = ControlChars.Cr Then

            DataGrid5.Focus()
        End If
    End Sub

    'TextBoxをクリア
    Private Sub TextBoxCls()
        TextBox602.Text = ""
        TextBox604.Text = ""
        TextBox605.Text = ""
        TextBox606.Text = ""
        TextBox607.Text = ""
        TextBox608.Text = ""
        TextBox609.Text = ""
        TextBox610.Text = ""
        TextBox611.Text = ""
        TextBox612.Text = ""
        TextBox613.Text = ""
        TextBox614.Text = ""
        TextBox615.Text = ""
        TextBox616.Text = ""
        TextBox617.Text = ""
        TextBox618.Text = ""
        TextBox619.Text = ""
    End Sub

    'PictureBoxをクリア
    Private Sub PictureBoxCls()
        ' Paint draws nothing until the next GraphicsCALC.
        drawflag = False
        If PictureBox601.Image IsNot Nothing Then PictureBox601.Image.Dispose()
        PictureBox601.Image = Nothing
        PictureBox601.Refresh()
    End Sub

    Private Sub DataGrid1_Navigate(ByVal sender As Object, ByVal ne As System.Windows.Forms.NavigateEventArgs)

    End Sub

    Private Sub DataGrid1_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub DataGrid1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)


    End Sub

    Private Sub DataGrid1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
    End Sub
    Private Sub GroupBox1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub PictureBox602_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox602.Click

    End Sub

    Private Sub Label6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub TextBox609_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Label13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    ''' <summary>
    ''' Hook callback. On HCBT_ACTIVATE it moves the window being activated to screen position (600,
    ''' 600), then removes the hook, so only the first activation is moved.
    ''' </summary>
    Private Function CBTProc(ByVal nCode As Integer, ByVal wParam As IntPtr, ByVal lParam As Integer) As Integer
        'nCodeがHCBT_ACTIVATEの時ウィンドウの位置を変更する
        On Error Resume Next

        If nCode = Form3.HCBT_ACTIVATE Then

            Dim posX As Integer = 600
            Dim posY As Integer = 600

            Call Form3.SetWindowPos(wParam, IntPtr.Zero, posX, posY, 0, 0, Form3.SWP_NOSIZE Or Form3.SWP_NOZORDER Or Form3.SWP_NOACTIVATE)

            Form3.UnhookWindowsHookEx(intHookProcHandle)
        End If
        ' Returning 0 lets the activation go ahead.
        CBTProc = 0

        On Error GoTo 0
    End Function
    ''' <summary>
    ''' One shared form. A new one is created once the previous one has been disposed.
    ''' </summary>
    Private Shared _instance As Form6

    Public Shared ReadOnly Property Instance() As Form6

        Get
            If _instance Is Nothing OrElse _instance.IsDisposed Then

                _instance = New Form6
            End If

            Return _instance
        End Get
    End Property

    ''' <summary>
    ''' Text not in the list leaves GSCALE unchanged. "自動" uses factor 1.
    ''' </summary>
    Private Sub ComboBox6_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox6.SelectedIndexChanged


        'ズーム％を入力
        Select Case ComboBox6.Text
            Case "自動"
                GSCALE = 1
            Case "500%"
                GSCALE = 5
            Case "400%"
                GSCALE = 4
            Case "300%"
                GSCALE = 3
            Case "250%"
                GSCALE = 2.5
            Case "200%"
                GSCALE = 2
            Case "150%"
                GSCALE = 1.5
            Case "125%"
                GSCALE = 1.25
            Case "1000%"
                GSCALE = 10
        End Select

        '画面の拡大率に合わせてPictureBoxの座標とグラフを再描画
        PictureBoxCls()
        ' The scale must be recalculated before drawing because SSCALE includes GSCALE.
        GraphicsCALC()
        GraphicsRedraw()
    End Sub

    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged

    End Sub

    Private Sub Panel1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel1.Paint

        Dim Panel1 As New Panel
        Panel1.Name = "panel1"
        Panel1.Location = New Point(310, 208)
        Panel1.Size = New Size(355, 341)
        Panel1.AutoScroll = True

    End Sub
    Private Sub ComboBox6_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox6.Enter
        ' Entering the combo box opens its list at once.
        ComboBox6.DroppedDown = True
    End Sub

End Class
