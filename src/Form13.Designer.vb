<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form13
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Button1301 As System.Windows.Forms.Button
    Friend WithEvents Label1301 As System.Windows.Forms.Label
    Friend WithEvents TextBox1301 As System.Windows.Forms.TextBox
    Friend WithEvents Label1302 As System.Windows.Forms.Label
    Friend WithEvents Label1303 As System.Windows.Forms.Label
    Friend WithEvents Label1304 As System.Windows.Forms.Label
    Friend WithEvents TextBox1302 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1303 As System.Windows.Forms.TextBox
    Friend WithEvents Label1305 As System.Windows.Forms.Label
    Friend WithEvents TextBox1304 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1305 As System.Windows.Forms.TextBox

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Button1301 = New System.Windows.Forms.Button()
        Me.Label1301 = New System.Windows.Forms.Label()
        Me.TextBox1301 = New System.Windows.Forms.TextBox()
        Me.Label1302 = New System.Windows.Forms.Label()
        Me.Label1303 = New System.Windows.Forms.Label()
        Me.Label1304 = New System.Windows.Forms.Label()
        Me.TextBox1302 = New System.Windows.Forms.TextBox()
        Me.TextBox1303 = New System.Windows.Forms.TextBox()
        Me.Label1305 = New System.Windows.Forms.Label()
        Me.TextBox1304 = New System.Windows.Forms.TextBox()
        Me.TextBox1305 = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'Button1301
        '
        Me.Button1301.BackColor = System.Drawing.SystemColors.Control
        Me.Button1301.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button1301.Location = New System.Drawing.Point(424, 8)
        Me.Button1301.Name = "Button1301"
        Me.Button1301.Size = New System.Drawing.Size(88, 24)
        Me.Button1301.TabIndex = 0
        Me.Button1301.Text = "閉じる"
        Me.Button1301.UseVisualStyleBackColor = False
        '
        'Label1301
        '
        Me.Label1301.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1301.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1301.Location = New System.Drawing.Point(8, 48)
        Me.Label1301.Name = "Label1301"
        Me.Label1301.Size = New System.Drawing.Size(208, 24)
        Me.Label1301.TabIndex = 1
        Me.Label1301.Text = "揚水ポンプ"
        Me.Label1301.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox1301
        '
        Me.TextBox1301.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1301.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1301.Location = New System.Drawing.Point(216, 48)
        Me.TextBox1301.Multiline = True
        Me.TextBox1301.Name = "TextBox1301"
        Me.TextBox1301.ReadOnly = True
        Me.TextBox1301.Size = New System.Drawing.Size(176, 24)
        Me.TextBox1301.TabIndex = 2
        '
        'Label1302
        '
        Me.Label1302.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1302.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1302.Location = New System.Drawing.Point(216, 88)
        Me.Label1302.Name = "Label1302"
        Me.Label1302.Size = New System.Drawing.Size(88, 24)
        Me.Label1302.TabIndex = 3
        Me.Label1302.Text = "定常状態"
        Me.Label1302.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1303
        '
        Me.Label1303.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1303.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1303.Location = New System.Drawing.Point(304, 88)
        Me.Label1303.Name = "Label1303"
        Me.Label1303.Size = New System.Drawing.Size(88, 24)
        Me.Label1303.TabIndex = 4
        Me.Label1303.Text = "非定常状態"
        Me.Label1303.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1304
        '
        Me.Label1304.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1304.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1304.Location = New System.Drawing.Point(8, 112)
        Me.Label1304.Name = "Label1304"
        Me.Label1304.Size = New System.Drawing.Size(208, 24)
        Me.Label1304.TabIndex = 5
        Me.Label1304.Text = "設計総揚水量 Q (m3/min)"
        Me.Label1304.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox1302
        '
        Me.TextBox1302.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1302.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1302.Location = New System.Drawing.Point(216, 112)
        Me.TextBox1302.Multiline = True
        Me.TextBox1302.Name = "TextBox1302"
        Me.TextBox1302.ReadOnly = True
        Me.TextBox1302.Size = New System.Drawing.Size(88, 24)
        Me.TextBox1302.TabIndex = 6
        '
        'TextBox1303
        '
        Me.TextBox1303.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1303.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1303.Location = New System.Drawing.Point(304, 112)
        Me.TextBox1303.Multiline = True
        Me.TextBox1303.Name = "TextBox1303"
        Me.TextBox1303.ReadOnly = True
        Me.TextBox1303.Size = New System.Drawing.Size(88, 24)
        Me.TextBox1303.TabIndex = 7
        '
        'Label1305
        '
        Me.Label1305.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1305.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1305.Location = New System.Drawing.Point(8, 136)
        Me.Label1305.Name = "Label1305"
        Me.Label1305.Size = New System.Drawing.Size(208, 24)
        Me.Label1305.TabIndex = 8
        Me.Label1305.Text = "揚水ポンプ必要台数 (台)"
        Me.Label1305.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox1304
        '
        Me.TextBox1304.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1304.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1304.Location = New System.Drawing.Point(216, 136)
        Me.TextBox1304.Multiline = True
        Me.TextBox1304.Name = "TextBox1304"
        Me.TextBox1304.ReadOnly = True
        Me.TextBox1304.Size = New System.Drawing.Size(88, 24)
        Me.TextBox1304.TabIndex = 9
        '
        'TextBox1305
        '
        Me.TextBox1305.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1305.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1305.Location = New System.Drawing.Point(304, 136)
        Me.TextBox1305.Multiline = True
        Me.TextBox1305.Name = "TextBox1305"
        Me.TextBox1305.ReadOnly = True
        Me.TextBox1305.Size = New System.Drawing.Size(88, 24)
        Me.TextBox1305.TabIndex = 10
        '
        'Form13
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(7, 13)
        Me.ClientSize = New System.Drawing.Size(532, 184)
        Me.Controls.Add(Me.TextBox1305)
        Me.Controls.Add(Me.TextBox1304)
        Me.Controls.Add(Me.Label1305)
        Me.Controls.Add(Me.TextBox1303)
        Me.Controls.Add(Me.TextBox1302)
        Me.Controls.Add(Me.Label1304)
        Me.Controls.Add(Me.Label1303)
        Me.Controls.Add(Me.Label1302)
        Me.Controls.Add(Me.TextBox1301)
        Me.Controls.Add(Me.Label1301)
        Me.Controls.Add(Me.Button1301)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Name = "Form13"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "揚水ポンプの選定"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

End Class
