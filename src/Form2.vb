''' <summary>
''' Lets the user pick the calculation settings for one data set. The settings live in the
''' random-access file named by the shared savefile, and the form works through shared variables. On
''' load it reads fixed record numbers into those variables and checks the matching radio buttons.
''' On confirm it reads the buttons back into the same variables, works out a unit conversion factor
''' and a formula number, writes everything to the same records, sets NEW2 to 9999 and closes. The
''' reset button clears the selections and sets NEW2 to 999, which makes the next load skip the
''' file. Load and save must use the same record numbers for each value.
''' </summary>
Public Class Form2

    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' NEW2 is set to 999 only by the reset in Button202_Click, so after a reset the form opens
        ' without reading the file.
        If NEW2 = 999 Then
            Exit Sub
        End If

        'ファイルを開く
        filenum = FreeFile()
        ' Random mode lets each value be read by its record number; these record numbers match the
        ' ones Button201_Click writes.
        FileOpen(filenum, savefile, OpenMode.Random)

        'ファイルから読み込み（処理中のデータ）
        FileGet(filenum, TITLE, 1)   'データ名
        FileGet(filenum, PONP, 2)    'ウェルポイントサイズ

        ' D(0) to D(3) are stored in records 3 to 6 (J = I + 3).
        For I = 0 To 3
            J = I + 3
            FileGet(filenum, D(I), J)
        Next

        FileGet(filenum, TOUSUI, 650) '透水係数単位
        FileGet(filenum, KANZAN, 651)   '換算値
        FileGet(filenum, C(0), 38)   '地下水状態
        FileGet(filenum, MODEL, 70)  '適用モデル
        FileGet(filenum, IDO, 71)    '井戸の貫入状態
        FileGet(filenum, FUTO, 72)    '不透水層の深さ
        FileGet(filenum, SOKO, 74)   '井戸底からの排水
        FileGet(filenum, EIKYO, 80) '影響範囲計算適用時の影響範囲の計算（0or1)
        FileGet(filenum, TEKIYOU, 79) '適用式
        ' KS(8) and KS(9) are not permeabilities here but 0/1 choices, shown below in
        ' RadioButton5/6 and RadioButton3/4.
        FileGet(filenum, KS(8), 999) '各段の透水係数
        FileGet(filenum, KS(9), 1000) '全体の平均透水係数


        'ファイルを閉じる
        FileClose(filenum)

        ' With NEWF at 999999 the shared variables are loaded from the file but the controls keep
        ' their design-time state.
        If NEWF = 999999 Then Exit Sub

        TextBox201.Text = TITLE
        If D(0) = 1 Then
            Radio201.Checked = True
        ElseIf D(0) = 2 Then
            Radio202.Checked = True
        ElseIf D(0) = 3 Then
            Radio201.Checked = False
            Radio202.Checked = False
        End If

        If D(1) = 1 Then
            Radio204.Checked = True
        ElseIf D(1) = 2 Then
            Radio205.Checked = True
        ElseIf D(1) = 3 Then
            Radio206.Checked = True
        ElseIf D(1) = 4 Then
            Radio207.Checked = True
        End If

        If D(2) = 1 Then
            Radio208.Checked = True
        ElseIf D(2) = 2 Then
            Radio209.Checked = True
        End If

        If D(3) = 1 Then
            Radio210.Checked = True
        ElseIf D(3) = 2 Then
            Radio211.Checked = True
        End If

        If KS(9) = 0 Then
            RadioButton3.Checked = True
        ElseIf KS(9) = 1 Then
            RadioButton4.Checked = True
        End If

        If KS(8) = 0 Then
            RadioButton5.Checked = True
        ElseIf KS(8) = 1 Then
            RadioButton6.Checked = True
        End If

        If EIKYO = 0 Then
            RadioButton1.Checked = True
        ElseIf EIKYO = 1 Then
            RadioButton2.Checked = True
        End If


        If MODEL = 1 Then
            RadioButton11.Checked = True
        ElseIf MODEL = 2 Then
            RadioButton12.Checked = True
        End If


        ' Code 2 means unconfined and code 1 confined, the reverse of the order of the two
        ' buttons.
        If C(0) = 2 Then
            RadioButton13.Checked = True
        ElseIf C(0) = 1 Then
            RadioButton14.Checked = True
        End If

        If IDO = 1 Then
            RadioButton15.Checked = True
        ElseIf IDO = 2 Then
            RadioButton16.Checked = True
        End If

        If FUTO = 1 Then
            RadioButton17.Checked = True
        ElseIf FUTO = 2 Then
            RadioButton17.Checked = False
        End If

        If SOKO = 1 Then
            RadioButton18.Checked = True
        Else
            RadioButton18.Checked = False
        End If

        If TOUSUI = 1 Then
            RadioButton10.Checked = True
        ElseIf TOUSUI = 2 Then
            RadioButton9.Checked = True
        ElseIf TOUSUI = 3 Then
            RadioButton8.Checked = True
        ElseIf TOUSUI = 4 Then
            RadioButton7.Checked = True
        End If

    End Sub

    Private Sub Button201_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button201.Click
        '入力完了

        For I = 0 To 3
            ' Zeroing first means a group with no button checked is saved as 0 rather than keeping
            ' its previous value.
            D(I) = 0
        Next
        TITLE = TextBox201.Text '工事名の入力

        ' The well size is always saved as this fixed text, whatever was loaded.
        PONP = "口径100㎜　1.0m3/min"

        ' If neither button is checked, MODEL keeps whatever value the shared variable already
        ' held.
        If RadioButton11.Checked Then    '軸対称浸透モデル
            MODEL = 1
        ElseIf RadioButton12.Checked Then  '断面二次元浸透モデル
            MODEL = 2
        End If


        If RadioButton13.Checked Then  '不圧地下水
            C(0) = 2
            ' C(0) and U(39) always hold the same code and are written to records 38 and 707.
            U(39) = 2
        ElseIf RadioButton14.Checked Then   '被圧地下水
            C(0) = 1
            U(39) = 1
        End If

        If RadioButton15.Checked Then   '完全貫入井戸
            IDO = 1
        ElseIf RadioButton16.Checked Then   '不完全貫入井戸
            IDO = 2
        End If

        ' The two checkboxes have no "none" state: unchecked always saves as 2.
        If RadioButton17.Checked Then   '不透水層が深い場合
            FUTO = 1
        Else
            FUTO = 2
        End If

        If RadioButton18.Checked Then  '井戸底からのみ排水を適用
            SOKO = 1
        Else
            SOKO = 2
        End If

        If Radio201.Checked Then
            D(0) = 1  '計算法 定常（平衡）
        ElseIf Radio202.Checked Then
            D(0) = 2  '計算法 非定常（非平衡）
            TEKIYOU = 11 '暫定標準揚水量
        End If

        If Radio204.Checked Then
            D(1) = 1  '仮想井戸半径の決定方法 溝幅の1/2
        ElseIf Radio205.Checked Then
            D(1) = 2  '仮想井戸半径の決定方法 面積→等価半径計算
        ElseIf Radio206.Checked Then
            D(1) = 3  '仮想井戸半径の決定方法 周長→等価半径計算
        ElseIf Radio207.Checked Then
            D(1) = 4  '仮想井戸半径の決定方法 大きいほう
        End If

        If Radio208.Checked Then
            D(2) = 1  '計算影響範囲
        ElseIf Radio209.Checked Then
            D(2) = 2  '影響範囲入力
        End If

        If Radio210.Checked Then
            D(3) = 1  '座標入力
        ElseIf Radio211.Checked Then
            D(3) = 2
        End If

        If RadioButton3.Checked Then
            KS(9) = 0   '透水係数の決定 帯水層全体の平均
        ElseIf RadioButton4.Checked Then
            KS(9) = 1   '透水係数の決定 水位低下区間の平均
        End If


        If RadioButton5.Checked Then
            KS(8) = 0   '透水係数の決定 各段毎の平均透水係数を適用
        ElseIf RadioButton6.Checked Then
            KS(8) = 1   '透水係数の決定 全体の平均透水係数を適用
        End If


        If RadioButton1.Checked Then
            EIKYO = 0
        ElseIf RadioButton2.Checked Then
            EIKYO = 1
        End If

        ' KANZAN turns the chosen unit into m/min. For example, 1 m/sec × 60 = 60 m/min, 1 cm/min
        ' × 0.01 = 0.01 m/min, and 1 cm/sec × 0.6 = 0.6 m/min. If no unit is checked, the old
        ' TOUSUI and KANZAN are kept.
        If RadioButton10.Checked Then
            TOUSUI = 1 'm/min
            KANZAN = 1
        ElseIf RadioButton9.Checked Then
            TOUSUI = 2 'm/sec
            KANZAN = 60
        ElseIf RadioButton8.Checked Then
            TOUSUI = 3 'cm/min
            KANZAN = 0.01
        ElseIf RadioButton7.Checked Then
            TOUSUI = 4 'cm/sec
            KANZAN = 0.6
        End If


        'ここで適用式を決める
        If MODEL = 1 Then
            If C(0) = 2 Then
                If IDO = 1 Then
                    ' Only this branch depends on the calculation method: steady gives 3, any
                    ' other D(0) gives 11.
                    If D(0) = 1 Then
                        TEKIYOU = 3
                    Else
                        TEKIYOU = 11
                    End If
                Else
                    If SOKO = 1 Then
                        TEKIYOU = 5
                    Else
                        TEKIYOU = 4
                    End If

                End If
            Else
                If IDO = 1 Then
                    TEKIYOU = 1
                Else
                    TEKIYOU = 2
                End If

            End If
        Else
            If C(0) = 2 Then
                If IDO = 1 Then
                    If FUTO = 1 Then
                        TEKIYOU = 10
                    Else
                        TEKIYOU = 8
                    End If
                Else
                    TEKIYOU = 9
                End If
            Else
                If IDO = 1 Then
                    TEKIYOU = 6
                Else
                    TEKIYOU = 7
                End If

            End If
        End If


        'ファイルを開く
        filenum = FreeFile()
        ' The same record numbers as in Form2_Load are used, so a saved value comes back on the
        ' next load.
        FileOpen(filenum, savefile, OpenMode.Random)

        'ファイルへ書き込み（処理中のデータ）
        FilePut(filenum, TITLE, 1)    'データ名
        FilePut(filenum, PONP, 2)    'ウェルポイントサイズ

        For I = 0 To 3
            J = I + 3
            FilePut(filenum, D(I), J)
        Next

        FilePut(filenum, TOUSUI, 650) '透水係数単位
        FilePut(filenum, KANZAN, 651)   '換算値
        FilePut(filenum, C(0), 38) '地下水状態
        ' Record 707 gets a copy of the groundwater state that this form writes but does not read
        ' back.
        FilePut(filenum, U(39), 707) '地下水状態

        FilePut(filenum, MODEL, 70)  '適用モデル
        FilePut(filenum, IDO, 71)    '井戸の貫入状態
        FilePut(filenum, FUTO, 72)    '不透水層の深さ
        FilePut(filenum, SOKO, 74)   '井戸底からの排水
        FilePut(filenum, TEKIYOU, 79) '適用式
        FilePut(filenum, EIKYO, 80) '影響範囲計算適用時の影響範囲の計算（0or1)
        FilePut(filenum, KS(8), 999) '各段の透水係数
        FilePut(filenum, KS(9), 1000) '全体の平均透水係数

        'ファイルを閉じる
        FileClose(filenum)

        'データ入力の画面を閉じる
        NEW2 = 9999
        Me.Close()

    End Sub

    Private Sub Button202_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button202.Click
        Msg = MsgBox("データ再入力", MsgBoxStyle.YesNo, "データ入力")
        ' Answering No closes the form without touching NEW2 or the file.
        If Msg = MsgBoxResult.No Then
            ' データ入力の画面を閉じる
            Me.Close()
            Exit Sub
        End If

        '「元に戻す」の動作（チェックを外す）
        If TextBox201.CanUndo Then
            ' Undo restores only the last text edit, not the value loaded from the file.
            TextBox201.Undo()
        End If
        ' RadioButton1 to RadioButton6 are not cleared here, so the influence-range and
        ' permeability choices stay as they were.
        Radio201.Checked = False
        Radio202.Checked = False
        Radio204.Checked = False
        Radio205.Checked = False
        Radio206.Checked = False
        Radio207.Checked = False
        Radio208.Checked = False
        Radio209.Checked = False
        Radio210.Checked = False
        Radio211.Checked = False
        RadioButton10.Checked = False
        RadioButton9.Checked = False
        RadioButton8.Checked = False
        RadioButton7.Checked = False
        RadioButton11.Checked = False
        RadioButton12.Checked = False
        RadioButton13.Checked = False
        RadioButton14.Checked = False
        RadioButton15.Checked = False
        RadioButton16.Checked = False
        RadioButton17.Checked = False
        RadioButton18.Checked = False
        ' Nothing is written to the file here. The flag only makes the next Form2_Load skip
        ' reading it.
        NEW2 = 999  '　データ入力画面終了のフラグ

    End Sub

    Private Sub RadioButton18_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton18.CheckedChanged

    End Sub
End Class
