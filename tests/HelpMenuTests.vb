Public Class HelpMenuTests
    Inherits FormTest

    <Fact>
    Public Sub AboutShowsTitleAndVersionUntilOk()
        Dim shown As String = Nothing
        Assert.True(WhileModal(Sub() Form.HAbout.PerformClick(),
                               Sub(box)
                                   Dim about = DirectCast(box, AboutBox1)
                                   shown = about.LabelTitle.Text & "|" & about.LabelVersion.Text
                                   about.OK_Button.PerformClick()
                               End Sub))
        Dim info = Global.奇幻计算器.My.MyProject.Application.Info
        Assert.Equal(info.Title & "|版本 " & info.Version.ToString, shown)
    End Sub
End Class
