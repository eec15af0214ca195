''' <summary>
''' Checks the scientific keys. Prefix keys such as Com_sin write a name and an open bracket into
''' Text1 and take the number that follows, with the bracket closed by equals. Postfix keys such as
''' SqrtButton apply to the number before them. A ticked Check1 selects hyperbolic forms, Option2
''' switches angles to radians, and invalid arguments raise messages.
''' </summary>
Public Class FunctionTests
    Inherits FormTest

    ''' <summary>
    ''' Presses the keys and then equals and returns Text2, so each call is a whole calculation.
    ''' </summary>
    Private Function Result(ParamArray keys As PictureBox()) As String
        Press(keys)
        Press(Form.Comdeng)
        Return Form.Text2.Text
    End Function

    <Fact>
    Public Sub FunctionKeysApplyTheirFunctions()
        Assert.Equal("0.5", Result(Form.Com_sin, Form.Digit3Button, Form.Digit0Button))
        Assert.Equal("sin(30)", Form.Text1.Text)
        Assert.Equal("30", Result(Form.Com_asin, Form.Digit0Button, Form.Com_dian, Form.Digit5Button))
        Assert.Equal("2", Result(Form.Log10Button, Form.Digit1Button, Form.Digit0Button, Form.Digit0Button))
        Assert.Equal("1", Result(Form.LnButton, Form.EButton))
        ' Com_zhengfu after 7 makes it -7, whose absolute value is 7.
        Assert.Equal("7", Result(Form.Com_abs, Form.Digit7Button, Form.Com_zhengfu))
        Assert.Equal("1000", Result(Form.TenPowerButton, Form.Digit3Button))
        Assert.Equal(Math.Exp(2), CDbl(Result(Form.ExponentialButton, Form.Digit2Button)), 12)
        Assert.Equal("3", Result(Form.Digit9Button, Form.SqrtButton))
        Assert.Equal("3", Result(Form.Digit2Button, Form.Digit7Button, Form.Com_kailifang))
        Assert.Equal("9", Result(Form.Digit3Button, Form.Com_pingfang))
        Assert.Equal("27", Result(Form.Digit3Button, Form.Com_lifang))
        Assert.Equal("0.25", Result(Form.Digit4Button, Form.ReciprocalButton))
        Assert.Equal("120", Result(Form.Digit5Button, Form.Com_jiecheng))
        Assert.Equal(CStr(Math.PI), Result(Form.PiButton))
        Assert.InRange(CDbl(Result(Form.RandomButton)), 0, 1)
        ' 1.5 with exponent 2 is 150, yet the result keeps the scientific form 1.5E+2.
        Assert.Equal("1.5E+2", Result(Form.Digit1Button, Form.Com_dian, Form.Digit5Button, Form.ScientificExponentButton, Form.Digit2Button))
    End Sub

    <Fact>
    Public Sub TickedKeysGiveHyperbolicForms()
        Form.Check1.Checked = True
        ' When ticked, Com_sin writes hsin( and computes sinh(1), and Com_atan writes ahtn(.
        Assert.Equal(CStr(Math.Sinh(1)), Result(Form.Com_sin, Form.Digit1Button))
        Assert.Equal("hsin(1)", Form.Text1.Text)
        Assert.False(Form.Check1.Checked)
        Form.Check1.Checked = True
        Press(Form.Com_atan)
        Assert.Equal("ahtn(", Form.Text1.Text)
    End Sub

    <Fact>
    Public Sub DegreesFoldIntoOneTurnAndRadiansDoNot()
        ' 390 is 30 past one turn and -330 is 30 past minus one turn, so both give 0.5; tan(135)
        ' is -1.
        Assert.Equal("0.5", Result(Form.Com_sin, Form.Digit3Button, Form.Digit9Button, Form.Digit0Button))
        Assert.Equal("0.5", Result(Form.Com_sin, Form.Digit3Button, Form.Digit3Button, Form.Digit0Button, Form.Com_zhengfu))
        Assert.Equal("-1", Result(Form.Com_tan, Form.Digit1Button, Form.Digit3Button, Form.Digit5Button))
        ' 1E+20 degrees is 280 degrees past whole turns, and 100 degrees past half turns.
        Dim huge = {Form.Digit1Button, Form.ScientificExponentButton, Form.Digit2Button, Form.Digit0Button}
        Assert.Equal(Result(Form.Com_sin, Form.Digit2Button, Form.Digit8Button, Form.Digit0Button), Result({Form.Com_sin}.Concat(huge).ToArray()))
        Assert.Equal(Result(Form.Com_cos, Form.Digit2Button, Form.Digit8Button, Form.Digit0Button), Result({Form.Com_cos}.Concat(huge).ToArray()))
        Assert.Equal(Result(Form.Com_tan, Form.Digit1Button, Form.Digit0Button, Form.Digit0Button), Result({Form.Com_tan}.Concat(huge).ToArray()))
        Form.Option2.Checked = True
        ' In radians, sin(pi/2) is 1 and atan(1) is pi/4.
        Assert.Equal("1", Result(Form.Com_sin, Form.PiButton, Form.DivideButton, Form.Digit2Button))
        Assert.Equal(Math.Atan(1), CDbl(Result(Form.Com_atan, Form.Digit1Button)), 12)
    End Sub

    <Fact>
    Public Sub ArgumentsOutOfRangeAreReported()
        ' asin(2) and acos(-2) lie outside -1 to 1, and tan(90) has no value, so each equals press
        ' yields the range message.
        Press(Form.Com_asin, Form.Digit2Button)
        Assert.Equal("错误，参数超出范围！", MessageOf(Sub() Press(Form.Comdeng)))
        Press(Form.Com_acos, Form.Digit2Button, Form.Com_zhengfu)
        Assert.Equal("错误，参数超出范围！", MessageOf(Sub() Press(Form.Comdeng)))
        Press(Form.Com_tan, Form.Digit9Button, Form.Digit0Button)
        Assert.Equal("错误，参数超出范围！", MessageOf(Sub() Press(Form.Comdeng)))
    End Sub

    <Fact>
    Public Sub FactorialTakesWholeNumbersUpTo170()
        ' 170! is the largest factorial a Double holds. Both 171 and the non-whole 2.5 give the
        ' overflow message, and after it Text2 reads 0.
        Assert.Equal(CStr(Enumerable.Range(1, 170).Aggregate(1.0, Function(p, n) p * n)),
                     Result(Form.Digit1Button, Form.Digit7Button, Form.Digit0Button, Form.Com_jiecheng))
        Press(Form.Digit1Button, Form.Digit7Button, Form.Digit1Button)
        Assert.Equal("错误！数值溢出！", MessageOf(Sub() Press(Form.Com_jiecheng)))
        Assert.Equal("0", Form.Text2.Text)
        Press(Form.Digit2Button, Form.Com_dian, Form.Digit5Button)
        Assert.Equal("错误！数值溢出！", MessageOf(Sub() Press(Form.Com_jiecheng)))
    End Sub
End Class
