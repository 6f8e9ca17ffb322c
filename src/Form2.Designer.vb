<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form2))
        Me.Label201 = New System.Windows.Forms.Label()
        Me.TextBox201 = New System.Windows.Forms.TextBox()
        Me.GroupBox201 = New System.Windows.Forms.GroupBox()
        Me.Radio202 = New System.Windows.Forms.RadioButton()
        Me.Radio201 = New System.Windows.Forms.RadioButton()
        Me.Radio211 = New System.Windows.Forms.RadioButton()
        Me.GroupBox202 = New System.Windows.Forms.GroupBox()
        Me.Radio207 = New System.Windows.Forms.RadioButton()
        Me.Radio206 = New System.Windows.Forms.RadioButton()
        Me.Radio205 = New System.Windows.Forms.RadioButton()
        Me.Radio204 = New System.Windows.Forms.RadioButton()
        Me.GroupBox203 = New System.Windows.Forms.GroupBox()
        Me.Radio209 = New System.Windows.Forms.RadioButton()
        Me.Label202 = New System.Windows.Forms.Label()
        Me.Radio208 = New System.Windows.Forms.RadioButton()
        Me.GroupBox204 = New System.Windows.Forms.GroupBox()
        Me.Radio210 = New System.Windows.Forms.RadioButton()
        Me.Button201 = New System.Windows.Forms.Button()
        Me.Button202 = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.RadioButton6 = New System.Windows.Forms.RadioButton()
        Me.RadioButton5 = New System.Windows.Forms.RadioButton()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.RadioButton7 = New System.Windows.Forms.RadioButton()
        Me.RadioButton8 = New System.Windows.Forms.RadioButton()
        Me.RadioButton9 = New System.Windows.Forms.RadioButton()
        Me.RadioButton10 = New System.Windows.Forms.RadioButton()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.RadioButton17 = New System.Windows.Forms.RadioButton()
        Me.RadioButton11 = New System.Windows.Forms.RadioButton()
        Me.RadioButton12 = New System.Windows.Forms.RadioButton()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.RadioButton13 = New System.Windows.Forms.RadioButton()
        Me.RadioButton14 = New System.Windows.Forms.RadioButton()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.RadioButton18 = New System.Windows.Forms.RadioButton()
        Me.RadioButton15 = New System.Windows.Forms.RadioButton()
        Me.RadioButton16 = New System.Windows.Forms.RadioButton()
        Me.GroupBox201.SuspendLayout()
        Me.GroupBox202.SuspendLayout()
        Me.GroupBox203.SuspendLayout()
        Me.GroupBox204.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label201
        '
        Me.Label201.Location = New System.Drawing.Point(16, 16)
        Me.Label201.Name = "Label201"
        Me.Label201.Size = New System.Drawing.Size(128, 23)
        Me.Label201.TabIndex = 0
        Me.Label201.Text = "工事名（タイトル）"
        Me.Label201.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox201
        '
        Me.TextBox201.Location = New System.Drawing.Point(8, 48)
        Me.TextBox201.MaxLength = 100
        Me.TextBox201.Name = "TextBox201"
        Me.TextBox201.Size = New System.Drawing.Size(376, 20)
        Me.TextBox201.TabIndex = 1
        '
        'GroupBox201
        '
        Me.GroupBox201.Controls.Add(Me.Radio202)
        Me.GroupBox201.Controls.Add(Me.Radio201)
        Me.GroupBox201.Location = New System.Drawing.Point(240, 80)
        Me.GroupBox201.Name = "GroupBox201"
        Me.GroupBox201.Size = New System.Drawing.Size(248, 88)
        Me.GroupBox201.TabIndex = 2
        Me.GroupBox201.TabStop = False
        Me.GroupBox201.Text = "経過時間の選択　　　　　　　　　(不圧地下水：完全貫入井戸対象)"
        '
        'Radio202
        '
        Me.Radio202.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Radio202.Location = New System.Drawing.Point(16, 60)
        Me.Radio202.Name = "Radio202"
        Me.Radio202.Size = New System.Drawing.Size(160, 20)
        Me.Radio202.TabIndex = 1
        Me.Radio202.Text = "非定常状態（非平衡）"
        '
        'Radio201
        '
        Me.Radio201.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Radio201.Location = New System.Drawing.Point(16, 32)
        Me.Radio201.Name = "Radio201"
        Me.Radio201.Size = New System.Drawing.Size(136, 24)
        Me.Radio201.TabIndex = 0
        Me.Radio201.Text = "定常状態（平衡）"
        '
        'Radio211
        '
        Me.Radio211.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Radio211.Location = New System.Drawing.Point(16, 56)
        Me.Radio211.Name = "Radio211"
        Me.Radio211.Size = New System.Drawing.Size(216, 24)
        Me.Radio211.TabIndex = 1
        Me.Radio211.Text = "円形に設置（座標は自動計算）"
        Me.Radio211.Visible = False
        '
        'GroupBox202
        '
        Me.GroupBox202.Controls.Add(Me.Radio207)
        Me.GroupBox202.Controls.Add(Me.Radio206)
        Me.GroupBox202.Controls.Add(Me.Radio205)
        Me.GroupBox202.Controls.Add(Me.Radio204)
        Me.GroupBox202.Location = New System.Drawing.Point(8, 299)
        Me.GroupBox202.Name = "GroupBox202"
        Me.GroupBox202.Size = New System.Drawing.Size(226, 156)
        Me.GroupBox202.TabIndex = 3
        Me.GroupBox202.TabStop = False
        Me.GroupBox202.Text = "仮想井戸半径の決定方法"
        '
        'Radio207
        '
        Me.Radio207.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Radio207.Location = New System.Drawing.Point(16, 120)
        Me.Radio207.Name = "Radio207"
        Me.Radio207.Size = New System.Drawing.Size(200, 24)
        Me.Radio207.TabIndex = 3
        Me.Radio207.Text = "面積と周長の大きい方を採用"
        '
        'Radio206
        '
        Me.Radio206.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Radio206.Location = New System.Drawing.Point(16, 92)
        Me.Radio206.Name = "Radio206"
        Me.Radio206.Size = New System.Drawing.Size(184, 24)
        Me.Radio206.TabIndex = 2
        Me.Radio206.Text = "形状入力（周長から計算）"
        '
        'Radio205
        '
        Me.Radio205.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Radio205.Location = New System.Drawing.Point(16, 66)
        Me.Radio205.Name = "Radio205"
        Me.Radio205.Size = New System.Drawing.Size(184, 16)
        Me.Radio205.TabIndex = 1
        Me.Radio205.Text = "形状入力（面積から計算）"
        '
        'Radio204
        '
        Me.Radio204.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Radio204.Location = New System.Drawing.Point(16, 24)
        Me.Radio204.Name = "Radio204"
        Me.Radio204.Size = New System.Drawing.Size(192, 36)
        Me.Radio204.TabIndex = 0
        Me.Radio204.Text = "形状・仮想井戸半径を入力" & vbCrLf & "　 又は、溝幅の1/2の入力"
        '
        'GroupBox203
        '
        Me.GroupBox203.Controls.Add(Me.Radio209)
        Me.GroupBox203.Controls.Add(Me.Label202)
        Me.GroupBox203.Controls.Add(Me.Radio208)
        Me.GroupBox203.Location = New System.Drawing.Point(240, 299)
        Me.GroupBox203.Name = "GroupBox203"
        Me.GroupBox203.Size = New System.Drawing.Size(248, 102)
        Me.GroupBox203.TabIndex = 4
        Me.GroupBox203.TabStop = False
        Me.GroupBox203.Text = "影響範囲の決定方法"
        '
        'Radio209
        '
        Me.Radio209.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Radio209.Location = New System.Drawing.Point(16, 71)
        Me.Radio209.Name = "Radio209"
        Me.Radio209.Size = New System.Drawing.Size(216, 24)
        Me.Radio209.TabIndex = 2
        Me.Radio209.Text = "影響範囲を入力(多層系不可)"
        '
        'Label202
        '
        Me.Label202.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label202.Location = New System.Drawing.Point(32, 36)
        Me.Label202.Name = "Label202"
        Me.Label202.Size = New System.Drawing.Size(152, 32)
        Me.Label202.TabIndex = 1
        Me.Label202.Text = "定常状態→シーハルト式　非定常状態→タイス式"
        Me.Label202.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Radio208
        '
        Me.Radio208.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Radio208.Location = New System.Drawing.Point(16, 15)
        Me.Radio208.Name = "Radio208"
        Me.Radio208.Size = New System.Drawing.Size(192, 24)
        Me.Radio208.TabIndex = 0
        Me.Radio208.Text = "プログラム内で計算"
        '
        'GroupBox204
        '
        Me.GroupBox204.Controls.Add(Me.Radio210)
        Me.GroupBox204.Controls.Add(Me.Radio211)
        Me.GroupBox204.Location = New System.Drawing.Point(240, 407)
        Me.GroupBox204.Name = "GroupBox204"
        Me.GroupBox204.Size = New System.Drawing.Size(248, 88)
        Me.GroupBox204.TabIndex = 5
        Me.GroupBox204.TabStop = False
        Me.GroupBox204.Text = "ウェルポイント設置位置"
        '
        'Radio210
        '
        Me.Radio210.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Radio210.Location = New System.Drawing.Point(16, 24)
        Me.Radio210.Name = "Radio210"
        Me.Radio210.Size = New System.Drawing.Size(216, 24)
        Me.Radio210.TabIndex = 0
        Me.Radio210.Text = "任意位置の座標を入力"
        '
        'Button201
        '
        Me.Button201.BackColor = System.Drawing.SystemColors.Control
        Me.Button201.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button201.Location = New System.Drawing.Point(400, 16)
        Me.Button201.Name = "Button201"
        Me.Button201.Size = New System.Drawing.Size(88, 23)
        Me.Button201.TabIndex = 6
        Me.Button201.Text = "OK"
        Me.Button201.UseVisualStyleBackColor = False
        '
        'Button202
        '
        Me.Button202.BackColor = System.Drawing.SystemColors.Control
        Me.Button202.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button202.Location = New System.Drawing.Point(400, 48)
        Me.Button202.Name = "Button202"
        Me.Button202.Size = New System.Drawing.Size(88, 23)
        Me.Button202.TabIndex = 7
        Me.Button202.Text = "キャンセル"
        Me.Button202.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RadioButton2)
        Me.GroupBox1.Controls.Add(Me.RadioButton1)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 659)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(480, 96)
        Me.GroupBox1.TabIndex = 8
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "ウェルポイント必要揚水量計算の影響範囲の算定方法（内部計算時）"
        '
        'RadioButton2
        '
        Me.RadioButton2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButton2.Location = New System.Drawing.Point(16, 56)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(456, 32)
        Me.RadioButton2.TabIndex = 1
        Me.RadioButton2.Text = "ウェルポイント各段毎の透水係数による各段の計画水位低下量に対する影響半径を適用"
        '
        'RadioButton1
        '
        Me.RadioButton1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButton1.Location = New System.Drawing.Point(16, 24)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(400, 24)
        Me.RadioButton1.TabIndex = 0
        Me.RadioButton1.Text = "加重平均値の透水係数による掘削部全体の影響半径を適用"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.RadioButton4)
        Me.GroupBox2.Controls.Add(Me.RadioButton3)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 461)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(226, 88)
        Me.GroupBox2.TabIndex = 9
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "全体の平均透水係数の算定方法"
        '
        'RadioButton4
        '
        Me.RadioButton4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButton4.Location = New System.Drawing.Point(16, 56)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(184, 24)
        Me.RadioButton4.TabIndex = 1
        Me.RadioButton4.Text = "水位低下区間の平均"
        '
        'RadioButton3
        '
        Me.RadioButton3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButton3.Location = New System.Drawing.Point(16, 24)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(184, 24)
        Me.RadioButton3.TabIndex = 0
        Me.RadioButton3.Text = "帯水層全体の平均"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.RadioButton6)
        Me.GroupBox3.Controls.Add(Me.RadioButton5)
        Me.GroupBox3.Location = New System.Drawing.Point(8, 553)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(226, 92)
        Me.GroupBox3.TabIndex = 10
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "ウェルポイント各段の透水係数"
        '
        'RadioButton6
        '
        Me.RadioButton6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButton6.Location = New System.Drawing.Point(16, 56)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(184, 24)
        Me.RadioButton6.TabIndex = 1
        Me.RadioButton6.Text = "全体の平均透水係数を適用"
        '
        'RadioButton5
        '
        Me.RadioButton5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButton5.Location = New System.Drawing.Point(16, 24)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(200, 24)
        Me.RadioButton5.TabIndex = 0
        Me.RadioButton5.Text = "各段毎の平均透水係数を適用"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.RadioButton7)
        Me.GroupBox4.Controls.Add(Me.RadioButton8)
        Me.GroupBox4.Controls.Add(Me.RadioButton9)
        Me.GroupBox4.Controls.Add(Me.RadioButton10)
        Me.GroupBox4.Location = New System.Drawing.Point(240, 501)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(248, 144)
        Me.GroupBox4.TabIndex = 11
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "透水係数の入力単位の選定"
        '
        'RadioButton7
        '
        Me.RadioButton7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButton7.Location = New System.Drawing.Point(16, 112)
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.Size = New System.Drawing.Size(200, 24)
        Me.RadioButton7.TabIndex = 3
        Me.RadioButton7.Text = "cm/sec"
        '
        'RadioButton8
        '
        Me.RadioButton8.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButton8.Location = New System.Drawing.Point(16, 80)
        Me.RadioButton8.Name = "RadioButton8"
        Me.RadioButton8.Size = New System.Drawing.Size(184, 24)
        Me.RadioButton8.TabIndex = 2
        Me.RadioButton8.Text = "cm/min"
        '
        'RadioButton9
        '
        Me.RadioButton9.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButton9.Location = New System.Drawing.Point(16, 56)
        Me.RadioButton9.Name = "RadioButton9"
        Me.RadioButton9.Size = New System.Drawing.Size(184, 16)
        Me.RadioButton9.TabIndex = 1
        Me.RadioButton9.Text = "ｍ/sec"
        '
        'RadioButton10
        '
        Me.RadioButton10.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButton10.Location = New System.Drawing.Point(16, 24)
        Me.RadioButton10.Name = "RadioButton10"
        Me.RadioButton10.Size = New System.Drawing.Size(192, 24)
        Me.RadioButton10.TabIndex = 0
        Me.RadioButton10.Text = "ｍ/min"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.RadioButton17)
        Me.GroupBox5.Controls.Add(Me.RadioButton11)
        Me.GroupBox5.Controls.Add(Me.RadioButton12)
        Me.GroupBox5.Location = New System.Drawing.Point(240, 174)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(248, 119)
        Me.GroupBox5.TabIndex = 12
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "解析モデルの選定"
        '
        'RadioButton17
        '
        Me.RadioButton17.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButton17.Location = New System.Drawing.Point(34, 86)
        Me.RadioButton17.Name = "RadioButton17"
        Me.RadioButton17.Size = New System.Drawing.Size(198, 24)
        Me.RadioButton17.TabIndex = 2
        Me.RadioButton17.Text = "不透水層が深い場合を適用"
        '
        'RadioButton11
        '
        Me.RadioButton11.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButton11.Location = New System.Drawing.Point(16, 24)
        Me.RadioButton11.Name = "RadioButton11"
        Me.RadioButton11.Size = New System.Drawing.Size(216, 24)
        Me.RadioButton11.TabIndex = 0
        Me.RadioButton11.Text = "軸対称浸透モデル"
        '
        'RadioButton12
        '
        Me.RadioButton12.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButton12.Location = New System.Drawing.Point(16, 56)
        Me.RadioButton12.Name = "RadioButton12"
        Me.RadioButton12.Size = New System.Drawing.Size(216, 24)
        Me.RadioButton12.TabIndex = 1
        Me.RadioButton12.Text = "断面２次元浸透モデル"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.RadioButton13)
        Me.GroupBox6.Controls.Add(Me.RadioButton14)
        Me.GroupBox6.Location = New System.Drawing.Point(8, 80)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(226, 88)
        Me.GroupBox6.TabIndex = 13
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "地下水状態の選択"
        '
        'RadioButton13
        '
        Me.RadioButton13.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButton13.Location = New System.Drawing.Point(16, 24)
        Me.RadioButton13.Name = "RadioButton13"
        Me.RadioButton13.Size = New System.Drawing.Size(200, 24)
        Me.RadioButton13.TabIndex = 0
        Me.RadioButton13.Text = "不圧地下水(経過時間の選択可)"
        '
        'RadioButton14
        '
        Me.RadioButton14.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButton14.Location = New System.Drawing.Point(16, 56)
        Me.RadioButton14.Name = "RadioButton14"
        Me.RadioButton14.Size = New System.Drawing.Size(184, 24)
        Me.RadioButton14.TabIndex = 1
        Me.RadioButton14.Text = "被圧地下水"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.RadioButton18)
        Me.GroupBox7.Controls.Add(Me.RadioButton15)
        Me.GroupBox7.Controls.Add(Me.RadioButton16)
        Me.GroupBox7.Location = New System.Drawing.Point(8, 174)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(226, 119)
        Me.GroupBox7.TabIndex = 14
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "井戸状態の選定"
        '
        'RadioButton18
        '
        Me.RadioButton18.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButton18.Location = New System.Drawing.Point(39, 86)
        Me.RadioButton18.Name = "RadioButton18"
        Me.RadioButton18.Size = New System.Drawing.Size(181, 24)
        Me.RadioButton18.TabIndex = 3
        Me.RadioButton18.Text = "井戸底からのみ排水を適用"
        '
        'RadioButton15
        '
        Me.RadioButton15.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButton15.Location = New System.Drawing.Point(16, 24)
        Me.RadioButton15.Name = "RadioButton15"
        Me.RadioButton15.Size = New System.Drawing.Size(200, 24)
        Me.RadioButton15.TabIndex = 0
        Me.RadioButton15.Text = "完全貫入井戸"
        '
        'RadioButton16
        '
        Me.RadioButton16.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButton16.Location = New System.Drawing.Point(16, 56)
        Me.RadioButton16.Name = "RadioButton16"
        Me.RadioButton16.Size = New System.Drawing.Size(200, 24)
        Me.RadioButton16.TabIndex = 1
        Me.RadioButton16.Text = "不完全貫入井戸"
        '
        'Form2
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(7, 13)
        Me.ClientSize = New System.Drawing.Size(496, 767)
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Button202)
        Me.Controls.Add(Me.Button201)
        Me.Controls.Add(Me.GroupBox204)
        Me.Controls.Add(Me.GroupBox203)
        Me.Controls.Add(Me.GroupBox202)
        Me.Controls.Add(Me.GroupBox201)
        Me.Controls.Add(Me.TextBox201)
        Me.Controls.Add(Me.Label201)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "基本データ"
        Me.GroupBox201.ResumeLayout(False)
        Me.GroupBox202.ResumeLayout(False)
        Me.GroupBox203.ResumeLayout(False)
        Me.GroupBox204.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label201 As System.Windows.Forms.Label
    Friend WithEvents TextBox201 As System.Windows.Forms.TextBox
    Friend WithEvents Label202 As System.Windows.Forms.Label
    Friend WithEvents Button201 As System.Windows.Forms.Button
    Friend WithEvents Button202 As System.Windows.Forms.Button
    Friend WithEvents GroupBox201 As System.Windows.Forms.GroupBox
    Friend WithEvents Radio202 As System.Windows.Forms.RadioButton
    Friend WithEvents Radio201 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox202 As System.Windows.Forms.GroupBox
    Friend WithEvents Radio207 As System.Windows.Forms.RadioButton
    Friend WithEvents Radio206 As System.Windows.Forms.RadioButton
    Friend WithEvents Radio205 As System.Windows.Forms.RadioButton
    Friend WithEvents Radio204 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox203 As System.Windows.Forms.GroupBox
    Friend WithEvents Radio209 As System.Windows.Forms.RadioButton
    Friend WithEvents Radio208 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox204 As System.Windows.Forms.GroupBox
    Friend WithEvents Radio210 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents Radio211 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton7 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton8 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton9 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton10 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton11 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton12 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton13 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton14 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton15 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton16 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton17 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton18 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
End Class
