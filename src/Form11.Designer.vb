<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form11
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

    Friend WithEvents Button1101 As System.Windows.Forms.Button
    Friend WithEvents TabControl1101 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1101 As System.Windows.Forms.TabPage
    Friend WithEvents DataGrid1101 As System.Windows.Forms.DataGrid
    Friend WithEvents TextBox1101 As System.Windows.Forms.TextBox
    Friend WithEvents TabPage1102 As System.Windows.Forms.TabPage
    Friend WithEvents DataGrid1102 As System.Windows.Forms.DataGrid
    Friend WithEvents TextBox1102 As System.Windows.Forms.TextBox

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Button1101 = New System.Windows.Forms.Button()
        Me.TabControl1101 = New System.Windows.Forms.TabControl()
        Me.TabPage1101 = New System.Windows.Forms.TabPage()
        Me.DataGrid1101 = New System.Windows.Forms.DataGrid()
        Me.TextBox1101 = New System.Windows.Forms.TextBox()
        Me.TabPage1102 = New System.Windows.Forms.TabPage()
        Me.DataGrid1102 = New System.Windows.Forms.DataGrid()
        Me.TextBox1102 = New System.Windows.Forms.TextBox()
        CType(Me.DataGrid1101, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGrid1102, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1101.SuspendLayout()
        Me.TabPage1101.SuspendLayout()
        Me.TabPage1102.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button1101
        '
        Me.Button1101.BackColor = System.Drawing.SystemColors.Control
        Me.Button1101.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button1101.Location = New System.Drawing.Point(600, 8)
        Me.Button1101.Name = "Button1101"
        Me.Button1101.Size = New System.Drawing.Size(88, 24)
        Me.Button1101.TabIndex = 0
        Me.Button1101.Text = "閉じる"
        Me.Button1101.UseVisualStyleBackColor = False
        '
        'TabControl1101
        '
        Me.TabControl1101.Controls.Add(Me.TabPage1101)
        Me.TabControl1101.Controls.Add(Me.TabPage1102)
        Me.TabControl1101.Location = New System.Drawing.Point(8, 40)
        Me.TabControl1101.Name = "TabControl1101"
        Me.TabControl1101.SelectedIndex = 0
        Me.TabControl1101.Size = New System.Drawing.Size(680, 352)
        Me.TabControl1101.TabIndex = 1
        '
        'TabPage1101
        '
        Me.TabPage1101.Controls.Add(Me.TextBox1101)
        Me.TabPage1101.Controls.Add(Me.DataGrid1101)
        Me.TabPage1101.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1101.Name = "TabPage1101"
        Me.TabPage1101.Size = New System.Drawing.Size(672, 326)
        Me.TabPage1101.TabIndex = 0
        Me.TabPage1101.Text = "定常状態"
        '
        'DataGrid1101
        '
        Me.DataGrid1101.CaptionText = "各段の必要揚水量・設置本数（定常状態）"
        Me.DataGrid1101.DataMember = ""
        Me.DataGrid1101.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.DataGrid1101.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.DataGrid1101.Location = New System.Drawing.Point(8, 8)
        Me.DataGrid1101.Name = "DataGrid1101"
        Me.DataGrid1101.ReadOnly = True
        Me.DataGrid1101.Size = New System.Drawing.Size(656, 216)
        Me.DataGrid1101.TabIndex = 0
        '
        'TextBox1101
        '
        Me.TextBox1101.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1101.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1101.Location = New System.Drawing.Point(8, 232)
        Me.TextBox1101.Multiline = True
        Me.TextBox1101.Name = "TextBox1101"
        Me.TextBox1101.ReadOnly = True
        Me.TextBox1101.Size = New System.Drawing.Size(656, 88)
        Me.TextBox1101.TabIndex = 1
        '
        'TabPage1102
        '
        Me.TabPage1102.Controls.Add(Me.TextBox1102)
        Me.TabPage1102.Controls.Add(Me.DataGrid1102)
        Me.TabPage1102.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1102.Name = "TabPage1102"
        Me.TabPage1102.Size = New System.Drawing.Size(672, 326)
        Me.TabPage1102.TabIndex = 1
        Me.TabPage1102.Text = "非定常状態"
        '
        'DataGrid1102
        '
        Me.DataGrid1102.CaptionText = "各段の必要揚水量・設置本数（非定常状態）"
        Me.DataGrid1102.DataMember = ""
        Me.DataGrid1102.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.DataGrid1102.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.DataGrid1102.Location = New System.Drawing.Point(8, 8)
        Me.DataGrid1102.Name = "DataGrid1102"
        Me.DataGrid1102.ReadOnly = True
        Me.DataGrid1102.Size = New System.Drawing.Size(656, 216)
        Me.DataGrid1102.TabIndex = 0
        '
        'TextBox1102
        '
        Me.TextBox1102.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1102.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1102.Location = New System.Drawing.Point(8, 232)
        Me.TextBox1102.Multiline = True
        Me.TextBox1102.Name = "TextBox1102"
        Me.TextBox1102.ReadOnly = True
        Me.TextBox1102.Size = New System.Drawing.Size(656, 88)
        Me.TextBox1102.TabIndex = 1
        '
        'Form11
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(7, 13)
        Me.ClientSize = New System.Drawing.Size(696, 400)
        Me.Controls.Add(Me.TabControl1101)
        Me.Controls.Add(Me.Button1101)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Name = "Form11"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ウェルポイント各段の必要揚水量・設置本数"
        CType(Me.DataGrid1101, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGrid1102, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1101.ResumeLayout(False)
        Me.TabPage1101.ResumeLayout(False)
        Me.TabPage1102.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub

End Class
