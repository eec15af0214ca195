''' <summary>
''' Sets inputs on the permutation, degree-minute-second and mixed-fraction panels, presses each
''' panel's key and checks the result in Text2 and the line added to Text9. Each test ends by
''' breaking one input and reading the message box shown instead.
''' </summary>
Public Class OtherPanelTests
    Inherits FormTest

    <Fact>
    Public Sub PermutationsAndCombinations()
        ' Option10 swaps the panel, showing Frame4 with the n and r boxes and hiding Frame3.
        Form.Option10.Checked = True
        Assert.True(Form.Frame4.Visible)
        Assert.False(Form.Frame3.Visible)
        Form.Textn.Text = "5"
        Form.Textr.Text = "2"
        Press(Form.PcButton)
        Assert.Equal("20", Form.Text2.Text)
        Assert.StartsWith("排列：5选2   共20种", Form.Text9.Text)
        ' Option8 switches to combinations, so 5 choose 2 gives 20 / 2! = 10.
        Form.Option8.Checked = True
        Assert.Equal("C", Form.PcLabel.Text)
        Press(Form.PcButton)
        Assert.Equal("10", Form.Text2.Text)
        Form.Textr.Text = "0"
        Assert.Equal("排列组合错误！", MessageOf(Sub() Press(Form.PcButton)))
    End Sub

    <Fact>
    Public Sub DegreesToDegreeMinuteSecondAndBack()
        Press(Form.Digit3Button, Form.Digit0Button, Form.Com_dian, Form.Digit5Button, Form.Digit1Button)
        ' 30.51° splits as 30°, then 0.51×60 = 30.6′ gives 30′, then 0.6×60 = 36″, with seconds
        ' shown to four places.
        Press(Form.DegreesToDmsButton)
        Assert.Equal({"30", "30", "36", "0000"}, {Form.Text3.Text, Form.Text4.Text, Form.Text5.Text, Form.Text6.Text})
        Assert.StartsWith("30.51° = 30°30′36.0000″", Form.Text9.Text)
        Form.Text3.Text = "-10"
        Form.Text4.Text = "15"
        Form.Text5.Text = "0"
        ' The sign of the degrees covers the whole value: -(10 + 15/60) = -10.25.
        Press(Form.DmsToDegreesButton)
        Assert.Equal("-10.25", Form.Text2.Text)
        Form.Text4.Text = "75"
        Assert.Equal("错误！请不要输入非数字！", MessageOf(Sub() Press(Form.DmsToDegreesButton)))
    End Sub

    <Fact>
    Public Sub MixedFractionToDecimal()
        Form.Text11.Text = "2"
        Form.Text12.Text = "3"
        Form.Text13.Text = "4"
        ' Text11 is the whole part, Text12 the numerator and Text13 the denominator: 2 + 3/4 =
        ' 2.75.
        Press(Form.FractionToDecimalButton)
        Assert.Equal("2.75", Form.Text2.Text)
        Assert.StartsWith("分数：2又4分之3 = 2.75", Form.Text9.Text)
        Form.Text11.Text = ""
        Press(Form.FractionToDecimalButton)
        Assert.Equal("0.75", Form.Text2.Text)
        Form.Text13.Text = "x"
        Assert.Equal("分数转换错误！", MessageOf(Sub() Press(Form.FractionToDecimalButton)))
    End Sub
End Class
