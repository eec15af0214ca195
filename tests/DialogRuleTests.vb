''' <summary>The rules inside the six dialogs, each dialog opened on its own beside the main window.</summary>
Public Class DialogRuleTests
    Inherits FormTest

    ''' <summary>
    ''' Fills in the value and both unit boxes, presses Button1 and returns TextBox2. That result is
    ''' empty when the two units cannot be converted.
    ''' </summary>
    Private Shared Function Converted(d As Dialog1, value As String, source As String, target As String) As String
        d.TextBox1.Text = value
        d.ComboBox1.Text = source
        d.ComboBox2.Text = target
        d.Button1.PerformClick()
        Return d.TextBox2.Text
    End Function

    <Fact>
    Public Sub UnitsConvertWithinAFamilyAndTemperaturesByOffset()
        Using d As New Dialog1
            d.Show()
            ' One of the first area unit is 10000 of the second, and 2 of the first weight unit is
            ' 1 of the second. The pressure case scales by 101.325.
            Assert.Equal("10000", Converted(d, "1", "公顷", "平方米"))
            Assert.Equal("1", Converted(d, "2", "斤", "千克"))
            Assert.Equal("101.325", Converted(d, "1", "标准大气压", "千帕"))
            ' RBwen selects temperatures, which need an offset as well as a scale. 300 kelvin is
            ' 300 - 273.15 = 26.85 Celsius, 212 Fahrenheit is (212 - 32) / 1.8 = 100 Celsius, and
            ' 373.15 kelvin reaches 212 Fahrenheit by way of 100 Celsius.
            d.RBwen.Checked = True
            Assert.Equal("26.85", Converted(d, "300", "开尔文", "摄氏度"))
            Assert.Equal("100", Converted(d, "212", "华氏度", "摄氏度"))
            Assert.Equal("212", Converted(d, "100", "摄氏度", "华氏度"))
            Assert.Equal("212", Converted(d, "373.15", "开尔文", "华氏度"))
        End Using
    End Sub

    <Fact>
    Public Sub UnitsOfTwoFamiliesOrAStaleResultSendNothing()
        Using d As New Dialog1
            d.Show()
            ' A length unit and a weight unit give an empty result. OK then leaves Text2 at 0, so
            ' nothing reaches the main window.
            Assert.Equal("", Converted(d, "2", "千米", "千克"))
            d.OK_Button.PerformClick()
            Assert.Equal("0", Form.Text2.Text)
        End Using
        Using d As New Dialog1
            d.Show()
            Assert.Equal("2000", Converted(d, "2", "千米", "米"))
            ' Editing the value after converting makes the shown 2000 stale, and OK then writes
            ' nothing to the log Text9.
            d.TextBox1.Text = "3"
            d.OK_Button.PerformClick()
            Assert.Equal("", Form.Text9.Text)
        End Using
    End Sub

    <Fact>
    Public Sub DateDifferencesCountEachUnit()
        Using d As New Dialog2
            d.Show()
            ' Over a one-day span across a year end there are 0 whole weeks but 1 month, 1 quarter
            ' and 1 year. The larger units therefore count boundaries crossed, not full lengths.
            d.DateTimePicker1.Value = #12/31/2023#
            d.DateTimePicker2.Value = #1/1/2024#
            Dim counts As New List(Of String)
            For Each unit In {d.RBday, d.RBweek, d.RBmonth, d.RBquarter, d.RByear}
                unit.Checked = True
                d.Button1.PerformClick()
                ' Each entry is the count from TextBox1 followed by the unit name from Label1.
                counts.Add(d.TextBox1.Text & d.Label1.Text)
            Next
            Assert.Equal({"1天", "0周", "1月", "1季度", "1年"}, counts)
            ' Picking another unit after the last calculation leaves the shown count stale, so OK
            ' logs nothing.
            d.RBday.Checked = True
            d.OK_Button.PerformClick()
            Assert.Equal("", Form.Text9.Text)
        End Using
        Using d As New Dialog2
            d.Show()
            ' OK pressed without any calculation also logs nothing.
            d.OK_Button.PerformClick()
            Assert.Equal("", Form.Text9.Text)
        End Using
    End Sub

    <Fact>
    Public Sub TaxRisesThroughEachBracket()
        Using d As New Dialog3
            d.Show()
            Dim taxes As New List(Of String)
            ' Each tax is the previous one plus the new span times a higher rate. For example,
            ' 2100 gives 500*5% = 25, 3600 gives 25 + 1500*10% = 175, and 6600 gives 175 +
            ' 3000*15% = 625.
            For Each income In {"1600", "2100", "3600", "6600", "21600", "41600", "61600", "81600", "101600", "111600", "abc"}
                d.TextBox2.Text = income
                d.Button1.PerformClick()
                taxes.Add(d.TextBox3.Text)
            Next
            Assert.Equal({"0", "25", "175", "625", "3625", "8625", "14625", "21625", "29625", "34125", "0"}, taxes)
            ' A non-numeric income gives a tax of 0, and the input box itself is rewritten to 0.
            Assert.Equal("0", d.TextBox2.Text)
        End Using
    End Sub

    <Fact>
    Public Sub LeapLunarMonthsBothWays()
        Using d As New Dialog4
            d.Show()
            ' Button1 goes from solar to lunar. The first date lands on the first day of a leap
            ' second month and the next on the first day of the third month, so both sides of the
            ' leap month are covered.
            d.YearComboBox.Text = "2023" : d.CBMonth.Text = "3" : d.CBday.Text = "22"
            d.Button1.PerformClick()
            Assert.Equal("癸卯（兔）年闰二月初一", d.TextBox1.Text)
            d.CBMonth.Text = "4" : d.CBday.Text = "20"
            d.Button1.PerformClick()
            Assert.Equal("癸卯（兔）年三月初一", d.TextBox1.Text)
            ' Button2 goes from lunar to solar. With ChRun clear, month 2 day 1 maps into the
            ' ordinary second month.
            d.CBMonth.Text = "2" : d.CBday.Text = "1" : d.ChRun.Checked = False
            d.Button2.PerformClick()
            Assert.Equal("2023年2月20日", d.TextBox1.Text)
            ' This year has no leap fifth month, so the conversion clears ChRun instead of
            ' honouring it.
            d.CBMonth.Text = "5" : d.ChRun.Checked = True
            d.Button2.PerformClick()
            Assert.False(d.ChRun.Checked)
            ' With ChRun ticked, month 2 gives the leap month, one month after the ordinary one,
            ' and the box stays ticked.
            d.CBMonth.Text = "2" : d.ChRun.Checked = True
            d.Button2.PerformClick()
            Assert.Equal("2023年3月22日", d.TextBox1.Text)
            Assert.True(d.ChRun.Checked)
            ' OK logs the lunar input, with its leap marker, followed by the solar result.
            d.OK_Button.PerformClick()
            Assert.StartsWith("阴历：2023年闰2月1日，转换成阳历为：2023年3月22日", Form.Text9.Text)
        End Using
        Using d As New Dialog4
            d.Show()
            ' The conversion reaches the thirtieth day of a leap sixth month, while year 1800
            ' leaves the result empty.
            d.YearComboBox.Text = "2017" : d.CBMonth.Text = "8" : d.CBday.Text = "21"
            d.Button1.PerformClick()
            Assert.Equal("丁酉（鸡）年闰六月三十", d.TextBox1.Text)
            d.YearComboBox.Text = "1800" : d.CBMonth.Text = "1" : d.CBday.Text = "1"
            d.Button1.PerformClick()
            Assert.Equal("", d.TextBox1.Text)
        End Using
    End Sub

    <Fact>
    Public Sub EachDepositTypeEarnsItsInterest()
        Using d As New Dialog5
            d.Show()
            ' Over one year, each kind earns its own rate on 10000, for example 57.6 (0.576%) and
            ' 180 (1.8%). The instalment kind takes 1000 a month, so its total of 12088.92 is 12
            ' payments plus 88.92 interest.
            d.DateTimePicker1.Value = #1/1/2024#
            d.DateTimePicker2.Value = #1/1/2025#
            Dim totals As New List(Of String)
            For Each kind In {"活期储蓄", "定活两便", "整存整取", "零存整取", "存本取息"}
                d.ComboBox1.Text = kind
                d.ComboBox2.Text = "一年"
                d.TextBox2.Text = If(kind = "零存整取", "1000", "10000")
                d.Button1.PerformClick()
                totals.Add(d.TextBox9.Text & "/" & d.TextBox8.Text)
            Next
            Assert.Equal({"57.6/10057.6", "108/10108", "180/10180", "88.92/12088.92", "136.8/10136.8"}, totals)
            ' Withdrawing two months after the one-year term raises the interest by 146.4 - 136.8
            ' = 9.6. That is 57.6 / 12 for each extra month, and TextBox7 shows 12.
            d.DateTimePicker2.Value = #3/1/2025#
            d.Button1.PerformClick()
            Assert.Equal("12/146.4", d.TextBox7.Text & "/" & d.TextBox9.Text)
            ' After TextBox3 changes, the calculation leaves TextBox9 empty.
            d.TextBox3.Text = "5"
            d.TextBox9.Text = ""
            d.Button1.PerformClick()
            Assert.Equal("", d.TextBox9.Text)
        End Using
    End Sub

    <Fact>
    Public Sub StatisticsFollowTheList()
        Using d As New Dialog6
            d.Show()
            ' With 2 and 4 listed, the boxes include sum 6, sum of squares 20, mean 3, mean of
            ' squares 10, largest 4 and smallest 2.
            For Each number In {"2", "4"}
                d.TextBox1.Text = number
                d.Buttonjia.PerformClick()
            Next
            Dim boxes = {d.TextBox2, d.TextBox3, d.TextBox4, d.TextBox5, d.TextBox6, d.TextBox7, d.TextBox8, d.TextBox9, d.TextBox10, d.TextBox11}
            Assert.Equal({"6", "20", "3", "10", CStr(2 / 0.75), CStr(Math.Sqrt(8)), "1", "1", "4", "2"}, boxes.Select(Function(b) b.Text))
            ' Buttonshan with nothing selected removes nothing, so both items remain.
            d.Buttonshan.PerformClick()
            Assert.Equal(2, d.ListBox1.Items.Count)
            d.ListBox1.SelectedIndex = 0
            ' Deleting the first item leaves only 4, and every box is recomputed from it.
            d.Buttonshan.PerformClick()
            Assert.Equal({"4", "16", "4", "16", "4", "4", "0", "0", "4", "4"}, boxes.Select(Function(b) b.Text))
            ' Buttonclear sets the shown statistics back to 0.
            d.Buttonclear.PerformClick()
            Assert.Equal({"0", "0", "0", "0"}, {d.TextBox2.Text, d.TextBox3.Text, d.TextBox10.Text, d.TextBox11.Text})
        End Using
    End Sub
End Class
