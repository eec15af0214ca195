Partial Friend Class CalculatorForm
	Inherits System.Windows.Forms.Form
#Region "Windows 窗体设计器生成的代码 "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CalculatorForm))
		Me.Text9 = New System.Windows.Forms.TextBox
		Me.Option10 = New System.Windows.Forms.RadioButton
		Me.Option9 = New System.Windows.Forms.RadioButton
		Me.Frame4 = New System.Windows.Forms.Panel
		Me.Text13 = New System.Windows.Forms.TextBox
		Me.Text12 = New System.Windows.Forms.TextBox
		Me.Text11 = New System.Windows.Forms.TextBox
		Me.Option8 = New System.Windows.Forms.RadioButton
		Me.Option3 = New System.Windows.Forms.RadioButton
		Me.Textn = New System.Windows.Forms.TextBox
		Me.Textr = New System.Windows.Forms.TextBox
		Me.Text3 = New System.Windows.Forms.TextBox
		Me.Text4 = New System.Windows.Forms.TextBox
		Me.Text5 = New System.Windows.Forms.TextBox
		Me.Text6 = New System.Windows.Forms.TextBox
		Me.PcButton = New System.Windows.Forms.PictureBox
		Me.FractionToDecimalButton = New System.Windows.Forms.PictureBox
		Me.DmsToDegreesButton = New System.Windows.Forms.PictureBox
		Me.DegreesToDmsButton = New System.Windows.Forms.PictureBox
		Me.Line1 = New System.Windows.Forms.Label
		Me.PcLabel = New System.Windows.Forms.Label
		Me.Label1 = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.Label3 = New System.Windows.Forms.Label
		Me.Label7 = New System.Windows.Forms.Label
		Me.Frame3 = New System.Windows.Forms.Panel
		Me.Text1 = New System.Windows.Forms.TextBox
		Me.Text7 = New System.Windows.Forms.TextBox
		Me.Text8 = New System.Windows.Forms.TextBox
		Me.Check2 = New System.Windows.Forms.CheckBox
		Me.L_sum = New System.Windows.Forms.Label
		Me.Label4 = New System.Windows.Forms.Label
		Me.Label5 = New System.Windows.Forms.Label
		Me.Check1 = New System.Windows.Forms.CheckBox
		Me.Frame2 = New System.Windows.Forms.GroupBox
		Me.Option7 = New System.Windows.Forms.RadioButton
		Me.Option6 = New System.Windows.Forms.RadioButton
		Me.Option5 = New System.Windows.Forms.RadioButton
		Me.Option4 = New System.Windows.Forms.RadioButton
		Me.Frame1 = New System.Windows.Forms.GroupBox
		Me.Option2 = New System.Windows.Forms.RadioButton
		Me.Option1 = New System.Windows.Forms.RadioButton
		Me.Text2 = New System.Windows.Forms.TextBox
		Me.Label8 = New System.Windows.Forms.Label
		Me.Label6 = New System.Windows.Forms.Label
		Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
		Me.file = New System.Windows.Forms.ToolStripMenuItem
		Me.FSave = New System.Windows.Forms.ToolStripMenuItem
		Me.FExit = New System.Windows.Forms.ToolStripMenuItem
		Me.edit = New System.Windows.Forms.ToolStripMenuItem
		Me.Copys = New System.Windows.Forms.ToolStripMenuItem
		Me.Copyj = New System.Windows.Forms.ToolStripMenuItem
		Me.Pastes = New System.Windows.Forms.ToolStripMenuItem
		Me.Pastej = New System.Windows.Forms.ToolStripMenuItem
		Me.Views = New System.Windows.Forms.ToolStripMenuItem
		Me.Viewj = New System.Windows.Forms.ToolStripMenuItem
		Me.Delxx = New System.Windows.Forms.ToolStripMenuItem
		Me.Tools = New System.Windows.Forms.ToolStripMenuItem
		Me.UnitConversionMenu = New System.Windows.Forms.ToolStripMenuItem
		Me.DaysBetweenMenu = New System.Windows.Forms.ToolStripMenuItem
		Me.Tshui = New System.Windows.Forms.ToolStripMenuItem
		Me.CalendarMenu = New System.Windows.Forms.ToolStripMenuItem
		Me.TLixi = New System.Windows.Forms.ToolStripMenuItem
		Me.HelpMenuItem = New System.Windows.Forms.ToolStripMenuItem
		Me.HHelp = New System.Windows.Forms.ToolStripMenuItem
		Me.HIndex = New System.Windows.Forms.ToolStripMenuItem
		Me.HAbout = New System.Windows.Forms.ToolStripMenuItem
		Me.SaveFileD = New System.Windows.Forms.SaveFileDialog
		Me.Com_sum = New System.Windows.Forms.PictureBox
		Me.Comdeng = New System.Windows.Forms.PictureBox
		Me.PiButton = New System.Windows.Forms.PictureBox
		Me.EButton = New System.Windows.Forms.PictureBox
		Me.Com_atan = New System.Windows.Forms.PictureBox
		Me.Com_acos = New System.Windows.Forms.PictureBox
		Me.Com_asin = New System.Windows.Forms.PictureBox
		Me.Com_abs = New System.Windows.Forms.PictureBox
		Me.Com_tan = New System.Windows.Forms.PictureBox
		Me.Com_cos = New System.Windows.Forms.PictureBox
		Me.Com_sin = New System.Windows.Forms.PictureBox
		Me.RandomButton = New System.Windows.Forms.PictureBox
		Me.Com_jiecheng = New System.Windows.Forms.PictureBox
		Me.Log10Button = New System.Windows.Forms.PictureBox
		Me.TenPowerButton = New System.Windows.Forms.PictureBox
		Me.LnButton = New System.Windows.Forms.PictureBox
		Me.ExponentialButton = New System.Windows.Forms.PictureBox
		Me.ReciprocalButton = New System.Windows.Forms.PictureBox
		Me.SqrtButton = New System.Windows.Forms.PictureBox
		Me.Com_pingfang = New System.Windows.Forms.PictureBox
		Me.Com_kailifang = New System.Windows.Forms.PictureBox
		Me.Com_lifang = New System.Windows.Forms.PictureBox
		Me.MemoryFButton = New System.Windows.Forms.PictureBox
		Me.MemoryEButton = New System.Windows.Forms.PictureBox
		Me.MemoryDButton = New System.Windows.Forms.PictureBox
		Me.MemoryCButton = New System.Windows.Forms.PictureBox
		Me.MemoryBButton = New System.Windows.Forms.PictureBox
		Me.MemoryAButton = New System.Windows.Forms.PictureBox
		Me.AnswerButton = New System.Windows.Forms.PictureBox
		Me.Com_zhengfu = New System.Windows.Forms.PictureBox
		Me.Com_dian = New System.Windows.Forms.PictureBox
		Me.Digit0Button = New System.Windows.Forms.PictureBox
		Me.Com_jian = New System.Windows.Forms.PictureBox
		Me.AddButton = New System.Windows.Forms.PictureBox
		Me.Digit3Button = New System.Windows.Forms.PictureBox
		Me.Digit2Button = New System.Windows.Forms.PictureBox
		Me.Digit1Button = New System.Windows.Forms.PictureBox
		Me.DivideButton = New System.Windows.Forms.PictureBox
		Me.Com_cheng = New System.Windows.Forms.PictureBox
		Me.Digit6Button = New System.Windows.Forms.PictureBox
		Me.Digit5Button = New System.Windows.Forms.PictureBox
		Me.Digit4Button = New System.Windows.Forms.PictureBox
		Me.Digit7Button = New System.Windows.Forms.PictureBox
		Me.Digit8Button = New System.Windows.Forms.PictureBox
		Me.Digit9Button = New System.Windows.Forms.PictureBox
		Me.Com_chengfang = New System.Windows.Forms.PictureBox
		Me.Com_left = New System.Windows.Forms.PictureBox
		Me.Com_right = New System.Windows.Forms.PictureBox
		Me.Com_back = New System.Windows.Forms.PictureBox
		Me.Com_undo = New System.Windows.Forms.PictureBox
		Me.Img_Ce = New System.Windows.Forms.PictureBox
		Me.ScientificExponentButton = New System.Windows.Forms.PictureBox
		Me.ModuloButton = New System.Windows.Forms.PictureBox
		Me.Ttongji = New System.Windows.Forms.ToolStripMenuItem
		Me.Frame4.SuspendLayout()
		CType(Me.PcButton, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.FractionToDecimalButton, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.DmsToDegreesButton, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.DegreesToDmsButton, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.Frame3.SuspendLayout()
		Me.Frame2.SuspendLayout()
		Me.Frame1.SuspendLayout()
		Me.MenuStrip1.SuspendLayout()
		CType(Me.Com_sum, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Comdeng, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.PiButton, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.EButton, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Com_atan, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Com_acos, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Com_asin, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Com_abs, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Com_tan, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Com_cos, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Com_sin, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.RandomButton, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Com_jiecheng, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Log10Button, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.TenPowerButton, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LnButton, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.ExponentialButton, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.ReciprocalButton, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.SqrtButton, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Com_pingfang, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Com_kailifang, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Com_lifang, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.MemoryFButton, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.MemoryEButton, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.MemoryDButton, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.MemoryCButton, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.MemoryBButton, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.MemoryAButton, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.AnswerButton, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Com_zhengfu, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Com_dian, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Digit0Button, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Com_jian, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.AddButton, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Digit3Button, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Digit2Button, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Digit1Button, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.DivideButton, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Com_cheng, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Digit6Button, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Digit5Button, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Digit4Button, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Digit7Button, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Digit8Button, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Digit9Button, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Com_chengfang, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Com_left, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Com_right, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Com_back, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Com_undo, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Img_Ce, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.ScientificExponentButton, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.ModuloButton, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'Text9
		'
		Me.Text9.AcceptsReturn = True
		Me.Text9.BackColor = System.Drawing.SystemColors.Window
		Me.Text9.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text9.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text9.Location = New System.Drawing.Point(4, 347)
		Me.Text9.MaxLength = 0
		Me.Text9.Multiline = True
		Me.Text9.Name = "Text9"
		Me.Text9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text9.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.Text9.Size = New System.Drawing.Size(521, 129)
		Me.Text9.TabIndex = 39
		'
		'Option10
		'
		Me.Option10.BackColor = System.Drawing.SystemColors.Control
		Me.Option10.Cursor = System.Windows.Forms.Cursors.Default
		Me.Option10.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Option10.Location = New System.Drawing.Point(188, 123)
		Me.Option10.Name = "Option10"
		Me.Option10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Option10.Size = New System.Drawing.Size(65, 25)
		Me.Option10.TabIndex = 37
		Me.Option10.TabStop = True
		Me.Option10.Text = "其他"
		Me.Option10.UseVisualStyleBackColor = False
		'
		'Option9
		'
		Me.Option9.BackColor = System.Drawing.SystemColors.Control
		Me.Option9.Checked = True
		Me.Option9.Cursor = System.Windows.Forms.Cursors.Default
		Me.Option9.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Option9.Location = New System.Drawing.Point(124, 123)
		Me.Option9.Name = "Option9"
		Me.Option9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Option9.Size = New System.Drawing.Size(57, 25)
		Me.Option9.TabIndex = 36
		Me.Option9.TabStop = True
		Me.Option9.Text = "算式"
		Me.Option9.UseVisualStyleBackColor = False
		'
		'Frame4
		'
		Me.Frame4.BackColor = System.Drawing.SystemColors.Control
		Me.Frame4.Controls.Add(Me.Text13)
		Me.Frame4.Controls.Add(Me.Text12)
		Me.Frame4.Controls.Add(Me.Text11)
		Me.Frame4.Controls.Add(Me.Option8)
		Me.Frame4.Controls.Add(Me.Option3)
		Me.Frame4.Controls.Add(Me.Textn)
		Me.Frame4.Controls.Add(Me.Textr)
		Me.Frame4.Controls.Add(Me.Text3)
		Me.Frame4.Controls.Add(Me.Text4)
		Me.Frame4.Controls.Add(Me.Text5)
		Me.Frame4.Controls.Add(Me.Text6)
		Me.Frame4.Controls.Add(Me.PcButton)
		Me.Frame4.Controls.Add(Me.FractionToDecimalButton)
		Me.Frame4.Controls.Add(Me.DmsToDegreesButton)
		Me.Frame4.Controls.Add(Me.DegreesToDmsButton)
		Me.Frame4.Controls.Add(Me.Line1)
		Me.Frame4.Controls.Add(Me.PcLabel)
		Me.Frame4.Controls.Add(Me.Label1)
		Me.Frame4.Controls.Add(Me.Label2)
		Me.Frame4.Controls.Add(Me.Label3)
		Me.Frame4.Controls.Add(Me.Label7)
		Me.Frame4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Frame4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame4.Location = New System.Drawing.Point(4, 27)
		Me.Frame4.Name = "Frame4"
		Me.Frame4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame4.Size = New System.Drawing.Size(521, 89)
		Me.Frame4.TabIndex = 19
		'
		'Text13
		'
		Me.Text13.AcceptsReturn = True
		Me.Text13.BackColor = System.Drawing.SystemColors.Window
		Me.Text13.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.Text13.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text13.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text13.Location = New System.Drawing.Point(256, 54)
		Me.Text13.MaxLength = 0
		Me.Text13.Name = "Text13"
		Me.Text13.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text13.Size = New System.Drawing.Size(25, 14)
		Me.Text13.TabIndex = 35
		Me.Text13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'Text12
		'
		Me.Text12.AcceptsReturn = True
		Me.Text12.BackColor = System.Drawing.SystemColors.Window
		Me.Text12.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.Text12.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text12.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text12.Location = New System.Drawing.Point(256, 30)
		Me.Text12.MaxLength = 0
		Me.Text12.Name = "Text12"
		Me.Text12.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text12.Size = New System.Drawing.Size(25, 14)
		Me.Text12.TabIndex = 34
		Me.Text12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'Text11
		'
		Me.Text11.AcceptsReturn = True
		Me.Text11.BackColor = System.Drawing.SystemColors.Window
		Me.Text11.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.Text11.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text11.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.Text11.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text11.Location = New System.Drawing.Point(224, 40)
		Me.Text11.MaxLength = 0
		Me.Text11.Name = "Text11"
		Me.Text11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text11.Size = New System.Drawing.Size(25, 19)
		Me.Text11.TabIndex = 33
		Me.Text11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Option8
		'
		Me.Option8.BackColor = System.Drawing.SystemColors.Control
		Me.Option8.Cursor = System.Windows.Forms.Cursors.Default
		Me.Option8.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Option8.Location = New System.Drawing.Point(362, 50)
		Me.Option8.Name = "Option8"
		Me.Option8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Option8.Size = New System.Drawing.Size(49, 25)
		Me.Option8.TabIndex = 32
		Me.Option8.TabStop = True
		Me.Option8.Text = "组合"
		Me.Option8.UseVisualStyleBackColor = False
		'
		'Option3
		'
		Me.Option3.BackColor = System.Drawing.SystemColors.Control
		Me.Option3.Checked = True
		Me.Option3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Option3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Option3.Location = New System.Drawing.Point(362, 34)
		Me.Option3.Name = "Option3"
		Me.Option3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Option3.Size = New System.Drawing.Size(49, 17)
		Me.Option3.TabIndex = 31
		Me.Option3.TabStop = True
		Me.Option3.Text = "排列"
		Me.Option3.UseVisualStyleBackColor = False
		'
		'Textn
		'
		Me.Textn.AcceptsReturn = True
		Me.Textn.BackColor = System.Drawing.SystemColors.Window
		Me.Textn.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.Textn.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Textn.ForeColor = System.Drawing.Color.Blue
		Me.Textn.Location = New System.Drawing.Point(456, 56)
		Me.Textn.MaxLength = 3
		Me.Textn.Name = "Textn"
		Me.Textn.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Textn.Size = New System.Drawing.Size(25, 14)
		Me.Textn.TabIndex = 30
		'
		'Textr
		'
		Me.Textr.AcceptsReturn = True
		Me.Textr.BackColor = System.Drawing.SystemColors.Window
		Me.Textr.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.Textr.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Textr.ForeColor = System.Drawing.Color.Blue
		Me.Textr.Location = New System.Drawing.Point(456, 32)
		Me.Textr.MaxLength = 3
		Me.Textr.Name = "Textr"
		Me.Textr.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Textr.Size = New System.Drawing.Size(25, 14)
		Me.Textr.TabIndex = 29
		'
		'Text3
		'
		Me.Text3.AcceptsReturn = True
		Me.Text3.BackColor = System.Drawing.SystemColors.Window
		Me.Text3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Text3.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text3.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text3.Location = New System.Drawing.Point(8, 32)
		Me.Text3.MaxLength = 0
		Me.Text3.Name = "Text3"
		Me.Text3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text3.Size = New System.Drawing.Size(41, 21)
		Me.Text3.TabIndex = 23
		Me.Text3.Text = "0"
		Me.Text3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text4
		'
		Me.Text4.AcceptsReturn = True
		Me.Text4.BackColor = System.Drawing.SystemColors.Window
		Me.Text4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Text4.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text4.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text4.Location = New System.Drawing.Point(72, 32)
		Me.Text4.MaxLength = 2
		Me.Text4.Name = "Text4"
		Me.Text4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text4.Size = New System.Drawing.Size(17, 21)
		Me.Text4.TabIndex = 22
		Me.Text4.Text = "0"
		Me.Text4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text5
		'
		Me.Text5.AcceptsReturn = True
		Me.Text5.BackColor = System.Drawing.SystemColors.Window
		Me.Text5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Text5.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text5.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text5.Location = New System.Drawing.Point(112, 32)
		Me.Text5.MaxLength = 2
		Me.Text5.Name = "Text5"
		Me.Text5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text5.Size = New System.Drawing.Size(17, 21)
		Me.Text5.TabIndex = 21
		Me.Text5.Text = "0"
		Me.Text5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text6
		'
		Me.Text6.AcceptsReturn = True
		Me.Text6.BackColor = System.Drawing.SystemColors.Window
		Me.Text6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Text6.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text6.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text6.Location = New System.Drawing.Point(152, 32)
		Me.Text6.MaxLength = 4
		Me.Text6.Name = "Text6"
		Me.Text6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text6.Size = New System.Drawing.Size(33, 21)
		Me.Text6.TabIndex = 20
		Me.Text6.Text = "0"
		'
		'PcButton
		'
		Me.PcButton.BackgroundImage = CType(resources.GetObject("Com_pc.BackgroundImage"), System.Drawing.Image)
		Me.PcButton.Location = New System.Drawing.Point(488, 32)
		Me.PcButton.Name = "Com_pc"
		Me.PcButton.Size = New System.Drawing.Size(23, 39)
		Me.PcButton.TabIndex = 37
		Me.PcButton.TabStop = False
		'
		'FractionToDecimalButton
		'
		Me.FractionToDecimalButton.BackgroundImage = CType(resources.GetObject("Com_xiao.BackgroundImage"), System.Drawing.Image)
		Me.FractionToDecimalButton.Location = New System.Drawing.Point(296, 24)
		Me.FractionToDecimalButton.Name = "Com_xiao"
		Me.FractionToDecimalButton.Size = New System.Drawing.Size(41, 55)
		Me.FractionToDecimalButton.TabIndex = 38
		Me.FractionToDecimalButton.TabStop = False
		'
		'DmsToDegreesButton
		'
		Me.DmsToDegreesButton.BackgroundImage = CType(resources.GetObject("Com_dms.BackgroundImage"), System.Drawing.Image)
		Me.DmsToDegreesButton.Location = New System.Drawing.Point(104, 56)
		Me.DmsToDegreesButton.Name = "Com_dms"
		Me.DmsToDegreesButton.Size = New System.Drawing.Size(63, 25)
		Me.DmsToDegreesButton.TabIndex = 39
		Me.DmsToDegreesButton.TabStop = False
		'
		'DegreesToDmsButton
		'
		Me.DegreesToDmsButton.BackgroundImage = CType(resources.GetObject("Com_ddd.BackgroundImage"), System.Drawing.Image)
		Me.DegreesToDmsButton.Location = New System.Drawing.Point(24, 56)
		Me.DegreesToDmsButton.Name = "Com_ddd"
		Me.DegreesToDmsButton.Size = New System.Drawing.Size(63, 25)
		Me.DegreesToDmsButton.TabIndex = 40
		Me.DegreesToDmsButton.TabStop = False
		'
		'Line1
		'
		Me.Line1.BackColor = System.Drawing.SystemColors.WindowText
		Me.Line1.Location = New System.Drawing.Point(248, 48)
		Me.Line1.Name = "Line1"
		Me.Line1.Size = New System.Drawing.Size(40, 1)
		Me.Line1.TabIndex = 41
		'
		'PcLabel
		'
		Me.PcLabel.BackColor = System.Drawing.Color.Transparent
		Me.PcLabel.Cursor = System.Windows.Forms.Cursors.Default
		Me.PcLabel.Font = New System.Drawing.Font("Times New Roman", 42.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PcLabel.ForeColor = System.Drawing.Color.Red
		Me.PcLabel.Location = New System.Drawing.Point(408, 21)
		Me.PcLabel.Name = "L_pc"
		Me.PcLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.PcLabel.Size = New System.Drawing.Size(41, 57)
		Me.PcLabel.TabIndex = 28
		Me.PcLabel.Text = "P"
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.Color.Transparent
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(56, 32)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(9, 17)
		Me.Label1.TabIndex = 27
		Me.Label1.Text = "°"
		'
		'Label2
		'
		Me.Label2.BackColor = System.Drawing.Color.Transparent
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Location = New System.Drawing.Point(96, 32)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(9, 17)
		Me.Label2.TabIndex = 26
		Me.Label2.Text = "′"
		'
		'Label3
		'
		Me.Label3.BackColor = System.Drawing.Color.Transparent
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Location = New System.Drawing.Point(136, 32)
		Me.Label3.Name = "Label3"
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.Size = New System.Drawing.Size(9, 17)
		Me.Label3.TabIndex = 25
		Me.Label3.Text = "″"
		'
		'Label7
		'
		Me.Label7.BackColor = System.Drawing.Color.Transparent
		Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label7.Location = New System.Drawing.Point(16, 16)
		Me.Label7.Name = "Label7"
		Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label7.Size = New System.Drawing.Size(89, 17)
		Me.Label7.TabIndex = 24
		Me.Label7.Text = "度/分/秒显示："
		'
		'Frame3
		'
		Me.Frame3.BackColor = System.Drawing.SystemColors.Control
		Me.Frame3.Controls.Add(Me.Text1)
		Me.Frame3.Controls.Add(Me.Text7)
		Me.Frame3.Controls.Add(Me.Text8)
		Me.Frame3.Controls.Add(Me.Check2)
		Me.Frame3.Controls.Add(Me.L_sum)
		Me.Frame3.Controls.Add(Me.Label4)
		Me.Frame3.Controls.Add(Me.Label5)
		Me.Frame3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame3.Location = New System.Drawing.Point(4, 27)
		Me.Frame3.Name = "Frame3"
		Me.Frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame3.Size = New System.Drawing.Size(521, 89)
		Me.Frame3.TabIndex = 11
		'
		'Text1
		'
		Me.Text1.AcceptsReturn = True
		Me.Text1.BackColor = System.Drawing.SystemColors.Window
		Me.Text1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text1.Location = New System.Drawing.Point(72, 40)
		Me.Text1.MaxLength = 0
		Me.Text1.Name = "Text1"
		Me.Text1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text1.Size = New System.Drawing.Size(441, 21)
		Me.Text1.TabIndex = 15
		Me.Text1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text7
		'
		Me.Text7.AcceptsReturn = True
		Me.Text7.BackColor = System.Drawing.SystemColors.Window
		Me.Text7.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.Text7.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text7.ForeColor = System.Drawing.Color.Blue
		Me.Text7.Location = New System.Drawing.Point(40, 69)
		Me.Text7.MaxLength = 3
		Me.Text7.Name = "Text7"
		Me.Text7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text7.Size = New System.Drawing.Size(25, 14)
		Me.Text7.TabIndex = 14
		Me.Text7.Text = "0"
		Me.Text7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text8
		'
		Me.Text8.AcceptsReturn = True
		Me.Text8.BackColor = System.Drawing.SystemColors.Window
		Me.Text8.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.Text8.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text8.ForeColor = System.Drawing.Color.Blue
		Me.Text8.Location = New System.Drawing.Point(32, 16)
		Me.Text8.MaxLength = 3
		Me.Text8.Name = "Text8"
		Me.Text8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text8.Size = New System.Drawing.Size(25, 14)
		Me.Text8.TabIndex = 13
		Me.Text8.Text = "0"
		Me.Text8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Check2
		'
		Me.Check2.BackColor = System.Drawing.SystemColors.Control
		Me.Check2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Check2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Check2.Location = New System.Drawing.Point(8, 40)
		Me.Check2.Name = "Check2"
		Me.Check2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Check2.Size = New System.Drawing.Size(17, 17)
		Me.Check2.TabIndex = 12
		Me.Check2.UseVisualStyleBackColor = False
		'
		'L_sum
		'
		Me.L_sum.BackColor = System.Drawing.Color.Transparent
		Me.L_sum.Cursor = System.Windows.Forms.Cursors.Default
		Me.L_sum.Font = New System.Drawing.Font("宋体", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.L_sum.ForeColor = System.Drawing.Color.Red
		Me.L_sum.Location = New System.Drawing.Point(27, 32)
		Me.L_sum.Name = "L_sum"
		Me.L_sum.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.L_sum.Size = New System.Drawing.Size(41, 33)
		Me.L_sum.TabIndex = 18
		Me.L_sum.Text = "∑"
		'
		'Label4
		'
		Me.Label4.BackColor = System.Drawing.Color.Transparent
		Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label4.ForeColor = System.Drawing.Color.Blue
		Me.Label4.Location = New System.Drawing.Point(24, 70)
		Me.Label4.Name = "Label4"
		Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label4.Size = New System.Drawing.Size(25, 17)
		Me.Label4.TabIndex = 17
		Me.Label4.Text = "X="
		'
		'Label5
		'
		Me.Label5.BackColor = System.Drawing.Color.Transparent
		Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label5.ForeColor = System.Drawing.Color.Blue
		Me.Label5.Location = New System.Drawing.Point(464, 16)
		Me.Label5.Name = "Label5"
		Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label5.Size = New System.Drawing.Size(41, 17)
		Me.Label5.TabIndex = 16
		Me.Label5.Text = "算式："
		'
		'Check1
		'
		Me.Check1.BackColor = System.Drawing.SystemColors.Control
		Me.Check1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Check1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Check1.Location = New System.Drawing.Point(292, 155)
		Me.Check1.Name = "Check1"
		Me.Check1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Check1.Size = New System.Drawing.Size(57, 25)
		Me.Check1.TabIndex = 0
		Me.Check1.Text = "↑"
		Me.Check1.UseVisualStyleBackColor = False
		'
		'Frame2
		'
		Me.Frame2.BackColor = System.Drawing.SystemColors.Control
		Me.Frame2.Controls.Add(Me.Option7)
		Me.Frame2.Controls.Add(Me.Option6)
		Me.Frame2.Controls.Add(Me.Option5)
		Me.Frame2.Controls.Add(Me.Option4)
		Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame2.Location = New System.Drawing.Point(4, 147)
		Me.Frame2.Name = "Frame2"
		Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame2.Size = New System.Drawing.Size(281, 33)
		Me.Frame2.TabIndex = 4
		Me.Frame2.TabStop = False
		'
		'Option7
		'
		Me.Option7.BackColor = System.Drawing.SystemColors.Control
		Me.Option7.Cursor = System.Windows.Forms.Cursors.Default
		Me.Option7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Option7.Location = New System.Drawing.Point(208, 11)
		Me.Option7.Name = "Option7"
		Me.Option7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Option7.Size = New System.Drawing.Size(65, 17)
		Me.Option7.TabIndex = 9
		Me.Option7.TabStop = True
		Me.Option7.Text = "二进制"
		Me.Option7.UseVisualStyleBackColor = False
		'
		'Option6
		'
		Me.Option6.BackColor = System.Drawing.SystemColors.Control
		Me.Option6.Cursor = System.Windows.Forms.Cursors.Default
		Me.Option6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Option6.Location = New System.Drawing.Point(144, 11)
		Me.Option6.Name = "Option6"
		Me.Option6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Option6.Size = New System.Drawing.Size(67, 17)
		Me.Option6.TabIndex = 7
		Me.Option6.TabStop = True
		Me.Option6.Text = "八进制"
		Me.Option6.UseVisualStyleBackColor = False
		'
		'Option5
		'
		Me.Option5.BackColor = System.Drawing.SystemColors.Control
		Me.Option5.Checked = True
		Me.Option5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Option5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Option5.Location = New System.Drawing.Point(80, 11)
		Me.Option5.Name = "Option5"
		Me.Option5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Option5.Size = New System.Drawing.Size(65, 17)
		Me.Option5.TabIndex = 6
		Me.Option5.TabStop = True
		Me.Option5.Text = "十进制"
		Me.Option5.UseVisualStyleBackColor = False
		'
		'Option4
		'
		Me.Option4.BackColor = System.Drawing.SystemColors.Control
		Me.Option4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Option4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Option4.Location = New System.Drawing.Point(8, 11)
		Me.Option4.Name = "Option4"
		Me.Option4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Option4.Size = New System.Drawing.Size(73, 17)
		Me.Option4.TabIndex = 5
		Me.Option4.TabStop = True
		Me.Option4.Text = "十六进制"
		Me.Option4.UseVisualStyleBackColor = False
		'
		'Frame1
		'
		Me.Frame1.BackColor = System.Drawing.SystemColors.Control
		Me.Frame1.Controls.Add(Me.Option2)
		Me.Frame1.Controls.Add(Me.Option1)
		Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame1.Location = New System.Drawing.Point(4, 115)
		Me.Frame1.Name = "Frame1"
		Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame1.Size = New System.Drawing.Size(113, 32)
		Me.Frame1.TabIndex = 1
		Me.Frame1.TabStop = False
		'
		'Option2
		'
		Me.Option2.BackColor = System.Drawing.SystemColors.Control
		Me.Option2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Option2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Option2.Location = New System.Drawing.Point(56, 11)
		Me.Option2.Name = "Option2"
		Me.Option2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Option2.Size = New System.Drawing.Size(49, 17)
		Me.Option2.TabIndex = 3
		Me.Option2.TabStop = True
		Me.Option2.Text = "弧度"
		Me.Option2.UseVisualStyleBackColor = False
		'
		'Option1
		'
		Me.Option1.BackColor = System.Drawing.SystemColors.Control
		Me.Option1.Checked = True
		Me.Option1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Option1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Option1.Location = New System.Drawing.Point(8, 11)
		Me.Option1.Name = "Option1"
		Me.Option1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Option1.Size = New System.Drawing.Size(57, 17)
		Me.Option1.TabIndex = 2
		Me.Option1.TabStop = True
		Me.Option1.Text = "角度"
		Me.Option1.UseVisualStyleBackColor = False
		'
		'Text2
		'
		Me.Text2.AcceptsReturn = True
		Me.Text2.BackColor = System.Drawing.SystemColors.Window
		Me.Text2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text2.ImeMode = System.Windows.Forms.ImeMode.Off
		Me.Text2.Location = New System.Drawing.Point(308, 123)
		Me.Text2.MaxLength = 0
		Me.Text2.Name = "Text2"
		Me.Text2.ReadOnly = True
		Me.Text2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text2.Size = New System.Drawing.Size(217, 21)
		Me.Text2.TabIndex = 8
		Me.Text2.Text = "0"
		Me.Text2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Label8
		'
		Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label8.ForeColor = System.Drawing.Color.White
		Me.Label8.Location = New System.Drawing.Point(4, 483)
		Me.Label8.Name = "Label8"
		Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label8.Size = New System.Drawing.Size(520, 16)
		Me.Label8.TabIndex = 38
		'
		'Label6
		'
		Me.Label6.BackColor = System.Drawing.Color.Transparent
		Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label6.ForeColor = System.Drawing.Color.Red
		Me.Label6.Location = New System.Drawing.Point(260, 131)
		Me.Label6.Name = "Label6"
		Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label6.Size = New System.Drawing.Size(41, 17)
		Me.Label6.TabIndex = 10
		Me.Label6.Text = "结果："
		'
		'MenuStrip1
		'
		Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.file, Me.edit, Me.Tools, Me.HelpMenuItem})
		Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
		Me.MenuStrip1.Name = "MenuStrip1"
		Me.MenuStrip1.Size = New System.Drawing.Size(529, 24)
		Me.MenuStrip1.TabIndex = 92
		Me.MenuStrip1.Text = "MenuStrip1"
		'
		'file
		'
		Me.file.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FSave, Me.FExit})
		Me.file.Name = "file"
		Me.file.Size = New System.Drawing.Size(57, 20)
		Me.file.Text = "文件(&F)"
		'
		'FSave
		'
		Me.FSave.Image = Global.奇幻计算器.My.Resources.Resources.save
		Me.FSave.Name = "FSave"
		Me.FSave.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
		Me.FSave.Size = New System.Drawing.Size(152, 22)
		Me.FSave.Text = "保存(&S)"
		'
		'FExit
		'
		Me.FExit.Image = Global.奇幻计算器.My.Resources.Resources.退出
		Me.FExit.Name = "FExit"
		Me.FExit.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.F4), System.Windows.Forms.Keys)
		Me.FExit.Size = New System.Drawing.Size(152, 22)
		Me.FExit.Text = "退出(&X)"
		'
		'edit
		'
		Me.edit.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Copys, Me.Copyj, Me.Pastes, Me.Pastej, Me.Views, Me.Viewj, Me.Delxx})
		Me.edit.Name = "edit"
		Me.edit.Size = New System.Drawing.Size(57, 20)
		Me.edit.Text = "编辑(&E)"
		'
		'Copys
		'
		Me.Copys.Image = Global.奇幻计算器.My.Resources.Resources.copy
		Me.Copys.Name = "Copys"
		Me.Copys.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
		Me.Copys.Size = New System.Drawing.Size(218, 22)
		Me.Copys.Text = "复制算式(&C)"
		'
		'Copyj
		'
		Me.Copyj.Image = Global.奇幻计算器.My.Resources.Resources.copy
		Me.Copyj.Name = "Copyj"
		Me.Copyj.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.J), System.Windows.Forms.Keys)
		Me.Copyj.Size = New System.Drawing.Size(218, 22)
		Me.Copyj.Text = "复制结果(&J)"
		'
		'Pastes
		'
		Me.Pastes.Image = Global.奇幻计算器.My.Resources.Resources.paste
		Me.Pastes.Name = "Pastes"
		Me.Pastes.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
		Me.Pastes.Size = New System.Drawing.Size(218, 22)
		Me.Pastes.Text = "粘贴到算式(&P)"
		'
		'Pastej
		'
		Me.Pastej.Image = Global.奇幻计算器.My.Resources.Resources.paste
		Me.Pastej.Name = "Pastej"
		Me.Pastej.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.G), System.Windows.Forms.Keys)
		Me.Pastej.Size = New System.Drawing.Size(218, 22)
		Me.Pastej.Text = "粘贴到结果(&G)"
		'
		'Views
		'
		Me.Views.Name = "Views"
		Me.Views.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.K), System.Windows.Forms.Keys)
		Me.Views.Size = New System.Drawing.Size(218, 22)
		Me.Views.Text = "查看算式存储器(&S)"
		'
		'Viewj
		'
		Me.Viewj.Name = "Viewj"
		Me.Viewj.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.W), System.Windows.Forms.Keys)
		Me.Viewj.Size = New System.Drawing.Size(218, 22)
		Me.Viewj.Text = "查看结果存储器(&W)"
		'
		'Delxx
		'
		Me.Delxx.Name = "Delxx"
		Me.Delxx.Size = New System.Drawing.Size(218, 22)
		Me.Delxx.Text = "清除信息栏(&D)"
		'
		'Tools
		'
		Me.Tools.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UnitConversionMenu, Me.DaysBetweenMenu, Me.Tshui, Me.CalendarMenu, Me.TLixi, Me.Ttongji})
		Me.Tools.Name = "Tools"
		Me.Tools.Size = New System.Drawing.Size(57, 20)
		Me.Tools.Text = "工具(&T)"
		'
		'UnitConversionMenu
		'
		Me.UnitConversionMenu.Name = "TDwzh"
		Me.UnitConversionMenu.Size = New System.Drawing.Size(172, 22)
		Me.UnitConversionMenu.Text = "单位转换(&Z)"
		'
		'DaysBetweenMenu
		'
		Me.DaysBetweenMenu.Name = "TJsts"
		Me.DaysBetweenMenu.Size = New System.Drawing.Size(172, 22)
		Me.DaysBetweenMenu.Text = "计算间隔天数(&D)"
		'
		'Tshui
		'
		Me.Tshui.Name = "Tshui"
		Me.Tshui.Size = New System.Drawing.Size(172, 22)
		Me.Tshui.Text = "计算个人所得税(&S)"
		'
		'CalendarMenu
		'
		Me.CalendarMenu.Name = "Tli"
		Me.CalendarMenu.Size = New System.Drawing.Size(172, 22)
		Me.CalendarMenu.Text = "阴阳历转换(&R)"
		'
		'TLixi
		'
		Me.TLixi.Name = "TLixi"
		Me.TLixi.Size = New System.Drawing.Size(172, 22)
		Me.TLixi.Text = "存款利息计算(&L)"
		'
		'HelpMenuItem
		'
		Me.HelpMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HHelp, Me.HIndex, Me.HAbout})
		Me.HelpMenuItem.Name = "help"
		Me.HelpMenuItem.Size = New System.Drawing.Size(58, 20)
		Me.HelpMenuItem.Text = "帮助(&H)"
		'
		'HHelp
		'
		Me.HHelp.Image = Global.奇幻计算器.My.Resources.Resources.Help
		Me.HHelp.Name = "HHelp"
		Me.HHelp.ShortcutKeys = System.Windows.Forms.Keys.F1
		Me.HHelp.Size = New System.Drawing.Size(160, 22)
		Me.HHelp.Text = "帮助(&H)"
		'
		'HIndex
		'
		Me.HIndex.Name = "HIndex"
		Me.HIndex.Size = New System.Drawing.Size(160, 22)
		Me.HIndex.Text = "访问作者主页(&F)"
		'
		'HAbout
		'
		Me.HAbout.Image = Global.奇幻计算器.My.Resources.Resources.Burn
		Me.HAbout.Name = "HAbout"
		Me.HAbout.Size = New System.Drawing.Size(160, 22)
		Me.HAbout.Text = "关于(&A)"
		'
		'SaveFileD
		'
		Me.SaveFileD.DefaultExt = "txt"
		Me.SaveFileD.Filter = "文本文件(*.txt)|*.txt|所有文件(*.*)|*.*"
		'
		'Com_sum
		'
		Me.Com_sum.BackgroundImage = CType(resources.GetObject("Com_sum.BackgroundImage"), System.Drawing.Image)
		Me.Com_sum.Location = New System.Drawing.Point(484, 251)
		Me.Com_sum.Name = "Com_sum"
		Me.Com_sum.Size = New System.Drawing.Size(41, 25)
		Me.Com_sum.TabIndex = 41
		Me.Com_sum.TabStop = False
		'
		'Comdeng
		'
		Me.Comdeng.BackgroundImage = CType(resources.GetObject("Comdeng.BackgroundImage"), System.Drawing.Image)
		Me.Comdeng.Location = New System.Drawing.Point(436, 283)
		Me.Comdeng.Name = "Comdeng"
		Me.Comdeng.Size = New System.Drawing.Size(87, 25)
		Me.Comdeng.TabIndex = 42
		Me.Comdeng.TabStop = False
		'
		'PiButton
		'
		Me.PiButton.BackgroundImage = CType(resources.GetObject("Com_pi.BackgroundImage"), System.Drawing.Image)
		Me.PiButton.Location = New System.Drawing.Point(4, 315)
		Me.PiButton.Name = "Com_pi"
		Me.PiButton.Size = New System.Drawing.Size(41, 25)
		Me.PiButton.TabIndex = 43
		Me.PiButton.TabStop = False
		'
		'EButton
		'
		Me.EButton.BackgroundImage = CType(resources.GetObject("Com_ee.BackgroundImage"), System.Drawing.Image)
		Me.EButton.Location = New System.Drawing.Point(52, 315)
		Me.EButton.Name = "Com_ee"
		Me.EButton.Size = New System.Drawing.Size(41, 25)
		Me.EButton.TabIndex = 44
		Me.EButton.TabStop = False
		'
		'Com_atan
		'
		Me.Com_atan.BackgroundImage = CType(resources.GetObject("Com_atan.BackgroundImage"), System.Drawing.Image)
		Me.Com_atan.Location = New System.Drawing.Point(4, 283)
		Me.Com_atan.Name = "Com_atan"
		Me.Com_atan.Size = New System.Drawing.Size(41, 25)
		Me.Com_atan.TabIndex = 45
		Me.Com_atan.TabStop = False
		'
		'Com_acos
		'
		Me.Com_acos.BackgroundImage = CType(resources.GetObject("Com_acos.BackgroundImage"), System.Drawing.Image)
		Me.Com_acos.Location = New System.Drawing.Point(4, 251)
		Me.Com_acos.Name = "Com_acos"
		Me.Com_acos.Size = New System.Drawing.Size(41, 25)
		Me.Com_acos.TabIndex = 46
		Me.Com_acos.TabStop = False
		'
		'Com_asin
		'
		Me.Com_asin.BackgroundImage = CType(resources.GetObject("Com_asin.BackgroundImage"), System.Drawing.Image)
		Me.Com_asin.Location = New System.Drawing.Point(4, 219)
		Me.Com_asin.Name = "Com_asin"
		Me.Com_asin.Size = New System.Drawing.Size(41, 25)
		Me.Com_asin.TabIndex = 47
		Me.Com_asin.TabStop = False
		'
		'Com_abs
		'
		Me.Com_abs.BackgroundImage = CType(resources.GetObject("Com_abs.BackgroundImage"), System.Drawing.Image)
		Me.Com_abs.Location = New System.Drawing.Point(4, 187)
		Me.Com_abs.Name = "Com_abs"
		Me.Com_abs.Size = New System.Drawing.Size(41, 25)
		Me.Com_abs.TabIndex = 48
		Me.Com_abs.TabStop = False
		'
		'Com_tan
		'
		Me.Com_tan.BackgroundImage = CType(resources.GetObject("Com_tan.BackgroundImage"), System.Drawing.Image)
		Me.Com_tan.Location = New System.Drawing.Point(52, 283)
		Me.Com_tan.Name = "Com_tan"
		Me.Com_tan.Size = New System.Drawing.Size(41, 25)
		Me.Com_tan.TabIndex = 49
		Me.Com_tan.TabStop = False
		'
		'Com_cos
		'
		Me.Com_cos.BackgroundImage = CType(resources.GetObject("Com_cos.BackgroundImage"), System.Drawing.Image)
		Me.Com_cos.Location = New System.Drawing.Point(52, 251)
		Me.Com_cos.Name = "Com_cos"
		Me.Com_cos.Size = New System.Drawing.Size(41, 25)
		Me.Com_cos.TabIndex = 50
		Me.Com_cos.TabStop = False
		'
		'Com_sin
		'
		Me.Com_sin.BackgroundImage = CType(resources.GetObject("Com_sin.BackgroundImage"), System.Drawing.Image)
		Me.Com_sin.Location = New System.Drawing.Point(52, 219)
		Me.Com_sin.Name = "Com_sin"
		Me.Com_sin.Size = New System.Drawing.Size(41, 25)
		Me.Com_sin.TabIndex = 51
		Me.Com_sin.TabStop = False
		'
		'RandomButton
		'
		Me.RandomButton.BackgroundImage = CType(resources.GetObject("Com_ran.BackgroundImage"), System.Drawing.Image)
		Me.RandomButton.Location = New System.Drawing.Point(52, 187)
		Me.RandomButton.Name = "Com_ran"
		Me.RandomButton.Size = New System.Drawing.Size(41, 25)
		Me.RandomButton.TabIndex = 52
		Me.RandomButton.TabStop = False
		'
		'Com_jiecheng
		'
		Me.Com_jiecheng.BackgroundImage = CType(resources.GetObject("Com_jiecheng.BackgroundImage"), System.Drawing.Image)
		Me.Com_jiecheng.Location = New System.Drawing.Point(100, 315)
		Me.Com_jiecheng.Name = "Com_jiecheng"
		Me.Com_jiecheng.Size = New System.Drawing.Size(41, 25)
		Me.Com_jiecheng.TabIndex = 53
		Me.Com_jiecheng.TabStop = False
		'
		'Log10Button
		'
		Me.Log10Button.BackgroundImage = CType(resources.GetObject("Com_lg.BackgroundImage"), System.Drawing.Image)
		Me.Log10Button.Location = New System.Drawing.Point(100, 283)
		Me.Log10Button.Name = "Com_lg"
		Me.Log10Button.Size = New System.Drawing.Size(41, 25)
		Me.Log10Button.TabIndex = 54
		Me.Log10Button.TabStop = False
		'
		'TenPowerButton
		'
		Me.TenPowerButton.BackgroundImage = CType(resources.GetObject("Com_10x.BackgroundImage"), System.Drawing.Image)
		Me.TenPowerButton.Location = New System.Drawing.Point(100, 251)
		Me.TenPowerButton.Name = "Com_10x"
		Me.TenPowerButton.Size = New System.Drawing.Size(41, 25)
		Me.TenPowerButton.TabIndex = 55
		Me.TenPowerButton.TabStop = False
		'
		'LnButton
		'
		Me.LnButton.BackgroundImage = CType(resources.GetObject("Com_ln.BackgroundImage"), System.Drawing.Image)
		Me.LnButton.Location = New System.Drawing.Point(100, 219)
		Me.LnButton.Name = "Com_ln"
		Me.LnButton.Size = New System.Drawing.Size(41, 25)
		Me.LnButton.TabIndex = 56
		Me.LnButton.TabStop = False
		'
		'ExponentialButton
		'
		Me.ExponentialButton.BackgroundImage = CType(resources.GetObject("Com_ex.BackgroundImage"), System.Drawing.Image)
		Me.ExponentialButton.Location = New System.Drawing.Point(100, 187)
		Me.ExponentialButton.Name = "Com_ex"
		Me.ExponentialButton.Size = New System.Drawing.Size(41, 25)
		Me.ExponentialButton.TabIndex = 57
		Me.ExponentialButton.TabStop = False
		'
		'ReciprocalButton
		'
		Me.ReciprocalButton.BackgroundImage = CType(resources.GetObject("Com_daoshu.BackgroundImage"), System.Drawing.Image)
		Me.ReciprocalButton.Location = New System.Drawing.Point(148, 315)
		Me.ReciprocalButton.Name = "Com_daoshu"
		Me.ReciprocalButton.Size = New System.Drawing.Size(41, 25)
		Me.ReciprocalButton.TabIndex = 58
		Me.ReciprocalButton.TabStop = False
		'
		'SqrtButton
		'
		Me.SqrtButton.BackgroundImage = CType(resources.GetObject("Com_sqrt.BackgroundImage"), System.Drawing.Image)
		Me.SqrtButton.Location = New System.Drawing.Point(148, 283)
		Me.SqrtButton.Name = "Com_sqrt"
		Me.SqrtButton.Size = New System.Drawing.Size(41, 25)
		Me.SqrtButton.TabIndex = 59
		Me.SqrtButton.TabStop = False
		'
		'Com_pingfang
		'
		Me.Com_pingfang.BackgroundImage = CType(resources.GetObject("Com_pingfang.BackgroundImage"), System.Drawing.Image)
		Me.Com_pingfang.Location = New System.Drawing.Point(148, 251)
		Me.Com_pingfang.Name = "Com_pingfang"
		Me.Com_pingfang.Size = New System.Drawing.Size(41, 25)
		Me.Com_pingfang.TabIndex = 60
		Me.Com_pingfang.TabStop = False
		'
		'Com_kailifang
		'
		Me.Com_kailifang.BackgroundImage = CType(resources.GetObject("Com_kailifang.BackgroundImage"), System.Drawing.Image)
		Me.Com_kailifang.Location = New System.Drawing.Point(148, 219)
		Me.Com_kailifang.Name = "Com_kailifang"
		Me.Com_kailifang.Size = New System.Drawing.Size(41, 25)
		Me.Com_kailifang.TabIndex = 61
		Me.Com_kailifang.TabStop = False
		'
		'Com_lifang
		'
		Me.Com_lifang.BackgroundImage = CType(resources.GetObject("Com_lifang.BackgroundImage"), System.Drawing.Image)
		Me.Com_lifang.Location = New System.Drawing.Point(148, 187)
		Me.Com_lifang.Name = "Com_lifang"
		Me.Com_lifang.Size = New System.Drawing.Size(41, 25)
		Me.Com_lifang.TabIndex = 62
		Me.Com_lifang.TabStop = False
		'
		'MemoryFButton
		'
		Me.MemoryFButton.BackgroundImage = CType(resources.GetObject("Com_f.BackgroundImage"), System.Drawing.Image)
		Me.MemoryFButton.Location = New System.Drawing.Point(484, 315)
		Me.MemoryFButton.Name = "Com_f"
		Me.MemoryFButton.Size = New System.Drawing.Size(41, 25)
		Me.MemoryFButton.TabIndex = 63
		Me.MemoryFButton.TabStop = False
		'
		'MemoryEButton
		'
		Me.MemoryEButton.BackgroundImage = CType(resources.GetObject("Com_e.BackgroundImage"), System.Drawing.Image)
		Me.MemoryEButton.Location = New System.Drawing.Point(436, 315)
		Me.MemoryEButton.Name = "Com_e"
		Me.MemoryEButton.Size = New System.Drawing.Size(41, 25)
		Me.MemoryEButton.TabIndex = 64
		Me.MemoryEButton.TabStop = False
		'
		'MemoryDButton
		'
		Me.MemoryDButton.BackgroundImage = CType(resources.GetObject("Com_d.BackgroundImage"), System.Drawing.Image)
		Me.MemoryDButton.Location = New System.Drawing.Point(388, 315)
		Me.MemoryDButton.Name = "Com_d"
		Me.MemoryDButton.Size = New System.Drawing.Size(41, 25)
		Me.MemoryDButton.TabIndex = 65
		Me.MemoryDButton.TabStop = False
		'
		'MemoryCButton
		'
		Me.MemoryCButton.BackgroundImage = CType(resources.GetObject("Com_c.BackgroundImage"), System.Drawing.Image)
		Me.MemoryCButton.Location = New System.Drawing.Point(340, 315)
		Me.MemoryCButton.Name = "Com_c"
		Me.MemoryCButton.Size = New System.Drawing.Size(41, 25)
		Me.MemoryCButton.TabIndex = 66
		Me.MemoryCButton.TabStop = False
		'
		'MemoryBButton
		'
		Me.MemoryBButton.BackgroundImage = CType(resources.GetObject("Com_b.BackgroundImage"), System.Drawing.Image)
		Me.MemoryBButton.Location = New System.Drawing.Point(292, 315)
		Me.MemoryBButton.Name = "Com_b"
		Me.MemoryBButton.Size = New System.Drawing.Size(41, 25)
		Me.MemoryBButton.TabIndex = 67
		Me.MemoryBButton.TabStop = False
		'
		'MemoryAButton
		'
		Me.MemoryAButton.BackgroundImage = CType(resources.GetObject("Com_a.BackgroundImage"), System.Drawing.Image)
		Me.MemoryAButton.Location = New System.Drawing.Point(244, 315)
		Me.MemoryAButton.Name = "Com_a"
		Me.MemoryAButton.Size = New System.Drawing.Size(41, 25)
		Me.MemoryAButton.TabIndex = 68
		Me.MemoryAButton.TabStop = False
		'
		'AnswerButton
		'
		Me.AnswerButton.BackgroundImage = CType(resources.GetObject("Com_ans.BackgroundImage"), System.Drawing.Image)
		Me.AnswerButton.Location = New System.Drawing.Point(388, 283)
		Me.AnswerButton.Name = "Com_ans"
		Me.AnswerButton.Size = New System.Drawing.Size(41, 25)
		Me.AnswerButton.TabIndex = 69
		Me.AnswerButton.TabStop = False
		'
		'Com_zhengfu
		'
		Me.Com_zhengfu.BackgroundImage = CType(resources.GetObject("Com_zhengfu.BackgroundImage"), System.Drawing.Image)
		Me.Com_zhengfu.Location = New System.Drawing.Point(340, 283)
		Me.Com_zhengfu.Name = "Com_zhengfu"
		Me.Com_zhengfu.Size = New System.Drawing.Size(41, 25)
		Me.Com_zhengfu.TabIndex = 70
		Me.Com_zhengfu.TabStop = False
		'
		'Com_dian
		'
		Me.Com_dian.BackgroundImage = CType(resources.GetObject("Com_dian.BackgroundImage"), System.Drawing.Image)
		Me.Com_dian.Location = New System.Drawing.Point(292, 283)
		Me.Com_dian.Name = "Com_dian"
		Me.Com_dian.Size = New System.Drawing.Size(41, 25)
		Me.Com_dian.TabIndex = 71
		Me.Com_dian.TabStop = False
		'
		'Digit0Button
		'
		Me.Digit0Button.BackgroundImage = CType(resources.GetObject("Com_0.BackgroundImage"), System.Drawing.Image)
		Me.Digit0Button.Location = New System.Drawing.Point(244, 283)
		Me.Digit0Button.Name = "Com_0"
		Me.Digit0Button.Size = New System.Drawing.Size(41, 25)
		Me.Digit0Button.TabIndex = 72
		Me.Digit0Button.TabStop = False
		'
		'Com_jian
		'
		Me.Com_jian.BackgroundImage = CType(resources.GetObject("Com_jian.BackgroundImage"), System.Drawing.Image)
		Me.Com_jian.Location = New System.Drawing.Point(436, 251)
		Me.Com_jian.Name = "Com_jian"
		Me.Com_jian.Size = New System.Drawing.Size(41, 25)
		Me.Com_jian.TabIndex = 73
		Me.Com_jian.TabStop = False
		'
		'AddButton
		'
		Me.AddButton.BackgroundImage = CType(resources.GetObject("Com_jia.BackgroundImage"), System.Drawing.Image)
		Me.AddButton.Location = New System.Drawing.Point(388, 251)
		Me.AddButton.Name = "Com_jia"
		Me.AddButton.Size = New System.Drawing.Size(41, 25)
		Me.AddButton.TabIndex = 74
		Me.AddButton.TabStop = False
		'
		'Digit3Button
		'
		Me.Digit3Button.BackgroundImage = CType(resources.GetObject("Com_3.BackgroundImage"), System.Drawing.Image)
		Me.Digit3Button.Location = New System.Drawing.Point(340, 251)
		Me.Digit3Button.Name = "Com_3"
		Me.Digit3Button.Size = New System.Drawing.Size(41, 25)
		Me.Digit3Button.TabIndex = 75
		Me.Digit3Button.TabStop = False
		'
		'Digit2Button
		'
		Me.Digit2Button.BackgroundImage = CType(resources.GetObject("Com_2.BackgroundImage"), System.Drawing.Image)
		Me.Digit2Button.Location = New System.Drawing.Point(292, 251)
		Me.Digit2Button.Name = "Com_2"
		Me.Digit2Button.Size = New System.Drawing.Size(41, 25)
		Me.Digit2Button.TabIndex = 76
		Me.Digit2Button.TabStop = False
		'
		'Digit1Button
		'
		Me.Digit1Button.BackgroundImage = CType(resources.GetObject("Com_1.BackgroundImage"), System.Drawing.Image)
		Me.Digit1Button.Location = New System.Drawing.Point(244, 251)
		Me.Digit1Button.Name = "Com_1"
		Me.Digit1Button.Size = New System.Drawing.Size(41, 25)
		Me.Digit1Button.TabIndex = 77
		Me.Digit1Button.TabStop = False
		'
		'DivideButton
		'
		Me.DivideButton.BackgroundImage = CType(resources.GetObject("Com_chu.BackgroundImage"), System.Drawing.Image)
		Me.DivideButton.Location = New System.Drawing.Point(436, 219)
		Me.DivideButton.Name = "Com_chu"
		Me.DivideButton.Size = New System.Drawing.Size(41, 25)
		Me.DivideButton.TabIndex = 78
		Me.DivideButton.TabStop = False
		'
		'Com_cheng
		'
		Me.Com_cheng.BackgroundImage = CType(resources.GetObject("Com_cheng.BackgroundImage"), System.Drawing.Image)
		Me.Com_cheng.Location = New System.Drawing.Point(388, 219)
		Me.Com_cheng.Name = "Com_cheng"
		Me.Com_cheng.Size = New System.Drawing.Size(41, 25)
		Me.Com_cheng.TabIndex = 79
		Me.Com_cheng.TabStop = False
		'
		'Digit6Button
		'
		Me.Digit6Button.BackgroundImage = CType(resources.GetObject("Com_6.BackgroundImage"), System.Drawing.Image)
		Me.Digit6Button.Location = New System.Drawing.Point(340, 219)
		Me.Digit6Button.Name = "Com_6"
		Me.Digit6Button.Size = New System.Drawing.Size(41, 25)
		Me.Digit6Button.TabIndex = 80
		Me.Digit6Button.TabStop = False
		'
		'Digit5Button
		'
		Me.Digit5Button.BackgroundImage = CType(resources.GetObject("Com_5.BackgroundImage"), System.Drawing.Image)
		Me.Digit5Button.Location = New System.Drawing.Point(292, 219)
		Me.Digit5Button.Name = "Com_5"
		Me.Digit5Button.Size = New System.Drawing.Size(41, 25)
		Me.Digit5Button.TabIndex = 81
		Me.Digit5Button.TabStop = False
		'
		'Digit4Button
		'
		Me.Digit4Button.BackgroundImage = CType(resources.GetObject("Com_4.BackgroundImage"), System.Drawing.Image)
		Me.Digit4Button.Location = New System.Drawing.Point(244, 219)
		Me.Digit4Button.Name = "Com_4"
		Me.Digit4Button.Size = New System.Drawing.Size(41, 25)
		Me.Digit4Button.TabIndex = 82
		Me.Digit4Button.TabStop = False
		'
		'Digit7Button
		'
		Me.Digit7Button.BackgroundImage = CType(resources.GetObject("Com_7.BackgroundImage"), System.Drawing.Image)
		Me.Digit7Button.Location = New System.Drawing.Point(244, 187)
		Me.Digit7Button.Name = "Com_7"
		Me.Digit7Button.Size = New System.Drawing.Size(41, 25)
		Me.Digit7Button.TabIndex = 83
		Me.Digit7Button.TabStop = False
		'
		'Digit8Button
		'
		Me.Digit8Button.BackgroundImage = CType(resources.GetObject("Com_8.BackgroundImage"), System.Drawing.Image)
		Me.Digit8Button.Location = New System.Drawing.Point(292, 187)
		Me.Digit8Button.Name = "Com_8"
		Me.Digit8Button.Size = New System.Drawing.Size(41, 25)
		Me.Digit8Button.TabIndex = 84
		Me.Digit8Button.TabStop = False
		'
		'Digit9Button
		'
		Me.Digit9Button.BackgroundImage = CType(resources.GetObject("Com_9.BackgroundImage"), System.Drawing.Image)
		Me.Digit9Button.Location = New System.Drawing.Point(340, 187)
		Me.Digit9Button.Name = "Com_9"
		Me.Digit9Button.Size = New System.Drawing.Size(41, 25)
		Me.Digit9Button.TabIndex = 85
		Me.Digit9Button.TabStop = False
		'
		'Com_chengfang
		'
		Me.Com_chengfang.BackgroundImage = CType(resources.GetObject("Com_chengfang.BackgroundImage"), System.Drawing.Image)
		Me.Com_chengfang.Location = New System.Drawing.Point(388, 187)
		Me.Com_chengfang.Name = "Com_chengfang"
		Me.Com_chengfang.Size = New System.Drawing.Size(41, 25)
		Me.Com_chengfang.TabIndex = 86
		Me.Com_chengfang.TabStop = False
		'
		'Com_left
		'
		Me.Com_left.BackgroundImage = CType(resources.GetObject("Com_left.BackgroundImage"), System.Drawing.Image)
		Me.Com_left.Location = New System.Drawing.Point(436, 187)
		Me.Com_left.Name = "Com_left"
		Me.Com_left.Size = New System.Drawing.Size(41, 25)
		Me.Com_left.TabIndex = 87
		Me.Com_left.TabStop = False
		'
		'Com_right
		'
		Me.Com_right.BackgroundImage = CType(resources.GetObject("Com_right.BackgroundImage"), System.Drawing.Image)
		Me.Com_right.Location = New System.Drawing.Point(484, 187)
		Me.Com_right.Name = "Com_right"
		Me.Com_right.Size = New System.Drawing.Size(41, 25)
		Me.Com_right.TabIndex = 88
		Me.Com_right.TabStop = False
		'
		'Com_back
		'
		Me.Com_back.BackgroundImage = CType(resources.GetObject("Com_back.BackgroundImage"), System.Drawing.Image)
		Me.Com_back.Location = New System.Drawing.Point(388, 155)
		Me.Com_back.Name = "Com_back"
		Me.Com_back.Size = New System.Drawing.Size(41, 25)
		Me.Com_back.TabIndex = 89
		Me.Com_back.TabStop = False
		'
		'Com_undo
		'
		Me.Com_undo.BackgroundImage = CType(resources.GetObject("Com_undo.BackgroundImage"), System.Drawing.Image)
		Me.Com_undo.Location = New System.Drawing.Point(436, 155)
		Me.Com_undo.Name = "Com_undo"
		Me.Com_undo.Size = New System.Drawing.Size(41, 25)
		Me.Com_undo.TabIndex = 90
		Me.Com_undo.TabStop = False
		'
		'Img_Ce
		'
		Me.Img_Ce.BackgroundImage = CType(resources.GetObject("Img_Ce.BackgroundImage"), System.Drawing.Image)
		Me.Img_Ce.Location = New System.Drawing.Point(484, 155)
		Me.Img_Ce.Name = "Img_Ce"
		Me.Img_Ce.Size = New System.Drawing.Size(41, 25)
		Me.Img_Ce.TabIndex = 91
		Me.Img_Ce.TabStop = False
		'
		'ScientificExponentButton
		'
		Me.ScientificExponentButton.BackgroundImage = CType(resources.GetObject("com_ej.BackgroundImage"), System.Drawing.Image)
		Me.ScientificExponentButton.Location = New System.Drawing.Point(340, 155)
		Me.ScientificExponentButton.Name = "com_ej"
		Me.ScientificExponentButton.Size = New System.Drawing.Size(41, 25)
		Me.ScientificExponentButton.TabIndex = 93
		Me.ScientificExponentButton.TabStop = False
		'
		'ModuloButton
		'
		Me.ModuloButton.BackgroundImage = CType(resources.GetObject("Com_mo.BackgroundImage"), System.Drawing.Image)
		Me.ModuloButton.Location = New System.Drawing.Point(484, 219)
		Me.ModuloButton.Name = "Com_mo"
		Me.ModuloButton.Size = New System.Drawing.Size(41, 25)
		Me.ModuloButton.TabIndex = 94
		Me.ModuloButton.TabStop = False
		'
		'Ttongji
		'
		Me.Ttongji.Name = "Ttongji"
		Me.Ttongji.Size = New System.Drawing.Size(172, 22)
		Me.Ttongji.Text = "统计计算(&T)"
		'
		'CalculatorForm
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(529, 497)
		Me.Controls.Add(Me.ModuloButton)
		Me.Controls.Add(Me.ScientificExponentButton)
		Me.Controls.Add(Me.Text9)
		Me.Controls.Add(Me.Option10)
		Me.Controls.Add(Me.Option9)
		Me.Controls.Add(Me.Frame4)
		Me.Controls.Add(Me.Frame3)
		Me.Controls.Add(Me.Check1)
		Me.Controls.Add(Me.Frame2)
		Me.Controls.Add(Me.Frame1)
		Me.Controls.Add(Me.Text2)
		Me.Controls.Add(Me.Label8)
		Me.Controls.Add(Me.Com_sum)
		Me.Controls.Add(Me.Comdeng)
		Me.Controls.Add(Me.PiButton)
		Me.Controls.Add(Me.EButton)
		Me.Controls.Add(Me.Com_atan)
		Me.Controls.Add(Me.Com_acos)
		Me.Controls.Add(Me.Com_asin)
		Me.Controls.Add(Me.Com_abs)
		Me.Controls.Add(Me.Com_tan)
		Me.Controls.Add(Me.Com_cos)
		Me.Controls.Add(Me.Com_sin)
		Me.Controls.Add(Me.RandomButton)
		Me.Controls.Add(Me.Com_jiecheng)
		Me.Controls.Add(Me.Log10Button)
		Me.Controls.Add(Me.TenPowerButton)
		Me.Controls.Add(Me.LnButton)
		Me.Controls.Add(Me.ExponentialButton)
		Me.Controls.Add(Me.ReciprocalButton)
		Me.Controls.Add(Me.SqrtButton)
		Me.Controls.Add(Me.Com_pingfang)
		Me.Controls.Add(Me.Com_kailifang)
		Me.Controls.Add(Me.Com_lifang)
		Me.Controls.Add(Me.MemoryFButton)
		Me.Controls.Add(Me.MemoryEButton)
		Me.Controls.Add(Me.MemoryDButton)
		Me.Controls.Add(Me.MemoryCButton)
		Me.Controls.Add(Me.MemoryBButton)
		Me.Controls.Add(Me.MemoryAButton)
		Me.Controls.Add(Me.AnswerButton)
		Me.Controls.Add(Me.Com_zhengfu)
		Me.Controls.Add(Me.Com_dian)
		Me.Controls.Add(Me.Digit0Button)
		Me.Controls.Add(Me.Com_jian)
		Me.Controls.Add(Me.AddButton)
		Me.Controls.Add(Me.Digit3Button)
		Me.Controls.Add(Me.Digit2Button)
		Me.Controls.Add(Me.Digit1Button)
		Me.Controls.Add(Me.DivideButton)
		Me.Controls.Add(Me.Com_cheng)
		Me.Controls.Add(Me.Digit6Button)
		Me.Controls.Add(Me.Digit5Button)
		Me.Controls.Add(Me.Digit4Button)
		Me.Controls.Add(Me.Digit7Button)
		Me.Controls.Add(Me.Digit8Button)
		Me.Controls.Add(Me.Digit9Button)
		Me.Controls.Add(Me.Com_chengfang)
		Me.Controls.Add(Me.Com_left)
		Me.Controls.Add(Me.Com_right)
		Me.Controls.Add(Me.Com_back)
		Me.Controls.Add(Me.Com_undo)
		Me.Controls.Add(Me.Img_Ce)
		Me.Controls.Add(Me.Label6)
		Me.Controls.Add(Me.MenuStrip1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.ForeColor = System.Drawing.Color.Black
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.ImeMode = System.Windows.Forms.ImeMode.Off
		Me.KeyPreview = True
		Me.Location = New System.Drawing.Point(10, 30)
		Me.MainMenuStrip = Me.MenuStrip1
		Me.MaximizeBox = False
		Me.Name = "jsq"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "奇幻计算器"
		Me.Frame4.ResumeLayout(False)
		Me.Frame4.PerformLayout()
		CType(Me.PcButton, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.FractionToDecimalButton, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.DmsToDegreesButton, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.DegreesToDmsButton, System.ComponentModel.ISupportInitialize).EndInit()
		Me.Frame3.ResumeLayout(False)
		Me.Frame3.PerformLayout()
		Me.Frame2.ResumeLayout(False)
		Me.Frame1.ResumeLayout(False)
		Me.MenuStrip1.ResumeLayout(False)
		Me.MenuStrip1.PerformLayout()
		CType(Me.Com_sum, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Comdeng, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.PiButton, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.EButton, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Com_atan, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Com_acos, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Com_asin, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Com_abs, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Com_tan, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Com_cos, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Com_sin, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.RandomButton, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Com_jiecheng, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Log10Button, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.TenPowerButton, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LnButton, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.ExponentialButton, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.ReciprocalButton, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.SqrtButton, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Com_pingfang, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Com_kailifang, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Com_lifang, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.MemoryFButton, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.MemoryEButton, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.MemoryDButton, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.MemoryCButton, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.MemoryBButton, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.MemoryAButton, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.AnswerButton, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Com_zhengfu, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Com_dian, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Digit0Button, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Com_jian, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.AddButton, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Digit3Button, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Digit2Button, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Digit1Button, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.DivideButton, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Com_cheng, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Digit6Button, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Digit5Button, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Digit4Button, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Digit7Button, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Digit8Button, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Digit9Button, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Com_chengfang, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Com_left, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Com_right, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Com_back, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Com_undo, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Img_Ce, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.ScientificExponentButton, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.ModuloButton, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
#End Region 
End Class
