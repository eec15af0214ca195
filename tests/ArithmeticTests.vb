Imports System.Reflection

Public Class ArithmeticTests
    Inherits FormTest

    <Fact>
    Public Sub StartOpensTheMainWindowWhoseKeysComputeAndLog()
        Dim application = Global.奇幻计算器.My.MyProject.Application
        Dim flags = BindingFlags.NonPublic Or BindingFlags.Instance
        ' OnCreateMainForm and MainForm are non-public instance members of the application object,
        ' so the test reaches them by reflection. The next assertion requires the created main
        ' window to be the same instance as Form.
        application.GetType().GetMethod("OnCreateMainForm", flags).Invoke(application, Nothing)
        Assert.Same(Form, application.GetType().GetProperty("MainForm", flags).GetValue(application))
        Assert.Equal("奇幻计算器", Form.Text)
        ' The expected 14 rather than 20 shows the product is folded before the sum. Text9 must
        ' begin with the expression, an equals sign and the result.
        Press(Form.Digit2Button, Form.AddButton, Form.Digit3Button, Form.Com_cheng, Form.Digit4Button, Form.Comdeng)
        Assert.Equal("14", Form.Text2.Text)
        Assert.StartsWith("2+3*4 = 14", Form.Text9.Text)
    End Sub

    <Fact>
    Public Sub PowersFoldLeftToRightAndBeforeProducts()
        ' The expected 64 is (2^3)^2. Folding right to left would give 2^9 = 512.
        Press(Form.Digit2Button, Form.Com_chengfang, Form.Digit3Button, Form.Com_chengfang, Form.Digit2Button, Form.Comdeng)
        Assert.Equal("64", Form.Text2.Text)
        ' Com_cheng, Com_chengfang and Com_jian write *, ^ and -. The power comes first (9), then
        ' the product (18), then the difference, giving 17.
        Press(Form.Digit2Button, Form.Com_cheng, Form.Digit3Button, Form.Com_chengfang, Form.Digit2Button, Form.Com_jian, Form.Digit1Button, Form.Comdeng)
        Assert.Equal("2*3^2-1", Form.Text1.Text)
        Assert.Equal("17", Form.Text2.Text)
    End Sub

    <Fact>
    Public Sub QuotientsFoldLeftToRightAndIntegerDivisionRounds()
        ' 8/2*2 gives 8, that is (8/2)*2. Right to left would give 8/4 = 2.
        Press(Form.Digit8Button, Form.DivideButton, Form.Digit2Button, Form.Com_cheng, Form.Digit2Button, Form.Comdeng)
        Assert.Equal("8", Form.Text2.Text)
        ' ModuloButton writes a backslash. 7\2 keeps only the whole part of 3.5, giving 3.
        Press(Form.Digit7Button, Form.ModuloButton, Form.Digit2Button, Form.Comdeng)
        Assert.Equal("7\2", Form.Text1.Text)
        Assert.Equal("3", Form.Text2.Text)
    End Sub

    <Fact>
    Public Sub NestedBracketsAreEvaluatedFirst()
        ' The inner bracket gives 3 and the outer one 3+3 = 6, so the product is 12.
        Press(Form.Digit2Button, Form.Com_cheng, Form.Com_left, Form.Digit3Button, Form.AddButton, Form.Com_left,
              Form.Digit4Button, Form.Com_jian, Form.Digit1Button, Form.Com_right, Form.Com_right, Form.Comdeng)
        Assert.Equal("2*(3+(4-1))", Form.Text1.Text)
        Assert.Equal("12", Form.Text2.Text)
    End Sub

    <Fact>
    Public Sub PointAndSignMakeNegativeFractions()
        ' Com_zhengfu after 1.5 puts the number into Text1 as the bracketed (-1.5). Adding 1 gives
        ' -0.5.
        Press(Form.Digit1Button, Form.Com_dian, Form.Digit5Button, Form.Com_zhengfu, Form.AddButton, Form.Digit1Button, Form.Comdeng)
        Assert.Equal("(-1.5)+1", Form.Text1.Text)
        Assert.Equal("-0.5", Form.Text2.Text)
        ' A leading point gets a 0 before it, and a second point in the same number is not taken,
        ' so the entry reads 0.5.
        Press(Form.Com_dian, Form.Com_dian, Form.Digit5Button)
        Assert.Equal("0.5", Form.Text2.Text)
    End Sub

    <Fact>
    Public Sub IntegerDivisionByZeroIsReported()
        Press(Form.Digit1Button, Form.ModuloButton, Form.Digit0Button)
        ' Integer division by zero gives no result on equals; the error message is expected
        ' instead.
        Assert.Equal("运算错误！", MessageOf(Sub() Press(Form.Comdeng)))
    End Sub
End Class
