''' <summary>
''' Converts dates between the Gregorian and Chinese lunar calendars in a dialog and logs the
''' results into a text box on CalculatorForm. GetYLDate handles both directions from one table with
''' one entry per year. Going from solar to lunar, it counts days forward from the lunar new year.
''' Going from lunar to solar, it adds month lengths to that new-year date. Button1 and Button2 read
''' the three input boxes into the shared fields, call GetYLDate, show the result in TextBox1 and
''' clear bian; any edit to the inputs sets bian again. OK copies the shown result into the log only
''' while bian is False, worded by yzy for the last direction.
''' </summary>
Public Class Dialog4
    ''' <summary>
    ''' ty, tm and td carry the input year, month and day into GetYLDate by reference; after a
    ''' lunar-to-solar conversion they hold the resulting solar date.
    ''' </summary>
    Private ty As Short
    Private tm As Short
    Private td As Short
    ''' <summary>
    ''' Holds GetYLDate's returned string; an empty string means the year was outside 1901 to 2050.
    ''' </summary>
    Private mmdd As String
    ''' <summary>
    ''' yl and ys receive the stem-branch year name and the zodiac animal from a solar-to-lunar
    ''' call.
    ''' </summary>
    Private yl As String
    Private ys As String
    ''' <summary>
    ''' Carries the leap-month checkbox into GetYLDate and back out, since the call may reset it to
    ''' False.
    ''' </summary>
    Private trun As Boolean
    ''' <summary>
    ''' True whenever the inputs changed since the last conversion (and at start), so OK will not
    ''' log a result that no longer matches the inputs.
    ''' </summary>
    Private bian As Boolean = True
    ''' <summary>
    ''' Direction of the last conversion, True for solar to lunar and False for lunar to solar; it
    ''' picks the wording of the log line.
    ''' </summary>
    Private yzy As Boolean = True
    ''' <summary>
    ''' For a solar date, returns a lunar month-and-day string such as 正月初一. With IsGetGl True, the
    ''' inputs are read as a lunar date, the solar date is returned as text, and tYear, tMonth and
    ''' tDay are overwritten with it. Run asks for the leap month and comes back False when that
    ''' year's leap month has another number. Years outside 1901 to 2050 return an empty string with
    ''' nothing changed.
    ''' </summary>
    Public Function GetYLDate(ByRef tYear As Short, ByRef tMonth As Short, ByRef tDay As Short, ByRef YLyear As String, ByRef YLShuXing As String, Optional ByRef IsGetGl As Boolean = False, Optional ByRef Run As Boolean = False) As String
        ' Any runtime error inside continues with the next statement, so failures here never reach
        ' the callers' error handlers.
        On Error Resume Next
        ' Entry layout, as the code below reads it. Characters 1 to 12 hold one flag per regular
        ' month, 1 for 30 days and 0 for 29. Character 13 is the same flag for the leap month.
        ' Character 14 is the leap month's number as a hex digit, 0 for none. Characters 15 to 18
        ' give the month and day of the lunar new year in the solar calendar. The index is the
        ' year minus 1900.
        Dim DayCyc(199) As String '数据表
        Dim YY As Short 'YY存贮年数
        Dim rq As Date, rq1 As Date '定义一个日期类型，用来传递阴历正月初一日
        Dim n As Short '记录多少天
        Dim ilMonth As Short
        Dim ilDay As Short '以上是阴阳转换过程中用到的变量
        Dim strMonth As String '这是表示中文的 月
        Dim strDay As String 'transrate form 阴历
        Dim ilDate As Object
        Dim gans, dizhis As String
        Dim Ganzi(59) As String '用来表示干支
        Dim i As Object
        ' Index 0 is still reached for early 1901 dates, which fall before that year's new year
        ' and so step back one year.
        If tYear > 2050 Or tYear < 1901 Then
            GetYLDate = ""
            Exit Function
        End If
        DayCyc(0) = "010010110110" + "180131"
        DayCyc(1) = "010010101110" + "000219"
        DayCyc(2) = "101001010111" + "000208"
        DayCyc(3) = "010100100110" + "150129"
        DayCyc(4) = "110100100110" + "000216"
        DayCyc(5) = "110110010101" + "000204"
        DayCyc(6) = "011010101010" + "140125"
        DayCyc(7) = "010101101010" + "000213"
        DayCyc(8) = "100110101101" + "000202"
        DayCyc(9) = "010010101110" + "120122"
        DayCyc(10) = "010010101110" + "000210"
        DayCyc(11) = "101001001101" + "160130"
        DayCyc(12) = "101001001101" + "000218"
        DayCyc(13) = "110100100101" + "000206"
        DayCyc(14) = "110101010100" + "150126"
        DayCyc(15) = "101101010101" + "000214"
        DayCyc(16) = "010101101010" + "000204"
        DayCyc(17) = "100101101101" + "020123"
        DayCyc(18) = "100101011011" + "000211"
        DayCyc(19) = "010010011011" + "170201"
        DayCyc(20) = "010010011011" + "000220"
        DayCyc(21) = "101001001011" + "000208"
        DayCyc(22) = "101100100101" + "150128"
        DayCyc(23) = "011010100101" + "000216"
        DayCyc(24) = "011011010100" + "000205"
        DayCyc(25) = "101011011010" + "140124"
        DayCyc(26) = "001010110110" + "000213"
        DayCyc(27) = "100101010111" + "000202"
        DayCyc(28) = "010010010111" + "120123"
        DayCyc(29) = "010010010111" + "000210"
        DayCyc(30) = "011001001011" + "060130"
        DayCyc(31) = "110101001010" + "000217"
        DayCyc(32) = "111010100101" + "000206"
        DayCyc(33) = "011011010100" + "150126"
        DayCyc(34) = "010110101101" + "000214"
        DayCyc(35) = "001010110110" + "000204"
        DayCyc(36) = "100100110111" + "030124"
        DayCyc(37) = "100100101110" + "000211"
        DayCyc(38) = "110010010110" + "170131"
        DayCyc(39) = "110010010101" + "000219"
        DayCyc(40) = "110101001010" + "000208"
        DayCyc(41) = "110110100101" + "060127"
        DayCyc(42) = "101101010101" + "000215"
        DayCyc(43) = "010101101010" + "000205"
        DayCyc(44) = "101010101101" + "140125"
        DayCyc(45) = "001001011101" + "000213"
        DayCyc(46) = "100100101101" + "000202"
        DayCyc(47) = "110010010101" + "120122"
        DayCyc(48) = "101010010101" + "000210"
        DayCyc(49) = "101101001010" + "170129"
        DayCyc(50) = "011011001010" + "000217"
        DayCyc(51) = "101101010101" + "000206"
        DayCyc(52) = "010101011010" + "150127"
        DayCyc(53) = "010011011010" + "000214"
        DayCyc(54) = "101001011011" + "000203"
        DayCyc(55) = "010100101011" + "130124"
        DayCyc(56) = "010100101011" + "000212"
        DayCyc(57) = "101010010101" + "080131"
        DayCyc(58) = "111010010101" + "000218"
        DayCyc(59) = "011010101010" + "000208"
        DayCyc(60) = "101011010101" + "060128"
        DayCyc(61) = "101010110101" + "000215"
        DayCyc(62) = "010010110110" + "000205"
        DayCyc(63) = "101001010111" + "040125"
        DayCyc(64) = "101001010111" + "000213"
        DayCyc(65) = "010100100110" + "000202"
        DayCyc(66) = "111010010011" + "030121"
        DayCyc(67) = "110110010101" + "000209"
        DayCyc(68) = "010110101010" + "170130"
        DayCyc(69) = "010101101010" + "000217"
        DayCyc(70) = "100101101101" + "000206"
        DayCyc(71) = "010010101110" + "150127"
        DayCyc(72) = "010010101101" + "000215"
        DayCyc(73) = "101001001101" + "000203"
        DayCyc(74) = "110100100110" + "140123"
        DayCyc(75) = "110100100101" + "000211"
        DayCyc(76) = "110101010010" + "180131"
        DayCyc(77) = "101101010100" + "000218"
        DayCyc(78) = "101101101010" + "000207"
        DayCyc(79) = "100101101101" + "160128"
        DayCyc(80) = "100101011011" + "000216"
        DayCyc(81) = "010010011011" + "000205"
        DayCyc(82) = "101001001011" + "140125"
        DayCyc(83) = "101001001011" + "000213"
        DayCyc(84) = "1011001001011" + "A0202"
        DayCyc(85) = "011010100101" + "000220"
        DayCyc(86) = "011011010100" + "000209"
        DayCyc(87) = "101011011010" + "060129"
        DayCyc(88) = "101010110110" + "000217"
        DayCyc(89) = "100100110111" + "000206"
        DayCyc(90) = "010010010111" + "150127"
        DayCyc(91) = "010010010111" + "000215"
        DayCyc(92) = "011001001011" + "000204"
        DayCyc(93) = "011010100101" + "030123"
        DayCyc(94) = "111010100101" + "000210"
        DayCyc(95) = "011010110010" + "180131"
        DayCyc(96) = "010110101100" + "000219"
        DayCyc(97) = "101010110110" + "000207"
        DayCyc(98) = "100100110110" + "150128"
        DayCyc(99) = "100100101110" + "000216"
        DayCyc(100) = "110010010110" + "000205"
        DayCyc(101) = "110101001010" + "140124"
        DayCyc(102) = "110101001010" + "000212"
        DayCyc(103) = "110110100101" + "000201"
        DayCyc(104) = "010110101010" + "120122"
        DayCyc(105) = "010101101010" + "000209"
        DayCyc(106) = "101010101101" + "170129"
        DayCyc(107) = "001001011101" + "000218"
        DayCyc(108) = "100100101101" + "000207"
        DayCyc(109) = "110010010101" + "150126"
        DayCyc(110) = "101010010101" + "000214"
        DayCyc(111) = "101101001010" + "000203"
        DayCyc(112) = "101110101010" + "040123"
        DayCyc(113) = "101011010101" + "000210"
        DayCyc(114) = "010101011101" + "090131"
        DayCyc(115) = "010010111010" + "000219"
        DayCyc(116) = "101001011011" + "000208"
        DayCyc(117) = "010100010111" + "160128"
        DayCyc(118) = "010100101011" + "000216"
        DayCyc(119) = "101010010011" + "000205"
        DayCyc(120) = "011110010101" + "040125"
        DayCyc(121) = "011010101010" + "000212"
        DayCyc(122) = "101011010101" + "000201"
        DayCyc(123) = "010110110101" + "020122"
        DayCyc(124) = "010010110110" + "000210"
        DayCyc(125) = "101001101110" + "060129"
        DayCyc(126) = "101001001110" + "000217"
        DayCyc(127) = "110100100110" + "000206"
        DayCyc(128) = "111010100110" + "050126"
        DayCyc(129) = "110101010011" + "000213"
        DayCyc(130) = "010110101010" + "000203"
        DayCyc(131) = "011101101010" + "030123"
        DayCyc(132) = "100101101101" + "000211"
        DayCyc(133) = "0100101011110" + "B0131"
        DayCyc(134) = "010010101101" + "000219"
        DayCyc(135) = "101001001101" + "000208"
        DayCyc(136) = "110100001011" + "160128"
        DayCyc(137) = "110100100101" + "000215"
        DayCyc(138) = "110101010010" + "000204"
        DayCyc(139) = "110111010100" + "050124"
        DayCyc(140) = "101101011010" + "000212"
        DayCyc(141) = "010101101101" + "000201"
        DayCyc(142) = "010101011011" + "020122"
        DayCyc(143) = "010010011011" + "000210"
        DayCyc(144) = "101001010111" + "070130"
        DayCyc(145) = "101001001011" + "000217"
        DayCyc(146) = "101010100101" + "000206"
        DayCyc(147) = "101100100101" + "150126"
        DayCyc(148) = "011011010010" + "000214"
        DayCyc(149) = "101011011010" + "000202"
        DayCyc(150) = "010010110110" + "130123"
        DayCyc(151) = "100100110111" + "000211"

        YY = tYear
        Dim isRun As Boolean = False
        If IsGetGl Then
            Dim tMonth0, tDay0 As Short
            ' The lunar year starts on the solar date in characters 15 to 18, and every offset
            ' below counts from that day.
            tMonth0 = Val(Mid(DayCyc(YY - 1900), 15, 2)) 'get the orign month
            tDay0 = Val(Mid(DayCyc(YY - 1900), 17, 2)) 'get the orign day
            rq = DateSerial(YY, tMonth0, tDay0) 'give the vale to the date type
            ' Starts from the day within the month, and the loop adds 29 plus the flag for each
            ' regular month before tMonth. Example: day 5 of month 3, with a 30-day first month
            ' and a 29-day second month, gives 5 + 30 + 29 = 64.
            tDay0 = tDay
            For i = 1 To tMonth - 1
                '根据公历日期进行加
                tDay0 = tDay0 + 29 + Val(Mid(DayCyc(tYear - 1900), i, 1))
            Next i
            ' A leap month follows the regular month of the same number. Asking for the leap one
            ' therefore adds that regular month's length first, and Run stays True.
            If Run And Convert.ToInt32(Mid(DayCyc(tYear - 1900), 14, 1), 16) > 0 And _
             Convert.ToInt32(Mid(DayCyc(tYear - 1900), 14, 1), 16) = tMonth Then
                tDay0 = tDay0 + 29 + Val(Mid(DayCyc(tYear - 1900), tMonth, 1))
            ElseIf Not (Run) And Convert.ToInt32(Mid(DayCyc(tYear - 1900), 14, 1), 16) > 0 And _
                Convert.ToInt32(Mid(DayCyc(tYear - 1900), 14, 1), 16) < tMonth Then
                ' A leap month earlier in the year than tMonth has already passed, so its own
                ' length from character 13 is added.
                tDay0 = tDay0 + 29 + Val(Mid(DayCyc(tYear - 1900), 13, 1))
            Else
                ' Reached when no leap adjustment applies; a requested leap month that does not
                ' match the year's leap month is dropped, and the caller sees Run as False.
                Run = False
            End If
            '  the value of tDay0 may bigger than 29 + 30
            rq1 = DateAdd(DateInterval.Day, (tDay0 - 1), rq)
            GetYLDate = CStr(rq1)
            ' The result goes back through the ByRef arguments; YLyear and YLShuXing are left
            ' untouched on this path.
            tYear = Year(rq1)
            tMonth = Month(rq1)
            tDay = DateAndTime.Day(rq1)
            Exit Function
        End If
Loop1:
        ' Loop1 finds the lunar year that contains the date: if the date comes before YY's new
        ' year, n is negative and the search retries with the previous year.
        ilMonth = Val(Mid(DayCyc(YY - 1900), 15, 2))
        ilDay = Val(Mid(DayCyc(YY - 1900), 17, 2))
        rq = DateSerial(YY, ilMonth, ilDay)
        rq1 = DateSerial(tYear, tMonth, tDay)
        n = DateDiff(DateInterval.Day, rq, rq1)
        If n < 0 Then
            YY = YY - 1
            GoTo Loop1
        End If
        ' Walks forward n days from the first day of month 1, one day per iteration.
        ilDay = 1 : ilMonth = 1
        For i = 1 To n
            '获取阴历年月日

            ilDay = ilDay + 1
            ' And binds tighter than Or here. A month ends when ilDay reaches 30 + flag, that is
            ' day 30 of a 29-day month or day 31 of a 30-day month. A regular month uses its own
            ' flag, and the leap month only character 13.
            If Not isRun And ilDay = 30 + Mid(DayCyc(YY - 1900), ilMonth, 1) Or _
              isRun And ilDay = 30 + Mid(DayCyc(YY - 1900), 13, 1) Then
                ' Leaving a month whose number equals the hex leap digit enters the leap month of
                ' the same number, so ilMonth stays put. Leaving any other month advances ilMonth,
                ' and a digit of 0 never matches. Example: n = 30 with a 29-day first month; ilDay
                ' reaches 30 at i = 29 and becomes day 1 of month 2, and i = 30 gives 二月初二.
                If (isRun = False) And ilMonth = Val("&H" & Mid(DayCyc(YY - 1900), 14, 1)) Then
                    isRun = True
                Else
                    isRun = False
                    ilMonth = ilMonth + 1
                End If
                ilDay = 1
            End If
        Next i
        '得到阴历年月日，以下开始最后加工
        strMonth = "初一初二初三初四初五初六初七初八初九初十十一十二十三十四十五十六十七十八十九二十廿一廿二廿三廿四廿五廿六廿七廿八廿九三十"
        ' Each day name is two characters, so day d starts at character 2(d−1)+1; day 1 gives 初一
        ' and day 30 gives 三十.
        strDay = Mid(strMonth, (ilDay - 1) * 2 + 1, 2)  '天
        ' One character per month, with months 11 and 12 named 冬 and 腊.
        strMonth = Mid("正二三四五六七八九十冬腊", ilMonth, 1) & "月" '月要额外加上月字
        ilDate = DateSerial(YY, ilMonth, ilDay)  ' 以下通过查表得到天干地支

        gans = "甲乙丙丁戊己庚辛壬癸"
        dizhis = "子丑寅卯辰巳午未申酉戌亥"
        ' Because 60 is the least common multiple of 10 and 12, i from 0 to 59 yields each
        ' stem-branch pair once, starting with 甲子 at 0.
        For i = 0 To 59
            Ganzi(i) = Mid(gans, i Mod 10 + 1, 1) & Mid(dizhis, i Mod 12 + 1, 1) '循环取出10个天干和12个地支
        Next i

        ' Year 4 maps to index 0, so 1984 gives 1980 Mod 60 = 0, 甲子, and below 1980 Mod 12 = 0, 鼠.
        ' YY is the lunar year, so dates before new year take the previous year's names.
        YLyear = Ganzi((YY - 4) Mod 60) '取出干支年
        gans = "鼠牛虎兔龙蛇马羊猴鸡狗猪"
        YLShuXing = Mid(gans, (YY - 4) Mod 12 + 1, 1)
        If isRun Then '给闰月加个帽子
            strMonth = "闰" & strMonth
        End If
        GetYLDate = strMonth & strDay
    End Function

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' Logs only when a result is shown and no input has changed since; the newest entry goes
        ' above the earlier log text.
        If TextBox1.Text <> "" And bian = False Then
            If yzy Then
                CalculatorForm.Text9.Text = "阳历：" & YearComboBox.Text & "年" & CBMonth.Text & "月" & CBday.Text & "日，转换成阴历为：" & TextBox1.Text & vbCrLf & CalculatorForm.Text9.Text
            Else
                ' The input boxes still hold the lunar date here, so the leap checkbox decides
                ' whether 闰 goes before the month.
                If ChRun.Checked = True Then
                    CalculatorForm.Text9.Text = "阴历：" & YearComboBox.Text & "年闰" & CBMonth.Text & "月" & CBday.Text & "日，转换成阳历为：" & TextBox1.Text & vbCrLf & CalculatorForm.Text9.Text
                Else
                    CalculatorForm.Text9.Text = "阴历：" & YearComboBox.Text & "年" & CBMonth.Text & "月" & CBday.Text & "日，转换成阳历为：" & TextBox1.Text & vbCrLf & CalculatorForm.Text9.Text
                End If
            End If
        End If
        ' The dialog closes with OK whether or not anything was logged.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        On Error GoTo err:
        ' Val turns non-numeric text into 0, which gives an out-of-range year and an empty result.
        ' A number too large for Short raises an error and jumps to the message.
        ty = Val(YearComboBox.Text) : tm = Val(CBMonth.Text) : td = Val(CBday.Text)
        mmdd = GetYLDate(ty, tm, td, yl, ys, False, False)
        If mmdd = "" Then TextBox1.Text = "" : Exit Sub
        TextBox1.Text = yl & "（" & ys & "）年" & mmdd
        ' Marks the shown result as current and as solar to lunar for the OK log.
        bian = False : yzy = True
        Exit Sub
err:
        MsgBox("请填入纯数字！", MsgBoxStyle.Exclamation)
    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        On Error GoTo err:
        ty = Val(YearComboBox.Text) : tm = Val(CBMonth.Text) : td = Val(CBday.Text) : trun = ChRun.Checked
        mmdd = GetYLDate(ty, tm, td, yl, ys, True, trun)
        ' Writing ChRun back can fire ChRun_CheckedChanged and set bian to True, which is why bian
        ' is cleared only afterwards.
        ChRun.Checked = trun
        ' ty, tm and td now hold the solar date that GetYLDate wrote back.
        TextBox1.Text = ty & "年" & tm & "月" & td & "日"

        bian = False : yzy = False
        Exit Sub
err:
        MsgBox("请填入纯数字！", MsgBoxStyle.Exclamation)
    End Sub

    Private Sub CBday_TextChanged(sender As System.Object, e As System.EventArgs) Handles CBday.TextChanged
        ' Any edit to an input marks the shown result as stale, which keeps OK from logging it.
        bian = True
    End Sub

    Private Sub CBMonth_TextChanged(sender As System.Object, e As System.EventArgs) Handles CBMonth.TextChanged
        bian = True
    End Sub

    Private Sub CBYear_TextChanged(sender As System.Object, e As System.EventArgs) Handles YearComboBox.TextChanged
        bian = True
    End Sub

    Private Sub ChRun_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChRun.CheckedChanged
        bian = True
    End Sub

    Private Sub Dialog4_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Prefills today's date; these assignments fire the TextChanged handlers, which leave bian
        ' True.
        YearComboBox.Text = Now.Year : CBMonth.Text = Now.Month : CBday.Text = Now.Day
    End Sub
End Class
