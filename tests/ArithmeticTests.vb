Public Class ArithmeticTests
    Inherits FormTest

    <Fact>
    Public Sub KeysComputeWithPrecedenceAndLogTheLine()
        Press(Form.Digit2Button, Form.AddButton, Form.DigitThreeButton, Form.Com_cheng, Form.Digit4Button, Form.Comdeng)
        Assert.Equal("14", Form.Text2.Text)
        Assert.StartsWith("2+3*4 = 14", Form.Text9.Text)
    End Sub
End Class
