''' <summary>
''' Checks the keys that edit or recall entries rather than compute. Com_back, Com_undo and Img_Ce
''' edit Text2 and Text1, and a ticked Check1 turns memory keys into stores and digit keys into
''' recalls of earlier expressions. Check1 is expected to clear itself after one such use.
''' </summary>
Public Class EntryTests
    Inherits FormTest

    <Fact>
    Public Sub BackspaceClearEntryAndClearAll()
        ' Backspace removes one digit of 23, and on a single digit leaves 0. Com_undo then drops
        ' the 5 but keeps 1+, so 4 completes 1+4 = 5.
        Press(Form.Digit1Button, Form.AddButton, Form.Digit2Button, Form.Digit3Button, Form.Com_back)
        Assert.Equal("2", Form.Text2.Text)
        Press(Form.Com_back)
        Assert.Equal("0", Form.Text2.Text)
        Press(Form.Digit5Button, Form.Com_undo)
        Assert.Equal("0", Form.Text2.Text)
        Assert.Equal("1+", Form.Text1.Text)
        Press(Form.Digit4Button, Form.Comdeng)
        Assert.Equal("5", Form.Text2.Text)
        Press(Form.Digit9Button, Form.Com_cheng, Form.Com_left, Form.Img_Ce)
        Assert.Equal("", Form.Text1.Text)
        Press(Form.Digit2Button, Form.Comdeng)
        Assert.Equal("2", Form.Text2.Text)
    End Sub

    <Fact>
    Public Sub BackspaceTakesAWholeExponentMark()
        ' One backspace removes the whole E+ mark, so the next digit joins the mantissa as 25.
        Press(Form.Digit2Button, Form.ScientificExponentButton)
        Assert.Equal("2E+", Form.Text2.Text)
        Press(Form.Com_back, Form.Digit5Button)
        Assert.Equal("25", Form.Text2.Text)
    End Sub

    <Fact>
    Public Sub TickedMemoryKeysStoreAndPlainOnesRecall()
        Press(Form.Digit4Button, Form.Digit2Button)
        Form.Check1.Checked = True
        Press(Form.MemoryAButton)
        Assert.False(Form.Check1.Checked)
        Assert.StartsWith("存储器值：A = 42", Form.Text9.Text)
        Press(Form.Img_Ce, Form.Digit7Button)
        ' Shift with a letter also stores, so F holds 7 and the sum is 7+42+7 = 56. AnswerButton
        ' then recalls that last result: 56*2 = 112.
        Type(Keys.Shift Or Keys.F)
        Press(Form.AddButton, Form.MemoryAButton, Form.AddButton, Form.MemoryFButton, Form.Comdeng)
        Assert.Equal("7+42+7", Form.Text1.Text)
        Assert.Equal("56", Form.Text2.Text)
        Press(Form.AnswerButton, Form.Com_cheng, Form.Digit2Button, Form.Comdeng)
        Assert.Equal("112", Form.Text2.Text)
    End Sub

    <Fact>
    Public Sub TickedDigitsPutBackEarlierExpressions()
        Press(Form.Digit1Button, Form.AddButton, Form.Digit1Button, Form.Comdeng)
        Press(Form.Digit2Button, Form.Com_cheng, Form.Digit2Button, Form.Comdeng)
        Form.Check1.Checked = True
        ' Ticked digits count back from the latest expression: 1 recalls 2*2 and 2 recalls 1+1.
        Press(Form.Digit1Button)
        Assert.Equal("2*2", Form.Text1.Text)
        Form.Check1.Checked = True
        Press(Form.Digit2Button)
        Assert.Equal("1+1", Form.Text1.Text)
        Assert.False(Form.Check1.Checked)
    End Sub
End Class
