''' <summary>
''' Fills Text1 with an expression in x and Text7/Text8 with the run of x, then presses Σ and checks
''' the total in Text2, the line in Text9 or the message for bad input.
''' </summary>
Public Class SumTests
    Inherits FormTest

    Private Sub Over(expression As String, first As Integer, last As Integer)
        Form.Text1.Text = expression
        Form.Text7.Text = first
        Form.Text8.Text = last
    End Sub

    <Fact>
    Public Sub SigmaKeySumsOverXAndTickMakesAProduct()
        Over("x^2", 1, 3)
        Press(Form.Com_sum)
        Assert.Equal("14", Form.Text2.Text)
        Assert.StartsWith("(x=1→3)Σ(x^2) = 14", Form.Text9.Text)
        Form.Check2.Checked = True
        Assert.Equal("П", Form.L_sum.Text)
        Over("x+1", 1, 3)
        ' Shift+Enter in Text1 runs the same sum, and with Check2 ticked it multiplies: 2×3×4 =
        ' 24.
        Raise(Form.Text1, "OnKeyDown", New KeyEventArgs(Keys.Shift Or Keys.Enter))
        Assert.Equal("24", Form.Text2.Text)
        Assert.StartsWith("(x=1→3)Π(x+1) = 24", Form.Text9.Text)
    End Sub

    <Fact>
    Public Sub FunctionNamesAndXAreReadAndRunsGoDownToo()
        Over("abs(x)*lg(100)+sqrt", 0, 0)
        Assert.Equal("无效字符sqrt", MessageOf(Sub() Press(Form.Com_sum)))
        ' x runs downward too, over 1, 0, -1, -2, so abs totals 4, times lg(100) = 2 is 8, and
        ' hcos(0) adds 1 per term.
        Over("abs(x)*lg(100)+hcos(0)", 1, -2)
        Press(Form.Com_sum)
        Assert.Equal(CStr((1 + 0 + 1 + 2) * 2 + 4), Form.Text2.Text)
        Assert.StartsWith("(x=1→-2)Σ(abs(x)*lg(100)+hcos(0)) = 12", Form.Text9.Text)
        ' sin takes degrees, and a run of a single value drops the range prefix.
        Over("sin(x)", 30, 30)
        Press(Form.Com_sum)
        Assert.StartsWith("(sin(x)) = 0.5", Form.Text9.Text)
    End Sub

    <Fact>
    Public Sub AWrongCharacterStopsTheRun()
        Over("2#x", 1, 2)
        Assert.Equal("无效字符#", MessageOf(Sub() Press(Form.Com_sum)))
        Assert.Equal("2#x", Form.Text1.Text)
        Assert.Equal("", Form.Text9.Text)
        Over("x*2", 0, 1)
        ' A start of 5e4 opens no message box while 9e9 does, and Text1 stays as typed either way.
        Form.Text7.Text = "5e4"
        Assert.False(WhileModal(Sub() Press(Form.Com_sum), Sub(box) box.Close()))
        Assert.Equal("x*2", Form.Text1.Text)
        Form.Text7.Text = "9e9"
        Assert.Equal("求和错误！", MessageOf(Sub() Press(Form.Com_sum)))
        Assert.Equal("x*2", Form.Text1.Text)
    End Sub
End Class
