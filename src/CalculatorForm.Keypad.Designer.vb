Partial Friend Class CalculatorForm
    Inherits System.Windows.Forms.Form

    Public WithEvents Digit2Button As System.Windows.Forms.PictureBox
    Public WithEvents Digit1Button As System.Windows.Forms.PictureBox
    Public WithEvents DivideButton As System.Windows.Forms.PictureBox
    Public WithEvents Com_cheng As System.Windows.Forms.PictureBox
    Public WithEvents Digit6Button As System.Windows.Forms.PictureBox
    Public WithEvents Digit5Button As System.Windows.Forms.PictureBox
    Public WithEvents Digit4Button As System.Windows.Forms.PictureBox
    Public WithEvents Digit7Button As System.Windows.Forms.PictureBox
    Public WithEvents Digit8Button As System.Windows.Forms.PictureBox
    Public WithEvents Digit9Button As System.Windows.Forms.PictureBox
    Public WithEvents Com_chengfang As System.Windows.Forms.PictureBox
    Public WithEvents Com_left As System.Windows.Forms.PictureBox
    Public WithEvents Com_right As System.Windows.Forms.PictureBox
    Public WithEvents Com_back As System.Windows.Forms.PictureBox
    Public WithEvents Com_undo As System.Windows.Forms.PictureBox
    Public WithEvents Img_Ce As System.Windows.Forms.PictureBox
    Public WithEvents Label6 As System.Windows.Forms.Label
End Class
