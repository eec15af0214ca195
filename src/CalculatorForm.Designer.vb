Partial Class CalculatorForm
    Inherits System.Windows.Forms.Form

    Public WithEvents RandomButton As System.Windows.Forms.PictureBox
    Public WithEvents Com_jiecheng As System.Windows.Forms.PictureBox
    Public WithEvents Log10Button As System.Windows.Forms.PictureBox
    Public WithEvents TenPowerButton As System.Windows.Forms.PictureBox
    Public WithEvents LnButton As System.Windows.Forms.PictureBox
    Public WithEvents ExponentialButton As System.Windows.Forms.PictureBox
    Public WithEvents ReciprocalButton As System.Windows.Forms.PictureBox
    Public WithEvents SqrtButton As System.Windows.Forms.PictureBox
    Public WithEvents Com_pingfang As System.Windows.Forms.PictureBox
    Public WithEvents Com_kailifang As System.Windows.Forms.PictureBox
    Public WithEvents Com_lifang As System.Windows.Forms.PictureBox
    Public WithEvents MemoryFButton As System.Windows.Forms.PictureBox
    Public WithEvents MemoryEButton As System.Windows.Forms.PictureBox
    Public WithEvents MemoryDButton As System.Windows.Forms.PictureBox
    Public WithEvents MemoryCButton As System.Windows.Forms.PictureBox
    Public WithEvents MemoryBButton As System.Windows.Forms.PictureBox
    Public WithEvents MemoryAButton As System.Windows.Forms.PictureBox
    Public WithEvents AnswerButton As System.Windows.Forms.PictureBox
    Public WithEvents Com_zhengfu As System.Windows.Forms.PictureBox
    Public WithEvents Com_dian As System.Windows.Forms.PictureBox
    Public WithEvents Digit0Button As System.Windows.Forms.PictureBox
    Public WithEvents Com_jian As System.Windows.Forms.PictureBox
    Public WithEvents AddButton As System.Windows.Forms.PictureBox
    Public WithEvents Digit3Button As System.Windows.Forms.PictureBox
End Class
