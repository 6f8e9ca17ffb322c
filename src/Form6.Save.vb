' Checks the dewatering layout entered on this form for one to five tiers, derives each tier's
' header pipe length, the total well count and the centre of tier 1, and writes these into fixed
' records of the random-access file named by savefile. The click handler opens the file first, and
' its exit paths close it before leaving: a failed check shows a message and exits, a non-numeric
' entry jumps to InputError, and more than 12 change points replaces the form with a new one.
' Values pass through shared arrays: D holds scalar settings and per-tier types and counts, T the
' planned drawdown per tier, W the well counts and pipe lengths, and X and Y the change-point
' coordinates. After a Windows CBT hook is installed and GraphicsCALC has run, nothing is written
' unless the user answers the confirmation box with Yes.
Option Strict Off
Option Explicit On
Partial Public Class Form6
	Inherits System.Windows.Forms.Form
    Private Sub Button601_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button601.Click
        ' Random mode lets FilePut address numbered records below, so each block lands at a fixed
        ' record position and the other records in the file are left as they were.
        filenum = FreeFile()
        FileOpen(filenum, savefile, OpenMode.Random)
        ' An entry that is no number is reported at InputError, which closes the file too.
        On Error GoTo InputError
        Call PictureBoxCls()
        ' Only when D(2) is 2 is TextBox602 required; its value is kept in D(11) and later also
        ' written to records 49 and 61.
        If D(2) = 2 Then
            If TextBox602.Text = "" Then
                Msg2 = MsgBox("影響範囲が未入力です", MsgBoxStyle.OkOnly, "データ入力ミス")
                FileClose(filenum)
                Exit Sub
            End If
            D(11) = CDbl(TextBox602.Text)

        End If
        If TextBox604.Text = "" Then
            Msg2 = MsgBox("ヘッダーパイプ設置段数が未入力です", MsgBoxStyle.OkOnly, "データ入力ミス")
            FileClose(filenum)
            Exit Sub
        End If
        ' D1 holds the tier count only for the 1 to 5 range check; the value that drives the rest
        ' of the handler is copied into D(13) afterwards.
        D1 = CDbl(TextBox604.Text)
        If D1 < 1 Then
            Msg2 = MsgBox("配置段数は1以上です", MsgBoxStyle.OkOnly, "配置段数入力ミス")
            FileClose(filenum)
            Exit Sub
        End If
        If D1 > 5 Then
            Msg2 = MsgBox("配置段数は5以下です", MsgBoxStyle.OkOnly, "配置段数入力ミス")
            Call TextBoxCls()
            FileClose(filenum)
            Exit Sub
        End If
        ' All eight drawdown slots are zeroed, so tiers beyond D(13) are written as 0 to records
        ' 384 to 391.
        For I = 0 To 7
            T(I) = 0
        Next I
        D(13) = CDbl(TextBox604.Text)

        If TextBox605.Text = "" Then
            Msg2 = MsgBox("第1断目の水位低下計画量が未入力です", MsgBoxStyle.OkOnly, "データ入力ミス")
            FileClose(filenum)
            Exit Sub
        Else
            ' Each tier block stores drawdown in T(k-1), well count in W(0,k-1) and change-point
            ' count in D(30+k), where k is the tier number.
            T(0) = CDbl(TextBox605.Text)
        End If
        If TextBox606.Text = "" Then
            Msg2 = MsgBox("第1断目のウエル本数が未入力です", MsgBoxStyle.OkOnly, "データ入力ミス")
            FileClose(filenum)
            Exit Sub
        Else
            W(0, 0) = CDbl(TextBox606.Text)
        End If
        If TextBox607.Text = "" Then
            Msg2 = MsgBox("第1断目の変化点数が未入力です", MsgBoxStyle.OkOnly, "データ入力ミス")
            FileClose(filenum)
            Exit Sub
        Else
            ' The point count must lie in 2 to 12 because each tier owns 12 X/Y record pairs in
            ' the save layout.
            D(31) = CDbl(TextBox607.Text)
            If D(31) < 2 Then
                Msg2 = MsgBox("第1断目の変化点数は2以上です", MsgBoxStyle.OkOnly, "変化点数入力ミス")
                FileClose(filenum)
                Exit Sub
            End If
            ' More than 12 points goes to TooManyPoints instead of exiting, so this form is replaced
            ' by a fresh one. The save layout holds only 12 points per tier.
            If D(31) > 12 Then
                Msg2 = MsgBox("第1断目の変化点数は12以下です", MsgBoxStyle.OkOnly, "変化点数入力ミス")
                FileClose(filenum)
                GoTo TooManyPoints
            End If
        End If
        ' Tier 1's pipe type goes to D(23), and tiers 2 to 5 use D(24) to D(27). If none of the
        ' three buttons is checked, the old value stays. Type 1 is a closed loop, type 2 an open
        ' run needing at least two wells, and type 3 two separate runs over exactly four points.
        If RadioButton601.Checked Then
            D(23) = 1
        Else
            If RadioButton602.Checked Then
                D(23) = 2
            Else
                If RadioButton1.Checked Then
                    D(23) = 3
                End If
            End If
        End If
        ' Each tier block ends with this test, so only the first D(13) tiers are read; with D(13)
        ' = 2, tiers 1 and 2 are read and the jump at the end of tier 2 skips tiers 3 to 5.
        If D(13) = 1 Then GoTo CheckTiers
        If TextBox608.Text = "" Then
            Msg2 = MsgBox("第2断目の水位低下計画量が未入力です", MsgBoxStyle.OkOnly, "データ入力ミス")
            FileClose(filenum)
            Exit Sub
        Else
            T(1) = CDbl(TextBox608.Text)
        End If
        If TextBox609.Text = "" Then
            Msg2 = MsgBox("第2断目のウエル本数が未入力です", MsgBoxStyle.OkOnly, "データ入力ミス")
            FileClose(filenum)
            Exit Sub
        Else
            W(0, 1) = CDbl(TextBox609.Text)
        End If
        If TextBox610.Text = "" Then
            Msg2 = MsgBox("第2断目の変化点数が未入力です", MsgBoxStyle.OkOnly, "データ入力ミス")
            FileClose(filenum)
            Exit Sub
        Else
            D(32) = CDbl(TextBox610.Text)
            If D(32) < 2 Then
                Msg2 = MsgBox("第2断目の変化点数は2以上です", MsgBoxStyle.OkOnly, "変化点数入力ミス")
                FileClose(filenum)
                Exit Sub
            End If
            If D(32) > 12 Then
                Msg2 = MsgBox("第2断目の変化点数は12以下です", MsgBoxStyle.OkOnly, "変化点数入力ミス")
                FileClose(filenum)

                GoTo TooManyPoints
            End If
        End If
        If RadioButton603.Checked Then
            D(24) = 1
        Else
            If RadioButton604.Checked Then
                D(24) = 2
            Else
                If RadioButton2.Checked Then
                    D(24) = 3
                End If
            End If
        End If


        If D(13) = 2 Then GoTo CheckTiers
        If TextBox611.Text = "" Then
            Msg2 = MsgBox("第3断目の水位低下計画量が未入力です", MsgBoxStyle.OkOnly, "データ入力ミス")
            FileClose(filenum)
            Exit Sub
        Else
            T(2) = CDbl(TextBox611.Text)
        End If
        If TextBox612.Text = "" Then
            Msg2 = MsgBox("第3断目のウエル本数が未入力です", MsgBoxStyle.OkOnly, "データ入力ミス")
            FileClose(filenum)
            Exit Sub
        Else
            W(0, 2) = CDbl(TextBox612.Text)
        End If
        If TextBox613.Text = "" Then
            Msg2 = MsgBox("第3断目の変化点数が未入力です", MsgBoxStyle.OkOnly, "データ入力ミス")
            FileClose(filenum)
            Exit Sub
        Else
            D(33) = CDbl(TextBox613.Text)
            If D(33) < 2 Then
                Msg2 = MsgBox("第3断目の変化点数は2以上です", MsgBoxStyle.OkOnly, "変化点数入力ミス")
                FileClose(filenum)
                Exit Sub
            End If
            If D(33) > 12 Then
                Msg2 = MsgBox("第3断目の変化点数は12以下です", MsgBoxStyle.OkOnly, "変化点数入力ミス")
                FileClose(filenum)
                GoTo TooManyPoints
            End If
        End If
        If RadioButton605.Checked Then
            D(25) = 1
        Else
            If RadioButton606.Checked Then
                D(25) = 2
            Else
                If RadioButton3.Checked Then
                    D(25) = 3
                End If
            End If
        End If
        If D(13) = 3 Then GoTo CheckTiers
        If TextBox614.Text = "" Then
            Msg2 = MsgBox("第4断目の水位低下計画量が未入力です", MsgBoxStyle.OkOnly, "データ入力ミス")
            FileClose(filenum)
            Exit Sub
        Else
            T(3) = CDbl(TextBox614.Text)
        End If
        If TextBox615.Text = "" Then
            Msg2 = MsgBox("第4断目のウエル本数が未入力です", MsgBoxStyle.OkOnly, "データ入力ミス")
            FileClose(filenum)
            Exit Sub
        Else
            W(0, 3) = CDbl(TextBox615.Text)
        End If
        If TextBox616.Text = "" Then
            Msg2 = MsgBox("第4断目の変化点数が未入力です", MsgBoxStyle.OkOnly, "データ入力ミス")
            FileClose(filenum)
            Exit Sub
        Else
            D(34) = CDbl(TextBox616.Text)
            If D(34) < 2 Then
                Msg2 = MsgBox("第4断目の変化点数は2以上です", MsgBoxStyle.OkOnly, "変化点数入力ミス")
                FileClose(filenum)
                Exit Sub
            End If
            If D(34) > 12 Then
                Msg2 = MsgBox("第4断目の変化点数は12以下です", MsgBoxStyle.OkOnly, "変化点数入力ミス")
                FileClose(filenum)
                GoTo TooManyPoints
            End If
        End If
        If RadioButton607.Checked Then
            D(26) = 1
        Else
            If RadioButton608.Checked Then
                D(26) = 2
            Else
                If RadioButton4.Checked Then
                    D(26) = 3
                End If
            End If
        End If
        If D(13) = 4 Then GoTo CheckTiers
        If TextBox617.Text = "" Then
            Msg2 = MsgBox("第5断目の水位低下計画量が未入力です", MsgBoxStyle.OkOnly, "データ入力ミス")
            FileClose(filenum)
            Exit Sub
        Else
            T(4) = CDbl(TextBox617.Text)
        End If
        If TextBox618.Text = "" Then
            Msg2 = MsgBox("第5断目のウエル本数が未入力です", MsgBoxStyle.OkOnly, "データ入力ミス")
            FileClose(filenum)
            Exit Sub
        Else
            W(0, 4) = CDbl(TextBox618.Text)
        End If
        If TextBox619.Text = "" Then
            Msg2 = MsgBox("第5断目の変化点数が未入力です", MsgBoxStyle.OkOnly, "データ入力ミス")
            FileClose(filenum)
            Exit Sub
        Else
            D(35) = CDbl(TextBox619.Text)
            If D(35) < 2 Then
                Msg2 = MsgBox("第5断目の変化点数は2以上です", MsgBoxStyle.OkOnly, "変化点数入力ミス")
                FileClose(filenum)
                Exit Sub
            End If
            If D(35) > 12 Then
                Msg2 = MsgBox("第5断目の変化点数は12以下です", MsgBoxStyle.OkOnly, "変化点数入力ミス")
                FileClose(filenum)
                GoTo TooManyPoints
            End If
        End If
        If RadioButton609.Checked Then
            D(27) = 1
        Else
            If RadioButton610.Checked Then
                D(27) = 2
            Else
                If RadioButton5.Checked Then
                    D(27) = 3
                End If
            End If
        End If
