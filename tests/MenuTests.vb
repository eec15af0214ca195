Imports System.IO

Public Class MenuTests
    Inherits FormTest

    <Fact>
    Public Sub EditMenuCopiesPastesShowsAndClears()
        ' A fresh form has nothing to copy yet, so the expression copy item starts disabled.
        Assert.False(Form.Copys.Enabled)
        Press(Form.Digit1Button, Form.Digit2Button, Form.AddButton, Form.Digit3Button, Form.Comdeng)
        Form.Copys.PerformClick()
        Form.Text1.Text = ""
        Form.Pastes.PerformClick()
        Assert.Equal("12+3", Form.Text1.Text)
        ' Result copy and paste go through Text2: 12+3 gives 15, which comes back after Text2 is
        ' overwritten with 0.
        Form.Copyj.PerformClick()
        Form.Text2.Text = "0"
        Form.Pastej.PerformClick()
        Assert.Equal("15", Form.Text2.Text)
        ' Pasting copied text into the result keeps only its leading number, so 7 apples becomes
        ' 7.
        Form.Text1.Text = "7 apples"
        Form.Copys.PerformClick()
        Form.Pastej.PerformClick()
        Assert.Equal("7", Form.Text2.Text)
        ' The history view numbers its entries from (1), and the second entry is still empty.
        Assert.StartsWith("(1)12+3" & vbLf & "(2)" & vbLf, MessageOf(Sub() Form.Views.PerformClick()))
        ' With Check1 ticked, the memory key stores the current result 7 into B, which the memory
        ' view then lists.
        Form.Check1.Checked = True
        Press(Form.MemoryBButton)
        Assert.Contains("B=7 ", MessageOf(Sub() Form.Viewj.PerformClick()))
        Form.Delxx.PerformClick()
        Assert.Equal("", Form.Text9.Text)
    End Sub

    <Fact>
    Public Sub FileMenuSavesTheInformationBoxAndExits()
        Dim file = Path.GetTempFileName()
        Press(Form.Digit2Button, Form.AddButton, Form.Digit2Button, Form.Comdeng)
        ' The answer only fills in the file name and closes the dialog, yet the saved file must
        ' still hold exactly Text9.
        WhileModal(Sub() Form.FSave.PerformClick(),
                   Sub(dialog)
                       Form.SaveFileD.FileName = file
                       dialog.Close()
                   End Sub)
        Assert.Equal(Form.Text9.Text, IO.File.ReadAllText(file))
        Assert.StartsWith("2+2 = 4", IO.File.ReadAllText(file))
        Form.FExit.PerformClick()
        Assert.False(Form.Visible)
        ' Exit also ends the message loop: a loop started now ends at once, unanswered.
        Using other As New Form
            Assert.False(WhileModal(Sub() other.ShowDialog(), Sub(open) open.Close()))
        End Using
    End Sub
End Class
