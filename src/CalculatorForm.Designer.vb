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
    Public WithEvents FractionButton As System.Windows.Forms.PictureBox
    Public WithEvents EulerNumberButton As System.Windows.Forms.PictureBox
    Public WithEvents DivideButton2 As System.Windows.Forms.PictureBox
    Public WithEvents ClearButton As System.Windows.Forms.PictureBox
    Public WithEvents BackspaceButton As System.Windows.Forms.PictureBox
    Public WithEvents EqualsButton As System.Windows.Forms.PictureBox
    Public WithEvents AnswerButton As System.Windows.Forms.PictureBox
    Public WithEvents Com_zhengfu As System.Windows.Forms.PictureBox
    Public WithEvents Com_dian As System.Windows.Forms.PictureBox
    Public WithEvents DigitZeroButton As System.Windows.Forms.PictureBox
    Public WithEvents Com_jian As System.Windows.Forms.PictureBox
    Public WithEvents AddButton As System.Windows.Forms.PictureBox
    Public WithEvents DigitThreeButton As System.Windows.Forms.PictureBox
End Class