CheckTiers:
        ' SUII sums the planned drawdown of the checked tiers, which is then compared with the
        ' overall target.
        SUII = 0
        For I = 0 To D(13) - 1
            ANS1 = Str(I + 1) & "段目の水位低下計画量が未入力です"
            ANS2 = Str(I + 1) & "段目のウエル本数が未入力です"
            ANS3 = Str(I + 1) & "段目のヘッダーパイプ設置変化点数が未入力です"
            ANS4 = Str(I + 1) & "段目の開放型の場合ウエルポイントの本数は2本以上を入力してください"
            ANS5 = Str(I + 1) & "段目の開放並列型の場合ヘッダーパイプ設置変化点数は4点で入力してください"
            ' Empty boxes were already refused above, so these tests catch zero or negative
            ' numbers.
            If T(I) <= 0 Then
                Msg2 = MsgBox(ANS1, MsgBoxStyle.OkOnly, "データ入力ミス")
                GoTo InputRejected
            End If
            If W(0, I) <= 0 Then
                Msg2 = MsgBox(ANS2, MsgBoxStyle.OkOnly, "データ入力ミス")
                GoTo InputRejected
            End If
            If D(I + 31) <= 0 Then
                Msg2 = MsgBox(ANS3, MsgBoxStyle.OkOnly, "データ入力ミス")
                GoTo InputRejected
            End If
            ' Type 3 must have exactly four points because PipeLengths measures it as two
            ' segments, point 1 to 2 and point 3 to 4, and reads no other points.
            If D(I + 23) = 3 And (D(I + 31) < 4 Or D(I + 31) > 4) Then
                Msg2 = MsgBox(ANS5, MsgBoxStyle.OkOnly, "データ入力ミス")
                GoTo InputRejected
            End If
            If D(I + 23) = 2 And W(0, I) <= 1 Then
                Msg2 = MsgBox(ANS4, MsgBoxStyle.OkOnly, "データ入力ミス")
                GoTo InputRejected
            End If
            SUII = SUII + T(I)
        Next I
        ' The target is C(4) when D(0) is 1 and U(2) otherwise. For example, two tiers of 1.5 m
        ' and 2.0 m give SUII = 3.5, so a target of 4 is refused and a target of 3.5 passes.
        If D(0) = 1 Then
            ANS13 = Str(C(4))
            If C(4) > SUII Then
                Msg2 = MsgBox("各段の水位低下量の合計が全体の計画低下量(" & ANS13 & " m)に達していませんので水位低下計画量を変更して下さい", MsgBoxStyle.OkOnly, "データ入力ミス")
                FileClose(filenum)
                Exit Sub
            End If
        Else
            ANS13 = Str(U(2))
            If U(2) > SUII Then
                Msg2 = MsgBox("各段の水位低下量の合計が全体の計画低下量(" & ANS13 & " m)に達していませんので水位低下計画量を変更して下さい", MsgBoxStyle.OkOnly, "データ入力ミス")
                FileClose(filenum)
                Exit Sub
            End If
        End If
        ' This jump steps over InputRejected, which is entered only by GoTo from the tier checks.
        GoTo ReadPoints
