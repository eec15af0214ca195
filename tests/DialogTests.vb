''' <summary>Each Tools menu item opens its dialog, which computes and on OK writes into the main window.</summary>
Public Class DialogTests
    Inherits FormTest

    ''' <summary>Clicks the menu item and, once its dialog is open, fills it in with fill.</summary>
    Private Sub Through(Of T As Form)(item As ToolStripMenuItem, fill As Action(Of T))
        ' The assertion requires WhileModal to report that the click opened a dialog and fill ran
        ' on it. DirectCast throws if that dialog is not a T.
        Assert.True(WhileModal(Sub() item.PerformClick(), Sub(dialog) fill(DirectCast(dialog, T))))
    End Sub

    <Fact>
    Public Sub UnitConversion()
        Through(Of Dialog1)(Form.UnitConversionMenu,
                            Sub(d)
                                ' The unit boxes keep their defaults, so 2 becomes 2000, and OK
                                ' writes both the result and the log line.
                                d.TextBox1.Text = "2"
                                d.Button1.PerformClick()
                                d.OK_Button.PerformClick()
                            End Sub)
        Assert.Equal("2000", Form.Text2.Text)
        Assert.StartsWith("单位换算：2千米 = 2000米", Form.Text9.Text)
    End Sub

    <Fact>
    Public Sub DaysBetweenDates()
        Through(Of Dialog2)(Form.DaysBetweenMenu,
                            Sub(d)
                                ' From the last day of one month to the first day of the month
                                ' after next, across a 29-day February, is 30 days.
                                d.DateTimePicker1.Value = #1/31/2024#
                                d.DateTimePicker2.Value = #3/1/2024#
                                d.Button1.PerformClick()
                                d.OK_Button.PerformClick()
                            End Sub)
        Assert.Equal("30", Form.Text2.Text)
        Assert.Contains("共间隔 30天", Form.Text9.Text)
    End Sub

    <Fact>
    Public Sub DaysBetweenDatesAreNotWrittenOnceADateChanges()
        Through(Of Dialog2)(Form.DaysBetweenMenu,
                            Sub(d)
                                ' Moving the end date after calculating makes the result stale, so
                                ' OK writes nothing to the log.
                                d.DateTimePicker1.Value = #12/15/2026#
                                d.DateTimePicker2.Value = #12/25/2026#
                                d.Button1.PerformClick()
                                d.DateTimePicker2.Value = #12/28/2026#
                                d.OK_Button.PerformClick()
                            End Sub)
        Assert.Equal("", Form.Text9.Text)
    End Sub

    <Fact>
    Public Sub IncomeTax()
        Through(Of Dialog3)(Form.Tshui,
                            Sub(d)
                                ' 3600 falls in the third bracket, with a tax of 175, and OK
                                ' copies it to Text2 and the log.
                                d.TextBox2.Text = "3600"
                                d.Button1.PerformClick()
                                d.OK_Button.PerformClick()
                            End Sub)
        Assert.Equal("175", Form.Text2.Text)
        Assert.StartsWith("您的工资额为 3600元， 应交纳个人所得税 175元", Form.Text9.Text)
    End Sub

    <Fact>
    Public Sub SolarToLunar()
        Through(Of Dialog4)(Form.CalendarMenu,
                            Sub(d)
                                ' The solar date is the first day of a lunar year, and OK logs the
                                ' solar input with its lunar result.
                                d.YearComboBox.Text = "2024" : d.CBMonth.Text = "2" : d.CBday.Text = "10"
                                d.Button1.PerformClick()
                                d.OK_Button.PerformClick()
                            End Sub)
        Assert.StartsWith("阳历：2024年2月10日，转换成阴历为：甲辰（龙）年正月初一", Form.Text9.Text)
    End Sub

    <Fact>
    Public Sub DepositInterest()
        Through(Of Dialog5)(Form.TLixi,
                            Sub(d)
                                ' Only the dates are set, so the default kind and amount apply.
                                ' Text2 receives principal plus interest: 10000 + 57.6.
                                d.DateTimePicker1.Value = #1/1/2024#
                                d.DateTimePicker2.Value = #1/1/2025#
                                d.Button1.PerformClick()
                                d.OK_Button.PerformClick()
                            End Sub)
        Assert.Equal("10057.6", Form.Text2.Text)
        Assert.StartsWith("☆  您在2024年1月1日存入活期储蓄10000元，在2025年1月1日取款时应得利息为57.6元", Form.Text9.Text)
    End Sub

    <Fact>
    Public Sub Statistics()
        Through(Of Dialog6)(Form.Ttongji,
                            Sub(d)
                                ' RadioButton3 picks the statistic OK sends. With 2 and 4 listed
                                ' it sends their mean, 3.
                                For Each number In {"2", "4"}
                                    d.TextBox1.Text = number
                                    d.Buttonjia.PerformClick()
                                Next
                                d.RadioButton3.Checked = True
                                d.OK_Button.PerformClick()
                            End Sub)
        Assert.Equal("3", Form.Text2.Text)
    End Sub
End Class
