''' <summary>
''' Checks base conversion driven by the radio buttons. Checking a button converts the number in
''' Text2 from the previously checked base and logs both forms at the start of Text9, so every step
''' depends on the base left checked before it. The tests bear out Option4 as hexadecimal, Option5
''' as decimal, Option6 as octal and Option7 as binary.
''' </summary>
Public Class BaseTests
    Inherits FormTest

    <Fact>
    Public Sub RadioButtonsConvertTheResultAndLogIt()
        Press(Form.Digit2Button, Form.Digit5Button, Form.Digit5Button)
        Form.Option4.Checked = True
        Assert.Equal("FF", Form.Text2.Text)
        Assert.StartsWith("255(十进制) = FF(十六进制)", Form.Text9.Text)
        Form.Option5.Checked = True
        ' 1073741824 is 2^30, and its binary form is refused with an error message. The next log
        ' still starts from decimal, so the failed switch leaves the number in decimal.
        Press(Form.Img_Ce, Form.Digit1Button, Form.Digit0Button, Form.Digit7Button, Form.Digit3Button, Form.Digit7Button,
              Form.Digit4Button, Form.Digit1Button, Form.Digit8Button, Form.Digit2Button, Form.Digit4Button)
        Assert.Equal("二进制转换错误！", MessageOf(Sub() Form.Option7.Checked = True))
        Form.Option4.Checked = True
        Assert.StartsWith("1073741824(十进制) = 40000000(十六进制)", Form.Text9.Text)
    End Sub

    <Fact>
    Public Sub EachBaseConvertsToEachOther()
        Press(Form.Digit1Button, Form.Digit0Button)
        Form.Option7.Checked = True
        Assert.Equal("1010", Form.Text2.Text)
        Form.Option4.Checked = True
        Assert.StartsWith("1010(二进制) = A(十六进制)", Form.Text9.Text)
        Form.Option6.Checked = True
        Assert.StartsWith("A(十六进制) = 12(八进制)", Form.Text9.Text)
        Form.Option7.Checked = True
        Assert.StartsWith("12(八进制) = 1010(二进制)", Form.Text9.Text)
        Form.Option6.Checked = True
        Assert.StartsWith("1010(二进制) = 12(八进制)", Form.Text9.Text)
        Form.Option5.Checked = True
        Assert.StartsWith("12(八进制) = 10(十进制)", Form.Text9.Text)
        Form.Option4.Checked = True
        Form.Option5.Checked = True
        Assert.StartsWith("A(十六进制) = 10(十进制)", Form.Text9.Text)
        Form.Option7.Checked = True
        Form.Option5.Checked = True
        Assert.StartsWith("1010(二进制) = 10(十进制)", Form.Text9.Text)
    End Sub

    <Fact>
    Public Sub DigitsOutsideTheBaseAreRefused()
        Form.Option7.Checked = True
        ' In binary, 2 and 9 are dropped, leaving 10. Octal turns that into 2, where 7 is taken
        ' and 8 is not, giving 27 (23 decimal, 17 hex); in hex, A and 9 are then appended.
        Press(Form.Digit1Button, Form.Digit2Button, Form.Digit9Button, Form.Digit0Button)
        Assert.Equal("10", Form.Text2.Text)
        Form.Option6.Checked = True
        Press(Form.Digit7Button, Form.Digit8Button)
        Assert.Equal("27", Form.Text2.Text)
        Form.Option4.Checked = True
        Press(Form.MemoryAButton, Form.Digit9Button)
        Assert.Equal("17A9", Form.Text2.Text)
    End Sub
End Class