InputRejected:
        FileClose(filenum)
        Exit Sub

ReadPoints:
        ' All eight tiers by 12 points are zeroed, so unused tiers and points beyond a tier's
        ' count are written to the file as 0.
        For I = 1 To 8
            For I1 = 0 To 11
                X(I, I1) = 0
                Y(I, I1) = 0
            Next I1
        Next I
        For I = 0 To 7
            W(1, I) = 0
        Next I
        For I = 0 To D(31) - 1

            ANS1 = "第1断目No." & Str(I + 1) & "のX座標が未入力でが未入力です"
            ANS2 = "第1断目No." & Str(I + 1) & "のY座標が未入力でが未入力です"

            If DataGrid1.Item(I, 1) = "" Then
                Msg2 = MsgBox(ANS1, MsgBoxStyle.OkOnly, "データ入力ミス")
                FileClose(filenum)
                Exit Sub
            Else
                X(1, I) = CDbl(DataGrid1.Item(I, 1))
            End If
            If DataGrid1.Item(I, 2) = "" Then
                Msg2 = MsgBox(ANS2, MsgBoxStyle.OkOnly, "データ入力ミス")
                FileClose(filenum)
                Exit Sub
            Else
                Y(1, I) = CDbl(DataGrid1.Item(I, 2))
            End If
        Next I
        ' The same tier-count jumps as in the text-box section stop reading after the last entered
        ' tier.
        If D(13) = 1 Then GoTo PipeLengths

        For I = 0 To D(32) - 1

            ANS1 = "第2断目No." & Str(I + 1) & "のX座標が未入力でが未入力です"
            ANS2 = "第2断目No." & Str(I + 1) & "のY座標が未入力でが未入力です"

            If DataGrid2.Item(I, 1) = "" Then
                Msg2 = MsgBox(ANS1, MsgBoxStyle.OkOnly, "データ入力ミス")
                FileClose(filenum)
                Exit Sub
            Else
                X(2, I) = CDbl(DataGrid2.Item(I, 1))
            End If
            If DataGrid2.Item(I, 2) = "" Then
                Msg2 = MsgBox(ANS2, MsgBoxStyle.OkOnly, "データ入力ミス")
                FileClose(filenum)
                Exit Sub
            Else
                Y(2, I) = CDbl(DataGrid2.Item(I, 2))
            End If
        Next I
        If D(13) = 2 Then GoTo PipeLengths
        For I = 0 To D(33) - 1

            ANS1 = "第3断目No." & Str(I + 1) & "のX座標が未入力でが未入力です"
            ANS2 = "第3断目No." & Str(I + 1) & "のY座標が未入力でが未入力です"

            If DataGrid3.Item(I, 1) = "" Then
                Msg2 = MsgBox(ANS1, MsgBoxStyle.OkOnly, "データ入力ミス")
                FileClose(filenum)
                Exit Sub
            Else
                X(3, I) = CDbl(DataGrid3.Item(I, 1))
            End If
            If DataGrid3.Item(I, 2) = "" Then
                Msg2 = MsgBox(ANS2, MsgBoxStyle.OkOnly, "データ入力ミス")
                FileClose(filenum)
                Exit Sub
            Else
                Y(3, I) = CDbl(DataGrid3.Item(I, 2))
            End If
        Next I
        If D(13) = 3 Then GoTo PipeLengths
        For I = 0 To D(34) - 1

            ANS1 = "第4断目No." & Str(I + 1) & "のX座標が未入力でが未入力です"
            ANS2 = "第4断目No." & Str(I + 1) & "のY座標が未入力でが未入力です"

            If DataGrid4.Item(I, 1) = "" Then
                Msg2 = MsgBox(ANS1, MsgBoxStyle.OkOnly, "データ入力ミス")
                FileClose(filenum)
                Exit Sub
            Else
                X(4, I) = CDbl(DataGrid4.Item(I, 1))
            End If
            If DataGrid4.Item(I, 2) = "" Then
                Msg2 = MsgBox(ANS2, MsgBoxStyle.OkOnly, "データ入力ミス")
                FileClose(filenum)
                Exit Sub
            Else
                Y(4, I) = CDbl(DataGrid4.Item(I, 2))
            End If
        Next I
        If D(13) = 4 Then GoTo PipeLengths
        For I = 0 To D(35) - 1

            ANS1 = "第5断目No." & Str(I + 1) & "のX座標が未入力でが未入力です"
            ANS2 = "第5断目No." & Str(I + 1) & "のY座標が未入力でが未入力です"

            If DataGrid5.Item(I, 1) = "" Then
                Msg2 = MsgBox(ANS1, MsgBoxStyle.OkOnly, "データ入力ミス")
                FileClose(filenum)
                Exit Sub
            Else
                X(5, I) = CDbl(DataGrid5.Item(I, 1))
            End If
            If DataGrid5.Item(I, 2) = "" Then
                Msg2 = MsgBox(ANS2, MsgBoxStyle.OkOnly, "データ入力ミス")
                FileClose(filenum)
                Exit Sub
            Else
                Y(5, I) = CDbl(DataGrid5.Item(I, 2))
            End If
        Next I

