Imports System.IO

Public Class HelpMenuTests
    Inherits FormTest

    <Fact>
    Public Sub AboutShowsTitleAndVersionUntilOk()
        ' The About box is modal, so its labels are read and OK is pressed inside the callback
        ' before the click returns.
        Dim shown As String = Nothing
        Assert.True(WhileModal(Sub() Form.HAbout.PerformClick(),
                               Sub(box)
                                   Dim about = DirectCast(box, AboutBox1)
                                   shown = about.LabelTitle.Text & "|" & about.LabelVersion.Text
                                   about.OK_Button.PerformClick()
                               End Sub))
        Dim info = Global.奇幻计算器.My.MyProject.Application.Info
        ' The title and version must match the application info, with the version after the label
        ' prefix.
        Assert.Equal(info.Title & "|版本 " & info.Version.ToString, shown)
    End Sub

    <Fact>
    Public Sub HelpAndHomePageAreHandedToTheViewer()
        Dim asked = Path.GetTempFileName()
        Dim viewer = asked & ".sh"
        ' The viewer is a shell script that appends its first argument to the asked file, so the
        ' test can read back what each menu item handed over.
        File.WriteAllText(viewer, "#!/bin/sh" & vbLf & "echo ""$1"" >> " & asked & vbLf)
        Process.Start("chmod", "+x " & viewer).WaitForExit()
        Environment.SetEnvironmentVariable("MONO_HELP_VIEWER", viewer)
        Form.HHelp.PerformClick()
        ' Help hands over help.chm, which must then exist. The home-page item adds the web address
        ' as a second line.
        Assert.Equal({"help.chm"}, LinesOnceThere(asked, 1))
        Assert.True(File.Exists("help.chm"))
        Form.HIndex.PerformClick()
        Assert.Equal({"help.chm", "http://calculator-home.example/"}, LinesOnceThere(asked, 2))
    End Sub

    ''' <summary>The viewer runs on its own: waits up to five seconds for it to write.</summary>
    Private Shared Function LinesOnceThere(file As String, count As Integer) As String()
        ' Reads once, then retries every 50 ms up to 100 times. It returns what is there even when
        ' fewer than count lines arrived.
        Dim lines = IO.File.ReadAllLines(file)
        For tries = 1 To 100
            If lines.Length >= count Then Exit For
            Threading.Thread.Sleep(50)
            lines = IO.File.ReadAllLines(file)
        Next
        Return lines
    End Function
End Class
