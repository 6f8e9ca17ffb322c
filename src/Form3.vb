' Collects the outline of a shape as 3 to 12 corner points, plus a radius or a length depending on
' the stored mode. It then computes area, perimeter, two equivalent radii and the centroid, and
' writes them to the random-access file savefile. Loading reads the stored records back into the
' text boxes. GraphicsCALC derives a scale from the largest coordinates and then has
' GraphicsRedraw draw the closed outline into PictureBox301, so the scale must be set before any
' redraw. Button301 validates the input, asks for confirmation in a message box that a one-shot
' CBT hook moves on screen, and only then saves and sets NEW3 to 9999.
Option Explicit On

Public Class Form3
    ''' <summary>
    ''' Set by GraphicsCALC and cleared by PictureBoxCls; while it is False the form's Paint handler
    ''' leaves the picture box alone.
    ''' </summary>
    Dim drawflag As Boolean
    ''' <summary>
    ''' Win32 values: the CBT hook type, its window-activation event code, the SetWindowPos flags
    ''' that keep size and Z order and skip activation, and the GetWindowLong index that returns the
    ''' module instance handle.
    ''' </summary>
    Public Const WH_CBT As Integer = 5
    Public Const HCBT_ACTIVATE As Integer = 5
    Public Const SWP_NOSIZE As Integer = &H1
    Public Const SWP_NOZORDER As Integer = &H4
    Public Const SWP_NOACTIVATE As Integer = &H10
    Public Const GWL_HINSTANCE As Integer = -6
    ''' <summary>
    ''' Returned by SetWindowsHookEx in Button301_Click and handed back to UnhookWindowsHookEx by
    ''' CBTProc; zero means no hook was installed, and then the confirmation box is not shown.
    ''' </summary>
    Dim intHookProcHandle As Integer 'フック・プロシージャ・ハンドル
    ''' <summary>
    ''' Matches the CBT hook callback: nCode is the event code and, for an activation, wParam is the
    ''' handle of the window being activated.
    ''' </summary>
    Delegate Function tagCBTProc(ByVal nCode As Integer, ByVal wParam As IntPtr, ByVal lParam As Integer) As Integer 'Delegateプロシージャ宣言
    ''' <summary>The delegate handed to SetWindowsHookEx, held here so that it lives as long as the hook.</summary>
    Dim hookProc As tagCBTProc = AddressOf CBTProc

    ' 低レベルの GetWindowLong 関数を実行します。
    <System.Runtime.InteropServices.DllImport("user32.dll", EntryPoint:="GetWindowLongA", CharSet:=System.Runtime.InteropServices.CharSet.Ansi, SetLastError:=True, ExactSpelling:=True)> Public Shared Function GetWindowLong(ByVal hWnd As System.IntPtr, ByVal nIndex As Integer) As System.IntPtr
    End Function

    ' 低レベルの GetCurrentThreadId 関数を実行します。
    <System.Runtime.InteropServices.DllImport("kernel32.dll", EntryPoint:="GetCurrentThreadId", CharSet:=System.Runtime.InteropServices.CharSet.Ansi, SetLastError:=True, ExactSpelling:=True)> Public Shared Function GetCurrentThreadId() As Integer
    End Function

    ' 低レベルの SetWindowsHookEx 関数を実行します。
    <System.Runtime.InteropServices.DllImport("user32.dll", EntryPoint:="SetWindowsHookExA", CharSet:=System.Runtime.InteropServices.CharSet.Ansi, SetLastError:=True, ExactSpelling:=True)> Public Shared Function SetWindowsHookEx(ByVal idHook As Integer, ByVal lpfn As tagCBTProc, ByVal hMod As System.IntPtr, ByVal dwThreadId As Integer) As Integer
    End Function

    ' 低レベルの SetWindowPos 関数を実行します。
    <System.Runtime.InteropServices.DllImport("user32.dll", EntryPoint:="SetWindowPos", CharSet:=System.Runtime.InteropServices.CharSet.Ansi, SetLastError:=True, ExactSpelling:=True)> Public Shared Function SetWindowPos(ByVal hWnd As System.IntPtr, ByVal hWndInsertAfter As System.IntPtr, ByVal X As Integer, ByVal Y As Integer, ByVal cx As Integer, ByVal cy As Integer, ByVal uFlags As Integer) As Integer
    End Function

    ' 低レベルの UnhookWindowsHookEx 関数を実行します。
    <System.Runtime.InteropServices.DllImport("user32.dll", EntryPoint:="UnhookWindowsHookEx", CharSet:=System.Runtime.InteropServices.CharSet.Ansi, SetLastError:=True, ExactSpelling:=True)> Public Shared Function UnhookWindowsHookEx(ByVal hhk As Integer) As Integer
    End Function

    ''' <summary>
    ''' Fills the dialog from the stored records. When NEW3 is 999 and NEW2 is not 9999, it instead
    ''' closes the file and the form and shows Form2.
    ''' </summary>
    Private Sub Form3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The first pass reads only what decides the prompt and whether the radius box is
        ' editable: D(0)..D(3) and the mode in record 70.
        filenum = FreeFile()
        FileOpen(filenum, savefile, OpenMode.Random)
        If NEW3 = 999 And NEW2 <> 9999 Then
            Msg = MsgBox("基本データが未入力です", MsgBoxStyle.OkOnly, "データ入力不足")
            If Msg = MsgBoxResult.Ok Then
                FileClose(filenum)
                Me.Close()
                Me.DialogResult = System.Windows.Forms.DialogResult.OK
                ' Form2 is opened modally, so Load returns only after that form is closed.
                Dim newForm As New Form2
                newForm.ShowDialog()    'フォーム2を表示
                Exit Sub
            End If
        End If
        TextBoxCls()
        PictureBoxCls()
        ' The record number is the index plus 3, so D(0)..D(3) come from records 3..6.
        For I = 0 To 3
            J = I + 3
            FileGet(filenum, D(I), J)
        Next I
        FileGet(filenum, MODEL, 70)        ' 計算モデル
        FileClose(filenum)

        ' D(1) selects how the radius is obtained. 1 means typed by hand (in mode 2 as half the
        ' trench width), 2 means derived from the area, 3 from the perimeter, and 4 the larger of
        ' the two. Any other value leaves TextBox301 as it was.
        Select Case D(1)
            Case 1
                If MODEL = 1 Then
                    TextBox301.Text = "形状と仮想井戸半径を入力"
                Else
                    TextBox301.Text = "溝幅の1/2を入力"
                End If
            Case 2
                TextBox301.Text = "形状入力（面積から計算）"
            Case 3
                TextBox301.Text = "形状入力（周長から計算）"
            Case 4
                TextBox301.Text = "面積と周長の大きい方を採用"
        End Select
        ' Only the hand-entered case lets the user type into TextBox302; in the other cases
        ' Button301 derives the value and shows it after a later load.
        If D(1) = 1 Then
            TextBox302.ReadOnly = False
            TextBox302.Focus()
        Else
            TextBox302.ReadOnly = True
        End If
        filenum = FreeFile()
        FileOpen(filenum, savefile, OpenMode.Random)
        For I = 4 To 10
            J = I + 3
            FileGet(filenum, D(I), J)
        Next
        ' For example, point 0 sits in records 14 and 15 and point 11 in records 36 and 37.
        J = 14
        For I = 0 To 11
            FileGet(filenum, X(0, I), J)
            FileGet(filenum, Y(0, I), J + 1)
            J = J + 2
        Next I
        ' 計算モデル
        FileGet(filenum, MODEL, 70)
        ' 井戸位置
        FileGet(filenum, IDO, 71)
        ' 不透水層位置
        FileGet(filenum, FUTO, 72)
        ' 地下水位
        FileGet(filenum, NAISUI, 73)
        ' 掘削底位置
        FileGet(filenum, SOKO, 74)
        ' 断面２次元浸透延長
        FileGet(filenum, LL, 75)
        ' 影響半径
        FileGet(filenum, EIKYO, 80)

        ' 重心
        FileGet(filenum, D(21), 708)
        FileGet(filenum, D(22), 709)

        FileClose(filenum)

        ' Draws the stored outline before the boxes are filled, using the point count just read
        ' into D(5).
        GraphicsCALC()

        ' The length box applies only outside mode 1; mode 1 hides it together with its label.
        If MODEL = 1 Then
            Label1.Visible = False
            TextBox2.Visible = False
        Else
            Label1.Visible = True
            TextBox2.Text = " ******"
            TextBox2.Visible = True
        End If
        If MODEL = 2 Then
            Label302.Text = ""
            Label302.Text = "溝幅の1/2：ro(m)"
        Else
            Label302.Text = ""
            Label302.Text = "仮想井戸半径：ro(m)"
        End If
        ' 断面2次元の時
        TextBox2.Text = Format$(LL, "###,##0.000")
        ' Coordinates are shown with three decimals and thousands separators, and the point count
        ' as a whole number.
        TextBox302.Text = Format$(D(4), "###,##0.000")
        TextBox303.Text = Format$(D(5), "###,##0")
        TextBox304.Text = Format$(X(0, 0), "###,##0.000")
        TextBox305.Text = Format$(Y(0, 0), "###,##0.000")
        TextBox306.Text = Format$(X(0, 1), "###,##0.000")
        TextBox307.Text = Format$(Y(0, 1), "###,##0.000")
        TextBox308.Text = Format$(X(0, 2), "###,##0.000")
        TextBox309.Text = Format$(Y(0, 2), "###,##0.000")
        ' Only D(5) rows are filled; D(5)=4, for example, stops after point 4 and leaves rows 5 to
        ' 12 blank from TextBoxCls. A count outside 3 to 11 fills all twelve rows.
        If D(5) = 3 Then Exit Sub
        TextBox310.Text = Format$(X(0, 3), "###,##0.000")
        TextBox311.Text = Format$(Y(0, 3), "###,##0.000")
        If D(5) = 4 Then Exit Sub
        TextBox312.Text = Format$(X(0, 4), "###,##0.000")
        TextBox313.Text = Format$(Y(0, 4), "###,##0.000")
        If D(5) = 5 Then Exit Sub
        TextBox314.Text = Format$(X(0, 5), "###,##0.000")
        TextBox315.Text = Format$(Y(0, 5), "###,##0.000")
        If D(5) = 6 Then Exit Sub
        TextBox316.Text = Format$(X(0, 6), "###,##0.000")
        TextBox317.Text = Format$(Y(0, 6), "###,##0.000")
        If D(5) = 7 Then Exit Sub
        TextBox318.Text = Format$(X(0, 7), "###,##0.000")
        TextBox319.Text = Format$(Y(0, 7), "###,##0.000")
        If D(5) = 8 Then Exit Sub
        TextBox320.Text = Format$(X(0, 8), "###,##0.000")
        TextBox321.Text = Format$(Y(0, 8), "###,##0.000")
        If D(5) = 9 Then Exit Sub
        TextBox322.Text = Format$(X(0, 9), "###,##0.000")
        TextBox323.Text = Format$(Y(0, 9), "###,##0.000")
        If D(5) = 10 Then Exit Sub
        TextBox324.Text = Format$(X(0, 10), "###,##0.000")
        TextBox325.Text = Format$(Y(0, 10), "###,##0.000")
        If D(5) = 11 Then Exit Sub
        TextBox326.Text = Format$(X(0, 11), "###,##0.000")
        TextBox327.Text = Format$(Y(0, 11), "###,##0.000")
    End Sub
    ''' <summary>
    ''' Validates the input, asks for confirmation, computes the shape values and saves them. Every
    ''' early exit closes the file opened first, and nothing is written unless the confirmation is
    ''' answered with something other than No.
    ''' </summary>
    Private Sub Button301_Click(ByVal sender As System.Object, _
            ByVal e As System.EventArgs) Handles Button301.Click
    ' 任意形状範囲の設定
        filenum = FreeFile()
        FileOpen(filenum, savefile, OpenMode.Random)
        ' An entry that is no number is reported at InputError, which closes the file too.
        On Error GoTo InputError
        PictureBoxCls()

        ' The derived results are cleared before validation so that a rejected entry cannot leave
        ' earlier values in D(4)..D(10).
        For I = 4 To 10
            D(I) = 0
        Next
        If D(1) = 1 Then
            If TextBox302.Text = "" Then
                Msg = MsgBox("データが未入力です", MsgBoxStyle.OkOnly, "データ入力ミス")
                FileClose(filenum)
                Exit Sub
            Else
                ' Assigning the text converts it to a number; text that is no number jumps to
                ' InputError.
                D(4) = TextBox302.Text
            End If
        End If
        ' 断面２次元浸透延長
        If MODEL = 2 Then
            If TextBox2.Text = "" Then
                Msg = MsgBox("延長が未入力です", MsgBoxStyle.OkOnly, "データ入力ミス")
                FileClose(filenum)
                Exit Sub
            Else
                LL = TextBox2.Text
                If LL < 0 Then
                    Msg = MsgBox("延長は0以上です", MsgBoxStyle.OkOnly, "延長入力ミス")
                    FileClose(filenum)
                    Exit Sub
                End If
            End If
        End If
        ' Msg is reset here so that only the two range messages below can make it OK.
        Msg = 0
        If TextBox303.Text = "" Then
            Msg = MsgBox("変化点数は入力必須データです", MsgBoxStyle.OkOnly, "変化点数入力ミス")
            FileClose(filenum)
            Exit Sub
        End If
        D(5) = TextBox303.Text
        ' The count must lie in the range 3 to 12. A value such as 2 or 13 shows a message, after
        ' which the boxes are cleared below.
        If D(5) < 3 Then
            Msg = MsgBox("変化点数は3以上です", MsgBoxStyle.OkOnly, "変化点数入力ミス")
        ElseIf D(5) > 12 Then
            ' Back to the cleared count first: Paint draws D(5) points while the message is up, and X
            ' and Y hold only twelve.
            D(5) = 0
            Msg = MsgBox("変化点数は12以下です", MsgBoxStyle.OkOnly, "変化点数入力ミス")
        End If
        ' Msg is OK only when a range message was shown, so a valid count falls through; it is
        ' saved to record 8 with the outline.
        If Msg = MsgBoxResult.Ok Then
            TextBoxCls()
            FileClose(filenum)
            Exit Sub
        End If
        ' All twelve points are zeroed first, so points beyond D(5) are saved as zero.
        For I = 0 To 11
            X(0, I) = 0
            Y(0, I) = 0
        Next I
        ' Each point needs both coordinates; the first empty box found ends the click with a
        ' message naming that point.
        If TextBox304.Text = "" Then
            Msg = MsgBox("No.1のX座標が未入力です", MsgBoxStyle.OkOnly, "データ入力ミス")
            FileClose(filenum)
            Exit Sub
        Else
            X(0, 0) = TextBox304.Text
        End If
        If TextBox305.Text = "" Then
            Msg = MsgBox("No.1のY座標が未入力です", MsgBoxStyle.OkOnly, "データ入力ミス")
            FileClose(filenum)
            Exit Sub
        Else
            Y(0, 0) = TextBox305.Text
        End If
        If TextBox306.Text = "" Then
            Msg = MsgBox("No.2のX座標が未入力です", MsgBoxStyle.OkOnly, "データ入力ミス")
            FileClose(filenum)
            Exit Sub
        Else
            X(0, 1) = TextBox306.Text
        End If
        If TextBox307.Text = "" Then
            Msg = MsgBox("No.2のY座標が未入力です", MsgBoxStyle.OkOnly, "データ入力ミス")
            FileClose(filenum)
            Exit Sub
        Else
            Y(0, 1) = TextBox307.Text
        End If
        If TextBox308.Text = "" Then
            Msg = MsgBox("No.3のX座標が未入力です", MsgBoxStyle.OkOnly, "データ入力ミス")
            FileClose(filenum)
            Exit Sub
        Else
            X(0, 2) = TextBox308.Text
        End If
        If TextBox309.Text = "" Then
            Msg = MsgBox("No.3のY座標が未入力です", MsgBoxStyle.OkOnly, "データ入力ミス")
            FileClose(filenum)
            Exit Sub
        Else
            Y(0, 2) = TextBox309.Text
        End If
        ' Reading stops after point D(5); D(5)=5, for example, jumps to InputEnd right after point
        ' 5's Y.
        If D(5) = 3 Then GoTo InputEnd
        If TextBox310.Text = "" Then
            Msg = MsgBox("No.4のX座標が未入力です", MsgBoxStyle.OkOnly, "データ入力ミス")
            FileClose(filenum)
            Exit Sub
        Else
            X(0, 3) = TextBox310.Text
        End If
        If TextBox311.Text = "" Then
            Msg = MsgBox("No.4のY座標が未入力です", MsgBoxStyle.OkOnly, "データ入力ミス")
            FileClose(filenum)
            Exit Sub
        Else
            Y(0, 3) = TextBox311.Text
        End If
        If D(5) = 4 Then GoTo InputEnd
        If TextBox312.Text = "" Then
            Msg = MsgBox("No.5のX座標が未入力です", MsgBoxStyle.OkOnly, "データ入力ミス")
            FileClose(filenum)
            Exit Sub
        Else
            X(0, 4) = TextBox312.Text
        End If
        If TextBox313.Text = "" Then
            Msg = MsgBox("No.5のY座標が未入力です", MsgBoxStyle.OkOnly, "データ入力ミス")
            FileClose(filenum)
            Exit Sub
        Else
            Y(0, 4) = TextBox313.Text
        End If
        If D(5) = 5 Then GoTo InputEnd
        If TextBox314.Text = "" Then
            Msg = MsgBox("No.6のX座標が未入力です", MsgBoxStyle.OkOnly, "データ入力ミス")
            FileClose(filenum)
            Exit Sub
        Else
            X(0, 5) = TextBox314.Text
        End If
        If TextBox315.Text = "" Then
            Msg = MsgBox("No.6のY座標が未入力です", MsgBoxStyle.OkOnly, "データ入力ミス")
            FileClose(filenum)
            Exit Sub
        Else
            Y(0, 5) = TextBox315.Text
        End If
        If D(5) = 6 Then GoTo InputEnd
        If TextBox316.Text = "" Then
            Msg = MsgBox("No.7のX座標が未入力です", MsgBoxStyle.OkOnly, "データ入力ミス")
            FileClose(filenum)
            Exit Sub
        Else
            X(0, 6) = TextBox316.Text
        End If
        If TextBox317.Text = "" Then
            Msg = MsgBox("No.7のY座標が未入力です", MsgBoxStyle.OkOnly, "データ入力ミス")
            FileClose(filenum)
            Exit Sub
        Else
            Y(0, 6) = TextBox317.Text
        End If
        If D(5) = 7 Then GoTo InputEnd
        If TextBox318.Text = "" Then
            Msg = MsgBox("No.8のX座標が未入力です", MsgBoxStyle.OkOnly, "データ入力ミス")
            FileClose(filenum)
            Exit Sub
        Else
            X(0, 7) = TextBox318.Text
        End If
        If TextBox319.Text = "" Then
            Msg = MsgBox("No.8のY座標が未入力です", MsgBoxStyle.OkOnly, "データ入力ミス")
            FileClose(filenum)
            Exit Sub
        Else
            Y(0, 7) = TextBox319.Text
        End If
        If D(5) = 8 Then GoTo InputEnd
        If TextBox320.Text = "" Then
            Msg = MsgBox("No.9のX座標が未入力です", MsgBoxStyle.OkOnly, "データ入力ミス")
            FileClose(filenum)
            Exit Sub
        Else
            X(0, 8) = TextBox320.Text
        End If
        If TextBox321.Text = "" Then
            Msg = MsgBox("No.9のY座標が未入力です", MsgBoxStyle.OkOnly, "データ入力ミス")
            FileClose(filenum)
            Exit Sub
        Else
            Y(0, 8) = TextBox321.Text
        End If
        If D(5) = 9 Then GoTo InputEnd
        If TextBox322.Text = "" Then
            Msg = MsgBox("No.10のX座標が未入力です", MsgBoxStyle.OkOnly, "データ入力ミス")
            FileClose(filenum)
            Exit Sub
        Else
            X(0, 9) = TextBox322.Text
        End If
        If TextBox323.Text = "" Then
            Msg = MsgBox("No.10のY座標が未入力です", MsgBoxStyle.OkOnly, "データ入力ミス")
            FileClose(filenum)
            Exit Sub
        Else
            Y(0, 9) = TextBox323.Text
        End If
        If D(5) = 10 Then GoTo InputEnd
        If TextBox324.Text = "" Then
            Msg = MsgBox("No.11のX座標が未入力です", MsgBoxStyle.OkOnly, "データ入力ミス")
            FileClose(filenum)
            Exit Sub
        Else
            X(0, 10) = TextBox324.Text
        End If
        If TextBox325.Text = "" Then
            Msg = MsgBox("No.11のY座標が未入力です", MsgBoxStyle.OkOnly, "データ入力ミス")
            FileClose(filenum)
            Exit Sub
        Else
            Y(0, 10) = TextBox325.Text
        End If
        If D(5) = 11 Then GoTo InputEnd
        If TextBox326.Text = "" Then
            Msg = MsgBox("No.12のX座標が未入力です", MsgBoxStyle.OkOnly, "データ入力ミス")
            FileClose(filenum)
            Exit Sub
        Else
            X(0, 11) = TextBox326.Text
        End If
        If TextBox327.Text = "" Then
            Msg = MsgBox("No.12のY座標が未入力です", MsgBoxStyle.OkOnly, "データ入力ミス")
            FileClose(filenum)
            Exit Sub
        Else
            Y(0, 11) = TextBox327.Text
        End If

InputEnd:
        Dim hInst As IntPtr 'setting's parameters
        Dim dwThreadID As Integer

        ' The hook is installed for this thread only, with this form's module instance as hMod. It
        ' catches the next window activation, which is the confirmation box below.
        hInst = GetWindowLong(Me.Handle, GWL_HINSTANCE)
        dwThreadID = GetCurrentThreadId()
        intHookProcHandle = SetWindowsHookEx(WH_CBT, hookProc, hInst, dwThreadID) 'MsgBoxのOKボタンのあるスクリーン座標を獲得
        If intHookProcHandle <> 0 Then 'フックに成功したか？
            GraphicsCALC()
            ' The answer is kept in Msg. CBTProc moves this box as it becomes active and removes
            ' the hook at the same time.
            Msg = MsgBox("入力終了ＯＫ", MsgBoxStyle.YesNo)
        End If
        GraphicsCALC()
        ' 面積・周長・重心計算
        'D(6)=面積　@　D(7)=周長　@　D(8)=等価半径　@　D(9)=拡張半径
        'D(10)=形状範囲/NEWの3=999        ' D(21)=重心座標(GX)　@　D(22)=重心座標(GY)
        GraphicsCALC()
        ' On No nothing is saved and the dialog stays open for new input.
        If Msg = MsgBoxResult.No Then
            FileClose(filenum)
            TextBoxCls()
            PictureBoxCls()
            Return
        End If
        GraphicsCALC()
        A = 0    'GX重心　@　GY重心　@　D(7)=周長　@　I:ループ変数　@　J:ループ変数　@　J1:ループ変数
        D(7) = 0
        GX = 0
        GY = 0
        ' Example, the unit square listed clockwise as (0,0),(0,1),(1,1),(1,0): the loop ends with
        ' A=2, GX=−1, GY=1 and D(7)=4.
        For I = 0 To D(5) - 1
            If I = D(5) - 1 Then
                J = 0
            Else
                J = I + 1
            End If
            If I = 0 Then
                J1 = D(5) - 1
            Else
                J1 = I - 1
            End If
            A = A + (X(0, J) - X(0, J1)) * Y(0, I)
            GY = GY + (X(0, J) - X(0, I)) * (Y(0, I) ^ 2 + (Y(0, J) - Y(0, I)) * (Y(0, J) + 2 * Y(0, I)) / 3)
            GX = GX + (Y(0, J) - Y(0, I)) * (X(0, I) ^ 2 + (X(0, J) - X(0, I)) * (X(0, J) + 2 * X(0, I)) / 3)
            D(7) = D(7) + Math.Sqrt((X(0, I) - X(0, J)) ^ 2 + (Y(0, I) - Y(0, J)) ^ 2)    ' 周長
        Next I
        ' 面積＝D（6)
        D(6) = Math.Abs(A / 2)    ' 等価半径＝Ｄ（8）
        ' D(6)=|A|/2 keeps the area independent of the point order. D(8) is the radius of a circle
        ' with that area and D(9) the radius of a circle with that perimeter; for the square,
        ' D(6)=1, D(8)=√(1/π)≈0.564 and D(9)=4/(2π)≈0.637.
        D(8) = Math.Sqrt(D(6) / Math.PI)    ' 拡張半径＝Ｄ（9)
        D(9) = D(7) / (Math.PI * 2)
        ' 重心
        D(21) = GX / (-2 * D(6))
        D(22) = GY / (2 * D(6))
        ' D(10) takes the radius chosen by D(1): 2 gives the area radius, 3 the perimeter radius
        ' and 4 the larger of the two, which is 0.637 for the square.
        If D(1) = 2 Then
            D(10) = D(8)     '面積と周長差し替え
        ElseIf D(1) = 3 Then
            D(10) = D(9)
        End If
        If D(1) = 4 Then
            If D(8) > D(9) Then
                D(10) = D(8)
            Else
                D(10) = D(9)
            End If
        End If
        ' A hand-entered ro overrides D(10). Otherwise the derived radius is copied into D(4), so
        ' records 7 and 13 then hold the same value.
        If D(1) = 1 Then
            D(10) = D(4)
        Else
            D(4) = D(10)
        End If
        ' The write-back mirrors Form3_Load's layout: D(4)..D(10) go to records 7..13, the points
        ' to records 14..37, the length to 75 and the centroid to 708 and 709.
        J = 7
        For I = 4 To 10
            FilePut(filenum, D(I), J)
            J = J + 1
        Next I
        J = 14
        For I = 0 To 11
            FilePut(filenum, X(0, I), J)
            FilePut(filenum, Y(0, I), J + 1)
            J = J + 2
        Next I
        FilePut(filenum, LL, 75)
        ' 重心
        FilePut(filenum, D(21), 708)
        FilePut(filenum, D(22), 709)
        FileClose(filenum)
        ' Marks the shape as computed for the other forms; Button302 sets it back to 999.
        NEW3 = 9999     ' 面積、周長、重心、形状範囲計算済
        Me.Close()
        Exit Sub
' Reached when an entry cannot be converted to a number.
InputError:
        ' Shows the conversion error text and closes the file; the text boxes keep their contents
        ' for correction.
        Msg = MsgBox(Err.Description, MsgBoxStyle.OkOnly, "データ入力ミス")
        FileClose(filenum)
    End Sub
    ''' <summary>
    ''' No closes this dialog. Yes clears the boxes and the picture and sets NEW3 back to 999 while
    ''' the dialog stays open.
    ''' </summary>
    Private Sub Button302_Click(ByVal sender As System.Object, _
            ByVal e As System.EventArgs) Handles Button302.Click
        Msg = MsgBox("データ再入力", MsgBoxStyle.YesNo, "データ入力")
        If Msg = MsgBoxResult.No Then
            FileClose(filenum)
            Me.Close()       ' フォーム２へ戻る
        Else
            TextBoxCls()
            PictureBoxCls()
            NEW3 = 999        '再入力　フォーム３表示
        End If
    End Sub
    ''' <summary>
    ''' Each repaint of the form redraws the outline from the current D, X and Y and the current
    ''' scale, once GraphicsCALC has enabled drawing.
    ''' </summary>
    Private Sub Form3_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        If drawflag = True Then
            PictureBox301.Refresh()
            GraphicsRedraw()
        End If
    End Sub
    '
    Private Sub GraphicsRedraw()
        ' 座標グラフを描く
        PictureBox301.Width = 328 * GSCALE      ' グラフ縮小倍率
        PictureBox301.Height = 320 * GSCALE
        Dim bp As New Bitmap(PictureBox301.Width, PictureBox301.Height)
        Dim g As Graphics = Graphics.FromImage(bp)
        ' The origin sits at pixel (8, 300·GSCALE). Y grows upward, so the screen y is 300·GSCALE
        ' minus the scaled coordinate.
        X6 = 300 * GSCALE
        Y6 = 300 * GSCALE
        Dim b As New SolidBrush(Color.Black)
        ' Red axes: the X axis runs along the origin row to just past X6, and the Y axis runs up
        ' the left edge to the top.
        g.DrawLine(System.Drawing.Pens.Red, 8, Y6, X6 + 2, Y6)
        g.DrawLine(System.Drawing.Pens.Red, 8, Y6, 8, 0)
        g.DrawString("X", Me.Font, b, X6, Y6 + 2)
        g.DrawString("Y", Me.Font, b, 2, 2)
        ' Each point joins the next and the last joins the first, closing the outline; each point
        ' also gets a small circle and a label with its number and raw coordinates.
        For I = 0 To D(5) - 1
            ' With SSCALE=4 and GSCALE=1, point (50,20) lands at pixel (8+200, 300−80) = (208,
            ' 220).
            X1 = 8 + X(0, I) * SSCALE
            Y1 = 300 * GSCALE - Y(0, I) * SSCALE
            If I = D(5) - 1 Then
                X2 = 8 + X(0, 0) * SSCALE
                Y2 = 300 * GSCALE - Y(0, 0) * SSCALE
            Else
                X2 = 8 + X(0, I + 1) * SSCALE
                Y2 = 300 * GSCALE - Y(0, I + 1) * SSCALE
            End If
            TBNO = "No." & (I + 1) & "(" & X(0, I) & "," & Y(0, I) & ")"
            Call g.DrawLine(System.Drawing.Pens.Black, X1, Y1, X2, Y2)
            Call g.DrawEllipse(System.Drawing.Pens.Black, X1 - 2, Y1 - 2, 4, 4)
            Call g.DrawString(TBNO, Me.Font, b, X1, Y1)
        Next I
        ' The brush and the bitmap that bp replaces are released too.
        g.Dispose()
        b.Dispose()
        If PictureBox301.Image IsNot Nothing Then PictureBox301.Image.Dispose()
        PictureBox301.Image = bp
    End Sub
    ' Graphics計算処理
    Private Sub GraphicsCALC()
        'ポイントの座標（点）の最大値取得
        XMAX = 0
        YMAX = 0
        For I = 0 To D(5) - 1
            If XMAX < X(0, I) Then
                XMAX = X(0, I)
            End If
            If YMAX < Y(0, I) Then
                YMAX = Y(0, I)
            End If
        Next I
        SSCALE = 1      ' 表示縮小倍率 x方向・y方向にかける
        ' The scale makes the largest coordinate span 200 pixels, and the smaller of the two
        ' factors is used so that both axes fit. For example, with XMAX 50 and YMAX 20, XSCALE is
        ' 4 and YSCALE is 10, so SSCALE becomes 4·GSCALE.
        XSCALE = 200 / XMAX
        YSCALE = 200 / YMAX
        ' 坐標の変化点, 200 * 200 ピクセル内になるように、縮小倍率を円画像のグラフに適応
        If XSCALE > YSCALE Then
            SSCALE = YSCALE * GSCALE
        Else
            SSCALE = XSCALE * GSCALE
        End If
        ' Enables the Paint handler's redraw and draws at once with the new scale.
        drawflag = True
        GraphicsRedraw()    ' 縮小グラフを描く
    End Sub
    ''' <summary>
    ''' Lets through only digits, the decimal point and Backspace. Enter is also marked handled by
    ''' this filter and then moves focus to the point count box; the handlers below repeat this with
    ''' their own next box.
    ''' </summary>
    Private Sub TextBox302_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox302.KeyPress
        If (e.KeyChar < "0"c Or e.KeyChar > "9"c) And e.KeyChar <> "."c And e.KeyChar <> ControlChars.Back Then
            ' 押されたキーが 0～9、バックスペースおよび小数点、以外の場合
            ' イベントをキャンセルする
            e.Handled = True
        End If
        If e.KeyChar = ControlChars.Cr Then
            TextBox303.Focus()
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' The same filter applies to the point count, so a decimal point is accepted here too; Enter
    ''' moves on to point 1's X.
    ''' </summary>
    Private Sub TextBox303_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox303.KeyPress
        If (e.KeyChar < "0"c Or e.KeyChar > "9"c) And e.KeyChar <> "."c And e.KeyChar <> ControlChars.Back Then
            ' 押されたキーが 0～9、バックスペースおよび小数点、以外の場合
            ' イベントをキャンセルする
            e.Handled = True
        End If
        If e.KeyChar = ControlChars.Cr Then
            TextBox304.Focus()
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Enter walks the coordinate boxes in the order X1, Y1, X2, Y2 and so on.
    ''' </summary>
    Private Sub TextBox304_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox304.KeyPress
        If (e.KeyChar < "0"c Or e.KeyChar > "9"c) And e.KeyChar <> "."c And e.KeyChar <> ControlChars.Back Then
            ' 押されたキーが 0～9、バックスペースおよび小数点、以外の場合
            ' イベントをキャンセルする
            e.Handled = True
        End If
        If e.KeyChar = ControlChars.Cr Then
            TextBox305.Focus()
            Exit Sub
        End If
    End Sub

    Private Sub TextBox305_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox305.KeyPress
        If (e.KeyChar < "0"c Or e.KeyChar > "9"c) And e.KeyChar <> "."c And e.KeyChar <> ControlChars.Back Then
            ' 押されたキーが 0～9、バックスペースおよび小数点、以外の場合
            ' イベントをキャンセルする
            e.Handled = True
        End If
        If e.KeyChar = ControlChars.Cr Then
            TextBox306.Focus()
            Exit Sub
        End If
    End Sub

    Private Sub TextBox306_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox306.KeyPress
        If (e.KeyChar < "0"c Or e.KeyChar > "9"c) And e.KeyChar <> "."c And e.KeyChar <> ControlChars.Back Then
            ' 押されたキーが 0～9、バックスペースおよび小数点、以外の場合
            ' イベントをキャンセルする
            e.Handled = True
        End If
        If e.KeyChar = ControlChars.Cr Then
            TextBox307.Focus()
            Exit Sub
        End If
    End Sub

    Private Sub TextBox307_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox307.KeyPress
        If (e.KeyChar < "0"c Or e.KeyChar > "9"c) And e.KeyChar <> "."c And e.KeyChar <> ControlChars.Back Then
            ' 押されたキーが 0～9、バックスペースおよび小数点、以外の場合
            ' イベントをキャンセルする
            e.Handled = True
        End If
        If e.KeyChar = ControlChars.Cr Then
            TextBox308.Focus()
            Exit Sub
        End If
    End Sub

    Private Sub TextBox308_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox308.KeyPress
        If (e.KeyChar < "0"c Or e.KeyChar > "9"c) And e.KeyChar <> "."c And e.KeyChar <> ControlChars.Back Then
            ' 押されたキーが 0～9、バックスペースおよび小数点、以外の場合
            ' イベントをキャンセルする
            e.Handled = True
        End If
        If e.KeyChar = ControlChars.Cr Then
            TextBox309.Focus()
            Exit Sub
        End If
    End Sub

    Private Sub TextBox309_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox309.KeyPress
        If (e.KeyChar < "0"c Or e.KeyChar > "9"c) And e.KeyChar <> "."c And e.KeyChar <> ControlChars.Back Then
            ' 押されたキーが 0～9、バックスペースおよび小数点、以外の場合
            ' イベントをキャンセルする
            e.Handled = True
        End If
        If e.KeyChar = ControlChars.Cr Then
            TextBox310.Focus()
            Exit Sub
        End If
    End Sub

    Private Sub TextBox310_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox310.KeyPress
        If (e.KeyChar < "0"c Or e.KeyChar > "9"c) And e.KeyChar <> "."c And e.KeyChar <> ControlChars.Back Then
            ' 押されたキーが 0～9、バックスペースおよび小数点、以外の場合
            ' イベントをキャンセルする
            e.Handled = True
        End If
        If e.KeyChar = ControlChars.Cr Then
            TextBox311.Focus()
            Exit Sub
        End If
    End Sub


    Private Sub TextBox311_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox311.KeyPress
        If (e.KeyChar < "0"c Or e.KeyChar > "9"c) And e.KeyChar <> "."c And e.KeyChar <> ControlChars.Back Then
            ' 押されたキーが 0～9、バックスペースおよび小数点、以外の場合
            ' イベントをキャンセルする
            e.Handled = True
        End If
        If e.KeyChar = ControlChars.Cr Then
            TextBox312.Focus()
            Exit Sub
        End If
    End Sub

    Private Sub TextBox312_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox312.KeyPress
        If (e.KeyChar < "0"c Or e.KeyChar > "9"c) And e.KeyChar <> "."c And e.KeyChar <> ControlChars.Back Then
            ' 押されたキーが 0～9、バックスペースおよび小数点、以外の場合
            ' イベントをキャンセルする
            e.Handled = True
        End If
        If e.KeyChar = ControlChars.Cr Then
            TextBox313.Focus()
            Exit Sub
        End If
    End Sub

    Private Sub TextBox313_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox313.KeyPress
        If (e.KeyChar < "0"c Or e.KeyChar > "9"c) And e.KeyChar <> "."c And e.KeyChar <> ControlChars.Back Then
            ' 押されたキーが 0～9、バックスペースおよび小数点、以外の場合
            ' イベントをキャンセルする
            e.Handled = True
        End If
        If e.KeyChar = ControlChars.Cr Then
            TextBox314.Focus()
            Exit Sub
        End If
    End Sub


    Private Sub TextBox314_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox314.KeyPress
        If (e.KeyChar < "0"c Or e.KeyChar > "9"c) And e.KeyChar <> "."c And e.KeyChar <> ControlChars.Back Then
            ' 押されたキーが 0～9、バックスペースおよび小数点、以外の場合
            ' イベントをキャンセルする
            e.Handled = True
        End If
        If e.KeyChar = ControlChars.Cr Then
            TextBox315.Focus()
            Exit Sub
        End If
    End Sub

    Private Sub TextBox315_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox315.KeyPress
        If (e.KeyChar < "0"c Or e.KeyChar > "9"c) And e.KeyChar <> "."c And e.KeyChar <> ControlChars.Back Then
            ' 押されたキーが 0～9、バックスペースおよび小数点、以外の場合
            ' イベントをキャンセルする
            e.Handled = True
        End If
        If e.KeyChar = ControlChars.Cr Then
            TextBox316.Focus()
            Exit Sub
        End If
    End Sub

    Private Sub TextBox316_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox316.KeyPress
        If (e.KeyChar < "0"c Or e.KeyChar > "9"c) And e.KeyChar <> "."c And e.KeyChar <> ControlChars.Back Then
            ' 押されたキーが 0～9、バックスペースおよび小数点、以外の場合
            ' イベントをキャンセルする
            e.Handled = True
        End If
        If e.KeyChar = ControlChars.Cr Then
            TextBox317.Focus()
            Exit Sub
        End If
    End Sub

    Private Sub TextBox317_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox317.KeyPress
        If (e.KeyChar < "0"c Or e.KeyChar > "9"c) And e.KeyChar <> "."c And e.KeyChar <> ControlChars.Back Then
            ' 押されたキーが 0～9、バックスペースおよび小数点、以外の場合
            ' イベントをキャンセルする
            e.Handled = True
        End If
        If e.KeyChar = ControlChars.Cr Then
            TextBox318.Focus()
            Exit Sub
        End If
    End Sub

    Private Sub TextBox318_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox318.KeyPress
        If (e.KeyChar < "0"c Or e.KeyChar > "9"c) And e.KeyChar <> "."c And e.KeyChar <> ControlChars.Back Then
            ' 押されたキーが 0～9、バックスペースおよび小数点、以外の場合
            ' イベントをキャンセルする
            e.Handled = True
        End If
        If e.KeyChar = ControlChars.Cr Then
            TextBox319.Focus()
            Exit Sub
        End If
    End Sub

    Private Sub TextBox319_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox319.KeyPress
        If (e.KeyChar < "0"c Or e.KeyChar > "9"c) And e.KeyChar <> "."c And e.KeyChar <> ControlChars.Back Then
            ' 押されたキーが 0～9、バックスペースおよび小数点、以外の場合
            ' イベントをキャンセルする
            e.Handled = True
        End If
        If e.KeyChar = ControlChars.Cr Then
            TextBox320.Focus()
            Exit Sub
        End If
    End Sub

    Private Sub TextBox320_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox320.KeyPress
        If (e.KeyChar < "0"c Or e.KeyChar > "9"c) And e.KeyChar <> "."c And e.KeyChar <> ControlChars.Back Then
            ' 押されたキーが 0～9、バックスペースおよび小数点、以外の場合
            ' イベントをキャンセルする
            e.Handled = True
        End If
        If e.KeyChar = ControlChars.Cr Then
            TextBox321.Focus()
            Exit Sub
        End If
    End Sub

    Private Sub TextBox321_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox321.KeyPress
        If (e.KeyChar < "0"c Or e.KeyChar > "9"c) And e.KeyChar <> "."c And e.KeyChar <> ControlChars.Back Then
            ' 押されたキーが 0～9、バックスペースおよび小数点、以外の場合
            ' イベントをキャンセルする
            e.Handled = True
        End If
        If e.KeyChar = ControlChars.Cr Then
            TextBox322.Focus()
            Exit Sub
        End If
    End Sub

    Private Sub TextBox322_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox322.KeyPress
        If (e.KeyChar < "0"c Or e.KeyChar > "9"c) And e.KeyChar <> "."c And e.KeyChar <> ControlChars.Back Then
            ' 押されたキーが 0～9、バックスペースおよび小数点、以外の場合
            ' イベントをキャンセルする
            e.Handled = True
        End If
        If e.KeyChar = ControlChars.Cr Then
            TextBox323.Focus()
            Exit Sub
        End If
    End Sub

    Private Sub TextBox323_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox323.KeyPress
        If (e.KeyChar < "0"c Or e.KeyChar > "9"c) And e.KeyChar <> "."c And e.KeyChar <> ControlChars.Back Then
            ' 押されたキーが 0～9、バックスペースおよび小数点、以外の場合
            ' イベントをキャンセルする
            e.Handled = True
        End If
        If e.KeyChar = ControlChars.Cr Then
            TextBox324.Focus()
            Exit Sub
        End If
    End Sub
    Private Sub TextBox324_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox324.KeyPress
        If (e.KeyChar < "0"c Or e.KeyChar > "9"c) And e.KeyChar <> "."c And e.KeyChar <> ControlChars.Back Then
            ' 押されたキーが 0～9、バックスペースおよび小数点、以外の場合
            ' イベントをキャンセルする
            e.Handled = True
        End If
        If e.KeyChar = ControlChars.Cr Then
            TextBox325.Focus()
            Exit Sub
        End If
    End Sub

    Private Sub TextBox325_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox325.KeyPress
        If (e.KeyChar < "0"c Or e.KeyChar > "9"c) And e.KeyChar <> "."c And e.KeyChar <> ControlChars.Back Then
            ' 押されたキーが 0～9、バックスペースおよび小数点、以外の場合
            ' イベントをキャンセルする
            e.Handled = True
        End If
        If e.KeyChar = ControlChars.Cr Then
            TextBox326.Focus()
            Exit Sub
        End If
    End Sub
    Private Sub TextBox326_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox326.KeyPress
        If (e.KeyChar < "0"c Or e.KeyChar > "9"c) And e.KeyChar <> "."c And e.KeyChar <> ControlChars.Back Then
            ' 押されたキーが 0～9、バックスペースおよび小数点、以外の場合
            ' イベントをキャンセルする
            e.Handled = True
        End If
        If e.KeyChar = ControlChars.Cr Then
            TextBox327.Focus()
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Enter in the last Y box wraps around to point 1's X box.
    ''' </summary>
    Private Sub TextBox327_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox327.KeyPress
        If (e.KeyChar < "0"c Or e.KeyChar > "9"c) And e.KeyChar <> "."c And e.KeyChar <> ControlChars.Back Then
            ' 押されたキーが 0～9、バックスペースおよび小数点、以外の場合
            ' イベントをキャンセルする
            e.Handled = True
        End If
        If e.KeyChar = ControlChars.Cr Then
            TextBox304.Focus()
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' Empties every input box, including the length; the picture is left to PictureBoxCls.
    ''' </summary>
    Private Sub TextBoxCls()
        TextBox2.Text = ""
        TextBox302.Text = ""
        TextBox303.Text = ""
        TextBox304.Text = ""
        TextBox305.Text = ""
        TextBox306.Text = ""
        TextBox307.Text = ""
        TextBox308.Text = ""
        TextBox309.Text = ""
        TextBox310.Text = ""
        TextBox311.Text = ""
        TextBox312.Text = ""
        TextBox313.Text = ""
        TextBox314.Text = ""
        TextBox315.Text = ""
        TextBox316.Text = ""
        TextBox317.Text = ""
        TextBox318.Text = ""
        TextBox319.Text = ""
        TextBox320.Text = ""
        TextBox321.Text = ""
        TextBox322.Text = ""
        TextBox323.Text = ""
        TextBox324.Text = ""
        TextBox325.Text = ""
        TextBox326.Text = ""
        TextBox327.Text = ""
    End Sub
    ''' <summary>
    ''' Releases the old bitmap before dropping it so that each redraw does not hold on to the
    ''' previous one.
    ''' </summary>
    Private Sub PictureBoxCls()
        ' PictureBox301のクリア; Paint draws nothing until the next GraphicsCALC.
        drawflag = False
        If PictureBox301.Image IsNot Nothing Then PictureBox301.Image.Dispose()
        PictureBox301.Image = Nothing
        PictureBox301.Refresh()
    End Sub
    ''' <summary>
    ''' Called for each CBT event on this thread while the hook is set. On the first activation it
    ''' moves that window, given in wParam, to screen position (1000, 610) without resizing,
    ''' reordering or activating it. It then removes the hook so that later windows are untouched.
    ''' </summary>
    Private Function CBTProc(ByVal nCode As Integer, ByVal wParam As IntPtr, ByVal lParam As Integer) As Integer
        On Error Resume Next
        If nCode = HCBT_ACTIVATE Then
            Dim X As Integer = 1000
            Dim Y As Integer = 610
            ' SWP_NOSIZE makes SetWindowPos ignore the zero width and height.
            SetWindowPos(wParam, IntPtr.Zero, X, Y, 0, 0, SWP_NOSIZE Or SWP_NOZORDER Or SWP_NOACTIVATE)
            UnhookWindowsHookEx(intHookProcHandle)
        End If
        ' Returning 0 lets the activation go ahead.
        CBTProc = 0
        On Error GoTo 0
    End Function

    Private Sub Panel1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel1.Paint
        ' 座標を表示するパネル
        Dim newPanel As Panel = New Panel
        newPanel.Name = "panel1"
        newPanel.Location = New System.Drawing.Point(310, 208)
        newPanel.Size = New System.Drawing.Size(355, 341)
        newPanel.AutoScroll = True
    End Sub

    ''' <summary>
    ''' Maps the zoom choice to GSCALE, with "自動" counting as 100%; text not in the list leaves
    ''' GSCALE unchanged. The picture is then cleared and the scale recomputed so that SSCALE picks
    ''' up the new factor.
    ''' </summary>
    Private Sub ComboBox6_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox6.SelectedIndexChanged
        ' 座標図ズーム処理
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
        PictureBoxCls()
        GraphicsCALC()
        GraphicsRedraw()
    End Sub

    ''' <summary>
    ''' Opens the list as soon as the box gets focus.
    ''' </summary>
    Private Sub ComboBox6_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox6.Enter
        ' 座標図ズームコンボボックス
        ComboBox6.DroppedDown = True
    End Sub
End Class
