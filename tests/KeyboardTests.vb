''' <summary>
''' Checks keyboard input. Number keys, NumPad keys and shifted keys type the same expression as the
''' on-screen keys, and letters and function keys reach the scientific keys and options. Hovering a
''' key shows its hint in Label8, and moving over the form clears it.
''' </summary>
Public Class KeyboardTests
    Inherits FormTest

    <Fact>
    Public Sub ShortcutsTypeTheExpression()
        ' Shift+8 types *, Shift+9 and Shift+0 type the brackets, Oemplus types + and Shift+6
        ' types ^. The result is 2*(3+1)^2 = 2*16 = 32.
        Type(Keys.D2, Keys.Shift Or Keys.D8, Keys.Shift Or Keys.D9, Keys.NumPad3, Keys.Oemplus, Keys.D1, Keys.Shift Or Keys.D0,
             Keys.Shift Or Keys.D6, Keys.D2, Keys.Enter)
        Assert.Equal("2*(3+1)^2", Form.Text1.Text)
        Assert.Equal("32", Form.Text2.Text)
        Assert.StartsWith("2*(3+1)^2 = 32", Form.Text9.Text)
    End Sub

    <Fact>
    Public Sub EachKeyAnswersTheShortcutItsHintNames()
        Type(Keys.D3, Keys.Shift Or Keys.D2, Keys.Enter)
        Assert.Equal("9", Form.Text2.Text)
        Type(Keys.D2, Keys.Shift Or Keys.D3, Keys.Enter)
        Assert.Equal("8", Form.Text2.Text)
        ' Shift+2 squares 3 to 9 and Shift+3 cubes 2 to 8. Then 5! = 120, /4 gives 30, \7 gives 4,
        ' and less 1 gives 3.
        Type(Keys.D5, Keys.Shift Or Keys.D1, Keys.Divide, Keys.D4, Keys.Oem5, Keys.D7, Keys.Subtract, Keys.D1, Keys.Enter)
        Assert.Equal("5! /4\7-1", Form.Text1.Text)
        Assert.Equal("3", Form.Text2.Text)
        Type(Keys.D4, Keys.R)
        Assert.Equal("0.25", Form.Text2.Text)
        Type(Keys.Escape, Keys.I, Keys.D3, Keys.D0, Keys.Oem6, Keys.Enter)
        Assert.Equal("sin(30)", Form.Text1.Text)
        Type(Keys.Escape, Keys.Q)
        Assert.Equal("0^(1/2)", Form.Text1.Text)
        Type(Keys.F4)
        Assert.True(Form.Option2.Checked)
        Type(Keys.F2)
        Assert.True(Form.Check2.Checked)
        Type(Keys.F11)
        Assert.True(Form.Frame4.Visible)
    End Sub

    <Fact>
    Public Sub LettersReachTheKeysAndOpenNoMenuWithoutAlt()
        For Each letter In {"e"c, "f"c, "t"c}
            Type(Keys.Escape, CType(Asc(Char.ToUpper(letter)), Keys))
            ' &H102 is the character message. Pre-processing it on Check1 must open none of the
            ' three menus.
            Dim typed = Message.Create(Form.Check1.Handle, &H102, New IntPtr(AscW(letter)), IntPtr.Zero)
            Form.Check1.PreProcessMessage(typed)
            Assert.False(Form.Tools.DropDown.Visible OrElse Form.edit.DropDown.Visible OrElse Form.file.DropDown.Visible)
        Next
        ' Escape clears before each letter, so only the last one remains, as tan(.
        Assert.Equal("tan(", Form.Text1.Text)
    End Sub

    <Fact>
    Public Sub HoveringAKeyShowsItsNameAndShortcut()
        Raise(Form.Com_sin, "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, 1, 1, 0))
        Assert.Equal(" 正弦函数，快捷键为I，若计算双曲正弦请先选中↑", Form.Label8.Text)
        Raise(Form, "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, 1, 1, 0))
        Assert.Equal("", Form.Label8.Text)
    End Sub
End Class