PipeLengths:
        ' W(1, tier) becomes that tier's header pipe length, taken from the points X(tier, n) and
        ' Y(tier, n) read above.
        For I = 1 To D(13)
            W(1, I - 1) = 0
            If D(22 + I) = 3 Then
                L11 = Math.Sqrt((X(I, 1) - X(I, 0)) ^ 2 + (Y(I, 1) - Y(I, 0)) ^ 2)
                L22 = Math.Sqrt((X(I, 2) - X(I, 3)) ^ 2 + (Y(I, 2) - Y(I, 3)) ^ 2)
                W(1, I - 1) = L11 + L22
            Else
                ' Sums the distance from each point to the next. The last pass adds the closing
                ' segment back to point 1 only for type 1. For the square (0,0), (10,0), (10,10),
                ' (0,10), type 1 gives 40 and type 2 gives 30.
                For I1 = 1 To D(30 + I)
                    If I1 = D(30 + I) Then
                        If D(22 + I) = 1 Then
                            L11 = Math.Sqrt((X(I, I1 - 1) - X(I, 0)) ^ 2 + (Y(I, I1 - 1) - Y(I, 0)) ^ 2)
                        Else
                            L11 = 0
                        End If
                    Else
                        L11 = Math.Sqrt((X(I, I1 - 1) - X(I, I1)) ^ 2 + (Y(I, I1 - 1) - Y(I, I1)) ^ 2)
                    End If
                    W(1, I - 1) = W(1, I - 1) + L11
                Next I1
            End If
        Next I
        ' D(12) is the total number of wells over all entered tiers.
        D(12) = 0
        For I = 0 To D(13) - 1
            D(12) = D(12) + W(0, I)
        Next I
        D1 = 0 : C1 = 0
        ' D(14) and D(15) are the mean X and Y of tier 1's points only; the square above gives (5,
        ' 5).
        For I = 0 To D(31) - 1
            D1 = D1 + X(1, I)
            C1 = C1 + Y(1, I)
        Next I
        D(14) = D1 / D(31)
        D(15) = C1 / D(31)
        Dim hInstance As IntPtr     '(1)インスタンスハンドル
        Dim threadId As Integer     '(2)スレッドの識別子

        ' The module handle of this window. The hook is limited to the current thread, so only
        ' this UI thread's windows pass through CBTProc.
        hInstance = Form3.GetWindowLong(Me.Handle, Form3.GWL_HINSTANCE)
        ' GetWindowLong with GWL_HINSTANCE supplies the module handle, and the thread id keeps the
        ' hook to this UI thread.
        threadId = Form3.GetCurrentThreadId()

        ' フック開始
        intHookProcHandle = Form3.SetWindowsHookEx(Form3.WH_CBT, hookProc, hInstance, threadId)

        ' フック開始成功
        If intHookProcHandle Then
            Call GraphicsCALC()
            Msg1 = MsgBox("入力終了ＯＫ", Microsoft.VisualBasic.MsgBoxStyle.YesNo)
        End If
        ' These two GraphicsCALC calls run whatever the hook result was, and the Yes branch adds
        ' one more before writing.
        Call GraphicsCALC()
        Call GraphicsCALC()
        ' Msg1 is assigned only in the hook branch above; if the hook was not installed, the value
        ' Msg1 already held decides between clearing and saving.
        If Msg1 = MsgBoxResult.No Then
            FileClose(filenum)
            Call TextBoxCls()
            Call PictureBoxCls()
        Else
            Call GraphicsCALC()
            ' An entered R is also the steady and unsteady R, C(11) and U(11).
            If D(2) = 2 Then
                FilePut(filenum, D(11), 49)
                FilePut(filenum, D(11), 61)
            End If
            ' D(11) to D(15), that is R, tier count, total wells and the tier 1 centre, go to
            ' records 64 to 68.
            J = 64
            For I = 11 To 15
                FilePut(filenum, D(I), J)
                J = J + 1
            Next I
            J = 384
            For I = 0 To 7
                FilePut(filenum, T(I), J)
                J = J + 1
            Next I
            ' Well counts for all eight tier slots go to records 400 to 407 and pipe lengths to
            ' records 408 to 415.
            J = 400
            For I = 0 To 7
                FilePut(filenum, W(0, I), J)
                J = J + 1
            Next I
            J = 408
            For I = 0 To 7
                FilePut(filenum, W(1, I), J)
                J = J + 1
            Next I
            ' Eight tiers of 12 points, each an X and Y record, fill 192 records from 416 to 607.
            ' For example, tier 2's first point has X at 440 and Y at 441.
            J = 416
            For I1 = 1 To 8
                For I = 0 To 11
                    FilePut(filenum, X(I1, I), J)
                    FilePut(filenum, Y(I1, I), J + 1)
                    J = J + 2
                Next I
            Next I1
            ' D(23) to D(38) fill the 16 records from 608 to 623, right after the coordinates. The
            ' types sit in D(23) to D(27) and the point counts in D(31) to D(35).
            J = 608
            For I = 23 To 38
                FilePut(filenum, D(I), J)
                J = J + 1
            Next I
            FileClose(filenum)
            ' NEW6 is set to 9999 only on this saving path, just before the form closes.
            NEW6 = 9999

            Me.Close()
        End If
        Exit Sub
TooManyPoints:
        ' ShowDialog blocks until the new Form6 is closed, and this handler then exits without
        ' writing anything.
        Me.Close()
        Me.DialogResult = DialogResult.OK
        Dim newForm As New Form6
        newForm.ShowDialog()
        Exit Sub
' Reached when an entry cannot be converted to a number.
InputError:
        ' Err.Description is shown as the message, and the file opened at the start is closed here
        ' because this path skips the other FileClose calls.
        Msg2 = MsgBox(Err.Description, MsgBoxStyle.OkOnly, "データ入力ミス")
        FileClose(filenum)
    End Sub
End Class
