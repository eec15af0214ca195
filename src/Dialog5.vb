''' <summary>
''' A savings-interest calculator dialog. The first combo box picks a deposit kind and the second
''' picks a term. CB2bian then loads the matching annual rate, the term in months and the maturity
''' date into shared fields. Button1 turns the two picked dates into a day count on a 360-day year,
''' applies the formula for that kind, taxes the interest at 20% and builds a summary sentence. The
''' bian flag ties the steps together: every input change sets it, a finished calculation clears it,
''' and OK copies the total and summary to CalculatorForm only when it is clear. Button2 stores an
''' edited rate back into the rate field for the current selection.
''' </summary>
Public Class Dialog5

    ''' <summary>
    ''' Date parts and the day count are Int16 fields shared with Button1; cunqi is the term in
    ''' months, set by CB2bian and read in every term-based formula.
    ''' </summary>
    Private tian As Int16 = 0, nian1 As Int16 = 0, nian2 As Int16 = 0, yue1 As Int16 = 0, yue2 As Int16 = 0 _
    , ri1 As Int16 = 0, ri2 As Int16 = 0, cunqi As Int16 = 0, qishu As Int16 = 0 '计算期间使用的变量
    Dim bian As Boolean = True '判断是否已进行过计算，False已是，true为否
    ''' <summary>
    ''' Rates are annual percentages: Button1 scales them by days / 36000 or by months / 1200, and
    ''' Button2 can overwrite any of them while the dialog is open.
    ''' </summary>
    Dim lilvh As Double = 0.72 '活期利率
    Dim lilvdbb As Double = 1.71 '固定利率三月
    Dim lilvdb As Double = 2.07 '固定利率半年
    Dim lilvd1 As Double = 2.25 '固定利率1年
    Dim lilvd2 As Double = 2.7 '固定利率2年
    Dim lilvd3 As Double = 3.24 '固定利率3年
    Dim lilvd5 As Double = 3.6 '固定利率5年
    Dim lilvl1 As Double = 1.71 '零存、存本利率1年
    Dim lilvl3 As Double = 2.07 '零存、存本利率3年
    Dim lilvl5 As Double = 2.25 '零存、存本利率5年
    Dim daoqi As Date '到期日期
    Dim shuoming As String '计算结果的说明

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' Results go back only if no input has changed since the last finished calculation. The
        ' summary is placed above the main form's earlier text, so the newest entry comes first.
        If bian = False Then
            CalculatorForm.Text2.Text = TextBox8.Text '对主窗体赋值
            CalculatorForm.Text9.Text = shuoming + vbNewLine + CalculatorForm.Text9.Text '对主窗体说明进行赋值
        End If
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub DateTimePicker1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DateTimePicker1.ValueChanged
        ' Setting the other picker raises its ValueChanged, which then finds the dates in order
        ' and only sets the flag again.
        If DateTimePicker1.Value > DateTimePicker2.Value Then
            DateTimePicker2.Value = DateTimePicker1.Value '防止起始时间大于结束时间
        End If
        bian = True
    End Sub

    Private Sub DateTimePicker2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DateTimePicker2.ValueChanged
        If DateTimePicker1.Value > DateTimePicker2.Value Then
            DateTimePicker1.Value = DateTimePicker2.Value '防止起始时间大于结束时间
        End If
        bian = True
    End Sub

    Private Sub ComboBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.TextChanged
        ' Each kind enables the term box and the two extra result boxes only where they apply,
        ' relabels the fields, and fills TextBox3 with the demand rate. For 存本取息, TextBox3 instead
        ' becomes the payout period in months, defaulting to 3.
        Select Case ComboBox1.Text
            Case "活期储蓄"
                ComboBox2.Enabled = False
                TextBox5.Enabled = False
                TextBox4.Enabled = False
                Label5.Text = "存入金额："
                Label6.Text = "活期利率："
                Label10.Text = "存款利息："
                Label9.Text = "利 息 税："
                TextBox3.Text = lilvh
                TextBox1.Text = lilvh
            Case "定活两便"
                ComboBox2.Enabled = False
                TextBox5.Enabled = False
                TextBox4.Enabled = False
                Label5.Text = "存入金额："
                Label6.Text = "活期利率："
                Label10.Text = "存款利息："
                Label9.Text = "利 息 税："
                TextBox3.Text = lilvh
                TextBox1.Text = lilvh
            Case "整存整取"
                ComboBox2.Enabled = True
                TextBox5.Enabled = False
                TextBox4.Enabled = False
                Label5.Text = "存入金额："
                Label6.Text = "活期利率："
                Label10.Text = "存款利息："
                Label9.Text = "利 息 税："
                TextBox3.Text = lilvh
                CB2bian()
            Case "零存整取"
                ComboBox2.Enabled = True
                TextBox5.Enabled = True
                TextBox4.Enabled = True
                Label5.Text = "月存金额："
                Label8.Text = "结存金额："
                Label7.Text = "累计积数："
                Label6.Text = "活期利率："
                Label10.Text = "存款利息："
                Label9.Text = "利 息 税："
                TextBox3.Text = lilvh
                CB2bian()
            Case "存本取息"
                ComboBox2.Enabled = True
                TextBox5.Enabled = True
                TextBox4.Enabled = True
                Label5.Text = "存入金额："
                Label8.Text = "每期支息："
                Label7.Text = "每期利息税："
                Label6.Text = "取息期(月)："
                Label10.Text = "逾期利息："
                Label9.Text = "逾期利息税："
                TextBox3.Text = "3"
                CB2bian()
            ' Unrecognised text disables the term box and zeroes the rate.
            Case Else
                ComboBox2.Enabled = False
                TextBox1.Text = "0"
        End Select
        bian = True
    End Sub

    Private Sub ComboBox2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.TextChanged
        CB2bian()
        bian = True
    End Sub

    ''' <summary>
    ''' Sets TextBox1 to the annual rate, cunqi to the term in months and daoqi to the start date
    ''' plus the term. A term outside the lists gives rate 0 and cunqi 0 and leaves daoqi as it was.
    ''' </summary>
    Private Sub CB2bian() '计算利率
        If ComboBox1.Text = "整存整取" Then
            Select Case ComboBox2.Text
                Case "三月"
                    TextBox1.Text = lilvdbb
                    cunqi = 3
                    daoqi = DateAdd(Microsoft.VisualBasic.DateInterval.Month, 3, Me.DateTimePicker1.Value)
                Case "半年"
                    TextBox1.Text = lilvdb
                    cunqi = 6
                    daoqi = DateAdd(Microsoft.VisualBasic.DateInterval.Month, 6, Me.DateTimePicker1.Value)
                Case "一年"
                    TextBox1.Text = lilvd1
                    cunqi = 12
                    daoqi = DateAdd(Microsoft.VisualBasic.DateInterval.Year, 1, Me.DateTimePicker1.Value)
                Case "二年"
                    TextBox1.Text = lilvd2
                    cunqi = 24
                    daoqi = DateAdd(Microsoft.VisualBasic.DateInterval.Year, 2, Me.DateTimePicker1.Value)
                Case "三年"
                    TextBox1.Text = lilvd3
                    cunqi = 36
                    daoqi = DateAdd(Microsoft.VisualBasic.DateInterval.Year, 3, Me.DateTimePicker1.Value)
                Case "五年"
                    TextBox1.Text = lilvd5
                    cunqi = 60
                    daoqi = DateAdd(Microsoft.VisualBasic.DateInterval.Year, 5, Me.DateTimePicker1.Value)
                Case Else
                    TextBox1.Text = "0"
                    cunqi = 0
            End Select
        ElseIf ComboBox1.Text = "零存整取" Or ComboBox1.Text = "存本取息" Then
            Select Case ComboBox2.Text
                Case "一年"
                    TextBox1.Text = lilvl1
                    cunqi = 12
                    daoqi = DateAdd(Microsoft.VisualBasic.DateInterval.Year, 1, Me.DateTimePicker1.Value)
                Case "三年"
                    TextBox1.Text = lilvl3
                    cunqi = 36
                    daoqi = DateAdd(Microsoft.VisualBasic.DateInterval.Year, 3, Me.DateTimePicker1.Value)
                Case "五年"
                    TextBox1.Text = lilvl5
                    cunqi = 60
                    daoqi = DateAdd(Microsoft.VisualBasic.DateInterval.Year, 5, Me.DateTimePicker1.Value)
                Case Else
                    TextBox1.Text = "0"
                    cunqi = 0
            End Select
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Any conversion error below jumps to the message at L0, leaving bian unchanged.
        On Error GoTo L0
        nian2 = DatePart(Microsoft.VisualBasic.DateInterval.Year, DateTimePicker2.Value) '获取行年月日以进行计算
        nian1 = DatePart(Microsoft.VisualBasic.DateInterval.Year, DateTimePicker1.Value)
        yue2 = DatePart(Microsoft.VisualBasic.DateInterval.Month, DateTimePicker2.Value)
        yue1 = DatePart(Microsoft.VisualBasic.DateInterval.Month, DateTimePicker1.Value)
        ' Days past 30 are clamped, so every month counts as 30 days. For example, Jan 31 to Mar
        ' 15 of one year gives ri1 = 30, ri2 = 15 and tian = 2 * 30 + (15 - 30) = 45.
        If DatePart(Microsoft.VisualBasic.DateInterval.Day, DateTimePicker1.Value) > 30 Then
            ri1 = 30
        Else
            ri1 = DatePart(Microsoft.VisualBasic.DateInterval.Day, DateTimePicker1.Value)
        End If
        If DatePart(Microsoft.VisualBasic.DateInterval.Day, DateTimePicker2.Value) > 30 Then
            ri2 = 30
        Else
            ri2 = DatePart(Microsoft.VisualBasic.DateInterval.Day, DateTimePicker2.Value)
        End If
        tian = (nian2 - nian1) * 360 + (yue2 - yue1) * 30 + (ri2 - ri1) '算出天数
        ' Val rewrites each input as a plain number, keeping leading digits and turning text with
        ' none into 0, so the implicit string arithmetic below can convert it. These writes raise
        ' TextChanged and set bian, which is why bian is cleared only at the end.
        TextBox1.Text = Val(TextBox1.Text)
        TextBox2.Text = Val(TextBox2.Text)
        TextBox3.Text = Val(TextBox3.Text)
        Select Case ComboBox1.Text
            Case "活期储蓄"
                ' Simple interest on a 360-day year: 10000 at 0.72 for 90 days gives 10000 * 0.72
                ' * 90 / 36000 = 18, then tax 3.6, net 14.4 and total 10014.4.
                TextBox7.Text = Math.Round(TextBox2.Text * TextBox1.Text * tian / 36000, 2)
                TextBox6.Text = Math.Round(TextBox7.Text * 0.2, 2)
                TextBox9.Text = TextBox7.Text - TextBox6.Text
                TextBox8.Text = CDbl(TextBox2.Text) + CDbl(TextBox9.Text)
                shuoming = "☆  您在" + CStr(nian1) + "年" + CStr(yue1) + "月" + CStr(ri1) + "日存入活期储蓄" + TextBox2.Text + "元，在" + CStr(nian2) + "年" + CStr(yue2) + "月" + CStr(ri2) + "日取款时应得利息为" + TextBox9.Text + "元"
            Case "定活两便"
                ' Rate tiers by days held: under 90 days earns the demand rate, then 60% of the
                ' three-month, half-year or one-year fixed rate. The shown figures equal 0.6 times
                ' the initial rates, e.g. 1.71 * 0.6 = 1.026.
                If tian < 90 Then
                    TextBox1.Text = "0.72"
                    TextBox7.Text = Math.Round(TextBox2.Text * lilvh * tian / 36000, 2)
                ElseIf tian < 180 Then
                    TextBox1.Text = "1.026"
                    TextBox7.Text = Math.Round(TextBox2.Text * lilvdbb * 0.6 * tian / 36000, 2)
                ElseIf tian < 360 Then
                    TextBox1.Text = "1.242"
                    TextBox7.Text = Math.Round(TextBox2.Text * lilvdb * 0.6 * tian / 36000, 2)
                Else
                    TextBox1.Text = "1.35"
                    TextBox7.Text = Math.Round(TextBox2.Text * lilvd1 * 0.6 * tian / 36000, 2)
                End If
                TextBox6.Text = Math.Round(TextBox7.Text * 0.2, 2)
                TextBox9.Text = TextBox7.Text - TextBox6.Text
                TextBox8.Text = CDbl(TextBox2.Text) + CDbl(TextBox9.Text)
                shuoming = "☆  您在" + CStr(nian1) + "年" + CStr(yue1) + "月" + CStr(ri1) + "日存入定活两便储蓄" + TextBox2.Text + "元，在" + CStr(nian2) + "年" + CStr(yue2) + "月" + CStr(ri2) + "日取款时应得利息为" + TextBox9.Text + "元"
            Case "整存整取"
                ' Held to term, the deposit earns term interest at the fixed rate by months plus
                ' demand interest from TextBox3 on the days past the term. For example, 10000 for
                ' one year at 2.25 with tian = 400 gives 225 + 10000 * 0.72 * 40 / 36000 = 233.
                ' With cunqi 0 every day counts as past the term.
                If tian >= cunqi * 30 Then
                    TextBox7.Text = Math.Round(TextBox2.Text * TextBox1.Text * cunqi / 1200 + TextBox2.Text * TextBox3.Text * (tian - cunqi * 30) / 36000, 2)
                Else
                    TextBox7.Text = Math.Round(TextBox2.Text * TextBox3.Text * tian / 36000, 2)
                End If
                TextBox6.Text = Math.Round(TextBox7.Text * 0.2, 2)
                TextBox9.Text = TextBox7.Text - TextBox6.Text
                TextBox8.Text = CDbl(TextBox2.Text) + CDbl(TextBox9.Text)
                shuoming = "☆  您在" + CStr(nian1) + "年" + CStr(yue1) + "月" + CStr(ri1) + "日存入整存整取" + ComboBox2.Text + "期储蓄" + TextBox2.Text + "元，到期时间为" + CStr(daoqi.Date) + "，在" + CStr(nian2) + "年" + CStr(yue2) + "月" + CStr(ri2) + "日取款时应得利息为" + TextBox9.Text + "元"
            Case "零存整取"
                ' Before maturity, m = tian \ 30 whole months have passed and m + 1 deposits were
                ' made. TextBox5 is the balance and TextBox4 the product sum monthly * (m + 1)(m +
                ' 2) / 2. Interest is that sum over the leftover days plus the completed months'
                ' sum monthly * m(m + 1) / 2, both at the demand rate.
                If tian < cunqi * 30 Then
                    TextBox5.Text = TextBox2.Text * (tian \ 30 + 1)
                    TextBox4.Text = TextBox2.Text * (tian \ 30 + 1) * (tian \ 30 + 2) / 2
                    TextBox7.Text = Math.Round(TextBox4.Text * TextBox3.Text * (tian Mod 30) / 36000 + TextBox3.Text * TextBox2.Text * (tian \ 30 + 1) * (tian \ 30) / 2400, 2)
                Else
                    ' At maturity, the product sum monthly * n(n + 1) / 2 earns one month of the
                    ' fixed rate per unit, plus demand interest on the overdue days. For example,
                    ' 100 a month for 12 months gives balance 1200, sum 7800 and 7800 * 1.71 /
                    ' 1200 ≈ 11.1.
                    TextBox5.Text = TextBox2.Text * cunqi
                    TextBox4.Text = TextBox2.Text * cunqi * (cunqi + 1) / 2
                    TextBox7.Text = Math.Round(TextBox4.Text * (TextBox1.Text / 1200 + (tian - cunqi * 30) * TextBox3.Text / 36000), 2)
                End If
                TextBox6.Text = Math.Round(TextBox7.Text * 0.2, 2)
                TextBox9.Text = TextBox7.Text - TextBox6.Text
                ' The total adds net interest to the deposited balance, not to one month's amount.
                TextBox8.Text = CDbl(TextBox5.Text) + CDbl(TextBox9.Text)
                shuoming = "☆  您在" + CStr(nian1) + "年" + CStr(yue1) + "月" + CStr(ri1) + "日存入零存整取" + ComboBox2.Text + "期储蓄，月存额为" + TextBox2.Text + "元，到期时间为" + CStr(daoqi.Date) + "，在" + CStr(nian2) + "年" + CStr(yue2) + "月" + CStr(ri2) + "日取款时应得利息为" + TextBox9.Text + "元"
            Case "存本取息"
                ' The term must split evenly into payout periods. Otherwise the sub returns
                ' without results and bian stays True, so OK copies nothing.
                If cunqi Mod TextBox3.Text <> 0 Then
                    Exit Sub
                End If
                ' Per-period interest and its 20% tax: 10000 at 1.71 paid every 3 months gives
                ' 10000 * 3 * 1.71 / 1200 = 42.75 and a tax of 8.55.
                TextBox5.Text = Math.Round(TextBox2.Text * TextBox3.Text * TextBox1.Text / 1200, 2)
                TextBox4.Text = Math.Round(TextBox5.Text * 0.2, 2)
                ' Early withdrawal drops the periodic payouts and pays taxed demand interest on
                ' all days. At maturity, the net payout times cunqi / period (4 periods in the
                ' example, 136.8) is added to taxed demand interest on the overdue days.
                If tian < cunqi * 30 Then
                    TextBox7.Text = 0
                    TextBox6.Text = 0
                    TextBox9.Text = Math.Round(TextBox2.Text * lilvh * tian / 36000 * 0.8, 2)
                Else
                    TextBox7.Text = Math.Round(TextBox2.Text * lilvh * (tian - cunqi * 30) / 36000, 2)
                    TextBox6.Text = Math.Round(TextBox7.Text * 0.2, 2)
                    TextBox9.Text = (TextBox5.Text - TextBox4.Text) * (cunqi / TextBox3.Text) + TextBox7.Text - TextBox6.Text
                End If
                TextBox8.Text = CDbl(TextBox2.Text) + CDbl(TextBox9.Text)
                shuoming = "☆  您在" + CStr(nian1) + "年" + CStr(yue1) + "月" + CStr(ri1) + "日存入存本取息" + ComboBox2.Text + "期储蓄" + TextBox2.Text + "元，到期时间为" + CStr(daoqi.Date) + "每期支取利息" + TextBox5.Text + "元，在" + CStr(nian2) + "年" + CStr(yue2) + "月" + CStr(ri2) + "日取款时应得利息总和为" + TextBox9.Text + "元"
        End Select
        ' Cleared last, after the TextChanged events raised above, so OK will copy these results.
        bian = False
        Exit Sub
L0:
        MsgBox("请填入纯数字！", MsgBoxStyle.Exclamation)
    End Sub

    Private Sub Dialog5_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The term box stays off until a kind that uses terms is picked.
        ComboBox2.Enabled = False '窗体载入时禁用第二个选项框
    End Sub

    ''' <summary>
    ''' Only these three boxes set the flag; edits to the other boxes do not force recalculation.
    ''' </summary>
    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged, TextBox3.TextChanged, TextBox2.TextChanged
        bian = True '只要内容改变，则重新计算
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click '更改利率
        On Error GoTo L0
        ' The edited TextBox1 value goes into the rate field for the current kind and term, so
        ' later CB2bian lookups and calculations use it. 定活两便 and unmatched terms have no branch
        ' and change nothing.
        If ComboBox1.Text = "活期储蓄" Then
            lilvh = Val(TextBox1.Text)
        ElseIf ComboBox1.Text = "整存整取" Then
            Select Case ComboBox2.Text
                Case "三月"
                    lilvdbb = Val(TextBox1.Text)
                Case "半年"
                    lilvdb = Val(TextBox1.Text)
                Case "一年"
                    lilvd1 = Val(TextBox1.Text)
                Case "二年"
                    lilvd2 = Val(TextBox1.Text)
                Case "三年"
                    lilvd3 = Val(TextBox1.Text)
                Case "五年"
                    lilvd5 = Val(TextBox1.Text)
            End Select
        ElseIf ComboBox1.Text = "零存整取" Or ComboBox1.Text = "存本取息" Then
            Select Case ComboBox2.Text
                Case "一年"
                    lilvl1 = Val(TextBox1.Text)
                Case "三年"
                    lilvl3 = Val(TextBox1.Text)
                Case "五年"
                    lilvl5 = Val(TextBox1.Text)
            End Select
        End If
        Exit Sub
L0:
        MsgBox("请填入纯数字！", MsgBoxStyle.Exclamation)
    End Sub
End Class
