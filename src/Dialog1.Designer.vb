<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Dialog1
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.OK_Button = New System.Windows.Forms.Button
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.ComboBox2 = New System.Windows.Forms.ComboBox
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.RBchang = New System.Windows.Forms.RadioButton
        Me.RBmian = New System.Windows.Forms.RadioButton
        Me.VolumeRadio = New System.Windows.Forms.RadioButton
        Me.MassRadio = New System.Windows.Forms.RadioButton
        Me.RBwen = New System.Windows.Forms.RadioButton
        Me.PressureRadio = New System.Windows.Forms.RadioButton
        Me.HeatWorkRadio = New System.Windows.Forms.RadioButton
        Me.ForceRadio = New System.Windows.Forms.RadioButton
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(364, 157)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 27)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 21)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "应用"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(76, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 21)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "关闭"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ComboBox2)
        Me.GroupBox1.Controls.Add(Me.TextBox2)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.ComboBox1)
        Me.GroupBox1.Controls.Add(Me.TextBox1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(498, 54)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        '
        'ComboBox2
        '
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Location = New System.Drawing.Point(391, 21)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(100, 20)
        Me.ComboBox2.TabIndex = 4
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox2.Location = New System.Drawing.Point(288, 20)
        Me.TextBox2.MaxLength = 0
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ReadOnly = True
        Me.TextBox2.Size = New System.Drawing.Size(97, 21)
        Me.TextBox2.TabIndex = 3
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(215, 20)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(67, 22)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "转换"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(109, 21)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(100, 20)
        Me.ComboBox1.TabIndex = 1
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(6, 20)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(97, 21)
        Me.TextBox1.TabIndex = 0
        '
        'RBchang
        '
        Me.RBchang.AutoSize = True
        Me.RBchang.Checked = True
        Me.RBchang.Location = New System.Drawing.Point(64, 88)
        Me.RBchang.Name = "RBchang"
        Me.RBchang.Size = New System.Drawing.Size(47, 16)
        Me.RBchang.TabIndex = 2
        Me.RBchang.TabStop = True
        Me.RBchang.Text = "长度"
        Me.RBchang.UseVisualStyleBackColor = True
        '
        'RBmian
        '
        Me.RBmian.AutoSize = True
        Me.RBmian.Location = New System.Drawing.Point(166, 88)
        Me.RBmian.Name = "RBmian"
        Me.RBmian.Size = New System.Drawing.Size(47, 16)
        Me.RBmian.TabIndex = 3
        Me.RBmian.Text = "面积"
        Me.RBmian.UseVisualStyleBackColor = True
        '
        'VolumeRadio
        '
        Me.VolumeRadio.AutoSize = True
        Me.VolumeRadio.Location = New System.Drawing.Point(268, 88)
        Me.VolumeRadio.Name = "VolumeRadio"
        Me.VolumeRadio.Size = New System.Drawing.Size(77, 16)
        Me.VolumeRadio.TabIndex = 4
        Me.VolumeRadio.Text = "体积/容积"
        Me.VolumeRadio.UseVisualStyleBackColor = True
        '
        'MassRadio
        '
        Me.MassRadio.AutoSize = True
        Me.MassRadio.Location = New System.Drawing.Point(370, 88)
        Me.MassRadio.Name = "MassRadio"
        Me.MassRadio.Size = New System.Drawing.Size(47, 16)
        Me.MassRadio.TabIndex = 5
        Me.MassRadio.Text = "质量"
        Me.MassRadio.UseVisualStyleBackColor = True
        '
        'RBwen
        '
        Me.RBwen.AutoSize = True
        Me.RBwen.Location = New System.Drawing.Point(65, 119)
        Me.RBwen.Name = "RBwen"
        Me.RBwen.Size = New System.Drawing.Size(47, 16)
        Me.RBwen.TabIndex = 6
        Me.RBwen.Text = "温度"
        Me.RBwen.UseVisualStyleBackColor = True
        '
        'PressureRadio
        '
        Me.PressureRadio.AutoSize = True
        Me.PressureRadio.Location = New System.Drawing.Point(167, 119)
        Me.PressureRadio.Name = "PressureRadio"
        Me.PressureRadio.Size = New System.Drawing.Size(47, 16)
        Me.PressureRadio.TabIndex = 7
        Me.PressureRadio.Text = "压力"
        Me.PressureRadio.UseVisualStyleBackColor = True
        '
        'HeatWorkRadio
        '
        Me.HeatWorkRadio.AutoSize = True
        Me.HeatWorkRadio.Location = New System.Drawing.Point(269, 119)
        Me.HeatWorkRadio.Name = "HeatWorkRadio"
        Me.HeatWorkRadio.Size = New System.Drawing.Size(47, 16)
        Me.HeatWorkRadio.TabIndex = 8
        Me.HeatWorkRadio.Text = "热功"
        Me.HeatWorkRadio.UseVisualStyleBackColor = True
        '
        'ForceRadio
        '
        Me.ForceRadio.AutoSize = True
        Me.ForceRadio.Location = New System.Drawing.Point(371, 119)
        Me.ForceRadio.Name = "ForceRadio"
        Me.ForceRadio.Size = New System.Drawing.Size(35, 16)
        Me.ForceRadio.TabIndex = 9
        Me.ForceRadio.Text = "力"
        Me.ForceRadio.UseVisualStyleBackColor = True
        '
        'Dialog1
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(522, 195)
        Me.Controls.Add(Me.ForceRadio)
        Me.Controls.Add(Me.HeatWorkRadio)
        Me.Controls.Add(Me.PressureRadio)
        Me.Controls.Add(Me.RBwen)
        Me.Controls.Add(Me.MassRadio)
        Me.Controls.Add(Me.VolumeRadio)
        Me.Controls.Add(Me.RBmian)
        Me.Controls.Add(Me.RBchang)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Dialog1"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "单位换算"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents RBchang As System.Windows.Forms.RadioButton
    Friend WithEvents RBmian As System.Windows.Forms.RadioButton
    Friend WithEvents VolumeRadio As System.Windows.Forms.RadioButton
    Friend WithEvents MassRadio As System.Windows.Forms.RadioButton
    Friend WithEvents RBwen As System.Windows.Forms.RadioButton
    Friend WithEvents PressureRadio As System.Windows.Forms.RadioButton
    Friend WithEvents HeatWorkRadio As System.Windows.Forms.RadioButton
    Friend WithEvents ForceRadio As System.Windows.Forms.RadioButton

End Class
