' Turns keyboard and mouse input into calculator actions. It keeps a per-bracket-depth,
' three-level set of pending operations that applies powers before "*", "/" and "\", and those
' before "+" and "-". Keys reaching Check1 are decoded into a modifier state and sent to the same
' routines the buttons call. Each digit button either enters its digit or, while Check1 is
' checked, copies one History slot into Text1 and unchecks Check1. The digit routines share
' form-level state with the operator path: clear makes the next digit replace Text2, shuanshi
' restarts the entry, Textcl and _exponentText cap length and exponent, and yunsuan folds Text2
' into the operations pending at _bracketDepth. Label8 acts as a hint line that the mouse-move
' handlers rewrite.
Partial Friend Class CalculatorForm
	Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Folds the operand t into the operations pending at the current bracket depth, records fu as
    ''' the new pending operator and leaves any collapsed value in t. Level 3 holds a pending "^",
    ''' level 2 a pending "*", "/" or "\", and level 1 a pending "+" or "-". An incoming operator
    ''' first collapses every level of equal or higher precedence. Example 2+3*4: "+" stores 2 at
    ''' level 1, "*" stores 3 at level 2, and any other fu then gives 3*4=12, then 2+12=14 in t, and
    ''' empties all three levels.
    ''' </summary>
    Sub yunsuan(ByRef fu As String, ByRef t As String)
        ' Any run-time failure jumps to the handler, which shows an exclamation message box;
        ' examples are a non-numeric t in CDbl or "\" by zero. Levels updated before the failure
        ' stay as they are.
        On Error GoTo l
        Dim e As Short
        ' All six arrays are indexed by the bracket depth, so operations pending at different
        ' depths are kept apart.
        e = _bracketDepth
        If fu = "^" Then
            ' A pending power is applied before the new one is stored, so powers chain left to
            ' right: 2^3^2 becomes 8 when the second "^" arrives and 64 when the expression is
            ' collapsed.
            If yunsuanfu3(e) = "^" Then '先运算乘方再运算其他
                t = yunsuanshu3(e) ^ CDbl(t)
            End If
            yunsuanfu3(e) = fu
            yunsuanshu3(e) = CDbl(t)
        ElseIf fu = "*" Or fu = "/" Or fu = "\" Then
            If yunsuanfu3(e) = "^" Then '先运算乘方再运算其他
                t = yunsuanshu3(e) ^ CDbl(t)
            End If
            ' Resetting level 3 to "" and 1 marks it empty; the stored 1 is read only while a "^"
            ' is pending, so it never reaches a result.
            yunsuanfu3(e) = ""
            yunsuanshu3(e) = 1
            If yunsuanfu2(e) = "*" Then
                t = yunsuanshu2(e) * CDbl(t)
            ElseIf yunsuanfu2(e) = "/" Then
                t = yunsuanshu2(e) / CDbl(t)
            ElseIf yunsuanfu2(e) = "\" Then
                ' "\" converts both operands to Long before dividing, so 7\2 gives 3, and a
                ' divisor such as 0.4 that converts to 0 raises the error handled at the label.
                t = yunsuanshu2(e) \ CDbl(t)
            End If
            yunsuanfu2(e) = fu
            yunsuanshu2(e) = CDbl(t)
        ElseIf fu = "+" Or fu = "-" Then
            If yunsuanfu3(e) = "^" Then '先运算乘方再运算其他
                t = yunsuanshu3(e) ^ CDbl(t)
            End If
            yunsuanfu3(e) = ""
            yunsuanshu3(e) = 1
            If yunsuanfu2(e) = "*" Then
                t = yunsuanshu2(e) * CDbl(t)
            ElseIf yunsuanfu2(e) = "/" Then
                t = yunsuanshu2(e) / CDbl(t)
            ElseIf yunsuanfu2(e) = "\" Then
                t = yunsuanshu2(e) \ CDbl(t)
            End If
            yunsuanfu2(e) = ""
            yunsuanshu2(e) = 1
            If yunsuanfu1(e) = "+" Then  '然后运算加减
                t = yunsuanshu1(e) + CDbl(t)
            ElseIf yunsuanfu1(e) = "-" Then
                t = yunsuanshu1(e) - CDbl(t)
            End If
            yunsuanfu1(e) = fu
            yunsuanshu1(e) = CDbl(t)
        Else
            If yunsuanfu3(e) = "^" Then '先运算乘方再运算其他
                t = yunsuanshu3(e) ^ CDbl(t)
            End If
            yunsuanfu3(e) = ""
            yunsuanshu3(e) = 1
            If yunsuanfu2(e) = "*" Then
                t = yunsuanshu2(e) * CDbl(t)
            ElseIf yunsuanfu2(e) = "/" Then
                t = yunsuanshu2(e) / CDbl(t)
            ElseIf yunsuanfu2(e) = "\" Then
                t = yunsuanshu2(e) \ CDbl(t)
            End If
            yunsuanfu2(e) = ""
            yunsuanshu2(e) = 1
            If yunsuanfu1(e) = "+" Then  '然后运算加减
                t = yunsuanshu1(e) + CDbl(t)
            ElseIf yunsuanfu1(e) = "-" Then
                t = yunsuanshu1(e) - CDbl(t)
            End If
            yunsuanfu1(e) = ""
            yunsuanshu1(e) = 0
        End If
        ' Keeps the normal path from falling into the error message.
        Exit Sub
l:
        MsgBox("运算错误！", MsgBoxStyle.Exclamation)
    End Sub
    ''' <summary>
    ''' Plain letters are the keys' shortcuts, so a menu mnemonic is taken only with Alt held, as
    ''' on Windows; Mono's MenuStrip would otherwise take T, E or F without it.
    ''' </summary>
    Protected Overrides Function ProcessMnemonic(ByVal charCode As Char) As Boolean
        ' AndAlso skips the base call when Alt is not held and returns False, so the character is
        ' not consumed as a mnemonic.
        Return (Control.ModifierKeys And Keys.Alt) = Keys.Alt AndAlso MyBase.ProcessMnemonic(charCode)
    End Function
    ''' <summary>
    ''' Runs for keys pressed while Check1 has focus and calls the same routines as the buttons.
    ''' Combinations with Ctrl or Alt match neither branch and do nothing.
    ''' </summary>
    Private Sub Check1_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Check1.KeyDown
        Dim KeyCode As Short = eventArgs.KeyCode
        ' KeyData carries the modifier flags above the low 16 bits (Shift &H10000, Control
        ' &H20000, Alt &H40000), so integer division leaves only them: Shift+9 is &H10039 and
        ' gives 1, while Ctrl+Shift gives 3.
        Dim Shift As Short = eventArgs.KeyData \ &H10000
        ' With Shift alone, Shift+9, Shift+0 and Shift+8 call the same handlers as Oem4, Oem6 and
        ' Multiply below. Shifted letters call counterparts of their plain action, such as A to F
        ' storing the memories that the plain letters recall.
        If Shift = 1 Then
            Select Case KeyCode
                Case Keys.D1 'jiecheng
                    Com_jiecheng_Ck()
                Case Keys.OemMinus 'zhengfu
                    Com_zhengfu_Ck()
                ' Shift+Oemplus and plain Oemplus both call ApplyAdd, so that key adds with or
                ' without Shift.
                Case Keys.Oemplus 'jia
                    ApplyAdd()
                Case Keys.D9 'left
                    Com_left_Ck()
                Case Keys.D0 'right
                    Com_right_Ck()
                Case Keys.D8 'cheng
                    Com_cheng_Ck()
                Case Keys.D6 'chengfang
                    Com_chengfang_Ck()
                Case Keys.D2 'pingfang
                    Com_pingfang_Ck()
                Case Keys.D3 'lifang
                    Com_lifang_Ck()
                ' Shift+Enter calls Com_sum_Ck and, unlike plain Enter, writes nothing to Text9.
                Case Keys.Enter
                    Com_sum_Ck()
                Case Keys.I 'asin
                    Com_asin_Ck()
                Case Keys.O 'acos
                    Com_acos_Ck()
                Case Keys.T 'atan
                    Com_atan_Ck()
                Case Keys.P 'ee
                    InsertEulerConstant()
                Case Keys.G '10x
                    PressPowerOf10()
                Case Keys.N 'ans
                    RecallLastAnswer()
                Case Keys.M 'ddd
                    ConvertDegreesToDms()
                ' Shift+Oemtilde calls ApplyScientificNegativeExponent where the plain key calls
                ' ApplyScientificExponent.
                Case Keys.Oemtilde
                    ApplyScientificNegativeExponent()
                Case Keys.L 'ex
                    ApplyExponential()
                Case Keys.A 'a
                    StoreMemoryA()
                Case Keys.B 'b
                    StoreMemoryB()
                Case Keys.C 'c
                    StoreMemoryC()
                Case Keys.D 'd
                    StoreMemoryD()
                Case Keys.E 'e
                    StoreMemoryE()
                Case Keys.F 'f
                    StoreMemoryF()
            End Select
        ElseIf Shift = 0 Then
            Select Case KeyCode
                Case Keys.Delete '撤销
                    Com_undo_Ck()
                Case Keys.Escape 'c
                    Img_Ce_Ck()
                Case Keys.Back '退格
                    Com_back_Ck()
                Case Keys.Y
                    Com_chengfang_Ck()
                Case Keys.Enter
                    Comdeng_Ck()
                    ' Built after Comdeng_Ck, the line records whatever that call leaves in Text1
                    ' and Text2. It is put in front of the old text, so Text9 lists the newest
                    ' entry first.
                    Text9.Text = Text1.Text & " = " & Text2.Text & vbNewLine & Text9.Text
                Case Keys.D1, Keys.NumPad1 '1
                    PressDigit1()
                Case Keys.D2, Keys.NumPad2 '2
                    PressDigit2()
                Case Keys.D3, Keys.NumPad3 '3
                    PressDigit3()
                Case Keys.D4, Keys.NumPad4 '4
                    PressDigit4()
                Case Keys.D5, Keys.NumPad5 '5
                    PressDigit5()
                Case Keys.D6, Keys.NumPad6 '6
                    PressDigit6()
                Case Keys.D7, Keys.NumPad7 '7
                    PressDigit7()
                Case Keys.D8, Keys.NumPad8 '8
                    PressDigit8()
                Case Keys.D9, Keys.NumPad9 '9
                    PressDigit9()
                Case Keys.D0, Keys.NumPad0 '0
                    PressDigit0()
                Case Keys.S 'abs
                    Com_abs_Ck()
                ' Comma, period and the numpad decimal key all call Com_dian_Ck, so either
                ' separator key works.
                Case Keys.Oemcomma, Keys.OemPeriod, Keys.Decimal '.
                    Com_dian_Ck()
                Case Keys.Add, Keys.Oemplus '+
                    ApplyAdd()
                Case Keys.OemMinus, Keys.Subtract '-
                    Com_jian_Ck()
                Case Keys.Multiply '*
                    Com_cheng_Ck()
                Case Keys.Oem2, Keys.Divide '/
                    ApplyDivide()
                Case Keys.Oem5 '%
                    ApplyModulo()
                Case Keys.Oem4 '(
                    Com_left_Ck()
                Case Keys.Oem6 '）
                    Com_right_Ck()
                Case Keys.P 'pai
                    InsertPi()
                Case Keys.N 'ran
                    InsertRandom()
                Case Keys.I 'sin
                    Com_sin_Ck()
                Case Keys.O 'cos
                    Com_cos_Ck()
                Case Keys.T 'tan
                    Com_tan_Ck()
                Case Keys.L 'ln
                    ApplyNaturalLog()
                Case Keys.G 'lg
                    ApplyLog10()
                Case Keys.R '倒数
                    ApplyReciprocal()
                Case Keys.A 'a
                    RecallMemoryA()
                Case Keys.B 'b
                    RecallMemoryB()
                Case Keys.C 'c
                    RecallMemoryC()
                Case Keys.D 'd
                    RecallMemoryD()
                Case Keys.E 'e
                    RecallMemoryE()
                Case Keys.F 'f
                    RecallMemoryF()
                Case Keys.Q '根号
                    ApplySquareRoot()
                Case Keys.W '介次根
                    Com_kailifang_Ck()
                Case Keys.M '度分秒
                    ConvertDmsToDegrees()
                Case Keys.F2 '积分求和
                    ' Flipping Check2 fires Check2_CheckedChanged, which swaps the L_sum caption.
                    If Check2.Checked = False Then Check2.Checked = True Else Check2.Checked = False
                ' F3 to F11 each check one option; F10 has no case and does nothing here.
                Case Keys.F3 'Rad
                    Option1.Checked = True
                Case Keys.F4 'Deg
                    Option2.Checked = True
                Case Keys.F5 'Gra
                    Option4.Checked = True
                Case Keys.F6 '普通
                    Option5.Checked = True
                Case Keys.F7 '科学
                    Option6.Checked = True
                Case Keys.F8 '二进制
                    Option7.Checked = True
                Case Keys.F9 '十进制
                    Option9.Checked = True
                Case Keys.F11 '十六进制
                    Option10.Checked = True
                Case Keys.Oemtilde '`
                    ApplyScientificExponent()
            End Select
        End If
    End Sub

    Private Sub Check1_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Check1.MouseMove
        Label8.Text = " 切换，快捷键为空格"
    End Sub

    Private Sub Check2_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Check2.CheckedChanged
        ' L_sum shows "Σ" while Check2 is unchecked and "П" while it is checked.
        If Check2.Checked = False Then L_sum.Text = "Σ" Else L_sum.Text = "П"
    End Sub

    Private Sub Check2_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Check2.MouseMove
        Label8.Text = " 切换求和或求积，快捷键为F2"
    End Sub

    ''' <summary>
    ''' Never appends a leading zero. clear is left set when the entry becomes "0", so a later
    ''' nonzero digit still replaces it. Example: after an operator clear is True, 0 shows "0" with
    ''' clear still True, and 5 then gives "5" rather than "05".
    ''' </summary>
    Private Sub PressDigit0()
        ' The first digit after shuanshi is set clears Text1, drops the flag and restarts Text2
        ' from 0, so the digit begins a new entry rather than extending the shown value.
        If shuanshi Then
            Text1.Text = ""
            shuanshi = False
            Text2.Text = 0
        End If
        ' Textcl is checked before this digit is added, so a digit is accepted while the recorded
        ' length is at most 18. The exponent test refuses a digit that would make the typed
        ' exponent 308 or more: with _exponentText "31", Val("310") is 310 and the 0 is refused,
        ' while "30" gives 300 and passes.
        If Textcl <= 18 And Val(_exponentText & 0) < 308 Then '数据转换超界
            zhengfu = True
            If Text2.Text <> "0" And clear = False Then
                Text2.Text = Text2.Text & "0"
                clear = False
            Else
                Text2.Text = 0
            End If
            ' Textcl is not updated while Option7 is checked, so the length cap keeps its last
            ' recorded value in that mode.
            If Option7.Checked = False Then
                Textcl = Len(Text2.Text)
            End If
            ' Once an exponent is being typed, each digit also goes into _exponentText, the string
            ' the 308 test reads.
            If _exponentEntered = True Then
                _exponentText = _exponentText & "0"
            End If
            dengyu = True
        End If
    End Sub
    ''' <summary>
    ''' The press image is set first. With Check1 unchecked the button enters 0; otherwise it copies
    ''' History(9) into Text1 and unchecks Check1, so each insert needs a fresh check. Buttons 1 to
    ''' 9 use History(0) to History(8), which puts 0 on the last slot.
    ''' </summary>
    Private Sub Com_0_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Digit0Button.MouseDown
        Digit0Button.Image = My.Resources.kuang2
        If Check1.Checked = False Then
            PressDigit0()
        Else
            Text1.Text = History(9)
            Check1.Checked = False
        End If
    End Sub

    Private Sub Com_0_MouseLeave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Digit0Button.MouseLeave
        Digit0Button.Image = My.Resources.NullImage
    End Sub

    ''' <summary>
    ''' Hovering shows the hover image and this button's hint in Label8; MouseLeave puts NullImage
    ''' back.
    ''' </summary>
    Private Sub Com_0_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Digit0Button.MouseMove
        Digit0Button.Image = My.Resources.kuang
        Label8.Text = " 数字键0，快捷键为0，若想插入以前算式请先选中↑"
    End Sub
    ''' <summary>
    ''' Unlike PressDigit0, the digit replaces a lone "0" and clear is always dropped afterwards.
    ''' Unlike digits 2 to 7, 1 is still entered while Option7 is checked.
    ''' </summary>
    Private Sub PressDigit1()
        If shuanshi Then
            Text1.Text = ""
            shuanshi = False
            Text2.Text = 0
        End If
        ' Val("" & 1) is 1, so with no exponent typed only the length limit can refuse the digit.
        If Textcl <= 18 And Val(_exponentText & 1) < 308 Then '数据转换超界
            zhengfu = True
            ' Worked cases: Text2 "0" gives "1" rather than "01", Text2 "12" with clear False
            ' gives "121", and any value with clear True is replaced by "1".
            If Text2.Text <> "0" And clear = False Then
                Text2.Text = Text2.Text & "1"
            Else
                Text2.Text = "1"
            End If
            clear = False
            If Option7.Checked = False Then
                Textcl = Len(Text2.Text)
            End If
            If _exponentEntered = True Then
                _exponentText = _exponentText & "1"
            End If
            dengyu = True
        End If
    End Sub

    ''' <summary>
    ''' With Check1 checked, this button inserts History(0), the first slot.
    ''' </summary>
    Private Sub Com_1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Digit1Button.MouseDown
        Digit1Button.Image = My.Resources.kuang2
        If Check1.Checked = False Then
            PressDigit1()
        Else
            Text1.Text = History(0)
            Check1.Checked = False
        End If
    End Sub

    Private Sub Com_1_MouseLeave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Digit1Button.MouseLeave
        Digit1Button.Image = My.Resources.NullImage
    End Sub

    Private Sub Com_1_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Digit1Button.MouseMove
        Digit1Button.Image = My.Resources.kuang
        Label8.Text = " 数字键1，快捷键为1，若想插入以前算式请先选中↑"
    End Sub
    ''' <summary>
    ''' Acts only when Option5 is checked and hanshu is True. It writes "10^" to Text1, puts 10 in
    ''' Text2 and hands it to yunsuan as a pending "^" at the current depth, so the next operand
    ''' becomes the exponent.
    ''' </summary>
    Private Sub PressPowerOf10()
        If Option5.Checked = True And hanshu = True Then
            If shuanshi Then
                Text1.Text = ""
                shuanshi = False
            End If
            Text1.Text = Text1.Text & "10^"
            Text2.Text = "10"
            ' Text2.Text is passed ByRef, so VB copies the property in and writes it back. If a
            ' "^" with base 2 was already pending, Text2 ends as "1024", and 1024 becomes the new
            ' base.
            yunsuan("^", Text2.Text)
            ' clear True makes the next digit replace Text2. Textcl 0 and an empty _exponentText
            ' restart the length and exponent checks for that operand.
            clear = True
            zhengfu = False
            Textcl = 0
            _operandSymbol = ""
            dengyu = True
            _exponentEntered = False
            _exponentText = ""
            hanshu = True
        End If
    End Sub

    Private Sub Com_10x_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles TenPowerButton.MouseDown
        TenPowerButton.Image = My.Resources.kuang2
        PressPowerOf10()
    End Sub

    Private Sub Com_10x_MouseLeave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TenPowerButton.MouseLeave
        TenPowerButton.Image = My.Resources.NullImage
    End Sub

    Private Sub Com_10x_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles TenPowerButton.MouseMove
        TenPowerButton.Image = My.Resources.kuang
        Label8.Text = " 10的x次方，快捷键为Shift+G"
    End Sub
    ''' <summary>
    ''' Ignored entirely while Option7 is checked; otherwise it follows PressDigit1 and updates
    ''' Textcl on every accepted digit.
    ''' </summary>
    Private Sub PressDigit2()
        If Option7.Checked = False Then
            If shuanshi Then
                Text1.Text = ""
                shuanshi = False
                Text2.Text = 0
            End If
            ' With _exponentText "30", Val("302") is 302 and 2 is accepted; with "31", Val("312")
            ' fails.
            If Textcl <= 18 And Val(_exponentText & 2) < 308 Then '数据转换超界
                zhengfu = True
                If Text2.Text <> "0" And clear = False Then
                    Text2.Text = Text2.Text & "2"
                Else
                    Text2.Text = "2"
                End If
                clear = False
                Textcl = Len(Text2.Text)
                If _exponentEntered = True Then
                    _exponentText = _exponentText & "2"
                End If
                dengyu = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' With Check1 checked, this button inserts History(1).
    ''' </summary>
    Private Sub Com_2_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Digit2Button.MouseDown
        Digit2Button.Image = My.Resources.kuang2
        If Check1.Checked = False Then
            PressDigit2()
        Else
            Text1.Text = History(1)
            Check1.Checked = False
        End If
    End Sub

    Private Sub Com_2_MouseLeave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Digit2Button.MouseLeave
        Digit2Button.Image = My.Resources.NullImage
    End Sub

    Private Sub Com_2_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Digit2Button.MouseMove
        Digit2Button.Image = My.Resources.kuang
        Label8.Text = " 数字键2，快捷键为2，若想插入以前算式请先选中↑"
    End Sub
    ''' <summary>
    ''' Same rules as PressDigit2 with the digit 3, including being ignored while Option7 is
    ''' checked.
    ''' </summary>
    Private Sub PressDigit3()
        If Option7.Checked = False Then
            If shuanshi Then
                Text1.Text = ""
                shuanshi = False
                Text2.Text = 0
            End If
            ' With _exponentText "30", Val("303") is 303, under 308, so 3 is accepted.
            If Textcl <= 18 And Val(_exponentText & 3) < 308 Then '数据转换超界
                zhengfu = True
                If Text2.Text <> "0" And clear = False Then
                    Text2.Text = Text2.Text & "3"
                Else
                    Text2.Text = "3"
                End If
                clear = False
                Textcl = Len(Text2.Text)
                If _exponentEntered = True Then
                    _exponentText = _exponentText & "3"
                End If
                dengyu = True
            End If
        End If
    End Sub

    Private Sub Com_3_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Digit3Button.MouseDown
        Digit3Button.Image = My.Resources.kuang2
        If Check1.Checked = False Then
            PressDigit3()
        Else
            ' With Check1 checked, this button inserts History(2).
            Text1.Text = History(2)
            Check1.Checked = False
        End If
    End Sub

    Private Sub Com_3_MouseLeave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Digit3Button.MouseLeave
        Digit3Button.Image = My.Resources.NullImage
    End Sub

    Private Sub Com_3_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Digit3Button.MouseMove
        Digit3Button.Image = My.Resources.kuang
        Label8.Text = " 数字键3，快捷键为3，若想插入以前算式请先选中↑"
    End Sub
    ''' <summary>
    ''' Same rules as PressDigit2 with the digit 4.
    ''' </summary>
    Private Sub PressDigit4()
        If Option7.Checked = False Then
            If shuanshi Then
                Text1.Text = ""
                shuanshi = False
                Text2.Text = 0
            End If
            ' With _exponentText "30", Val("304") is 304 and 4 is accepted.
            If Textcl <= 18 And Val(_exponentText & 4) < 308 Then '数据转换超界
                zhengfu = True
                If Text2.Text <> "0" And clear = False Then
                    Text2.Text = Text2.Text & "4"
                Else
                    Text2.Text = "4"
                End If
                clear = False
                Textcl = Len(Text2.Text)
                If _exponentEntered = True Then
                    _exponentText = _exponentText & "4"
                End If
                dengyu = True
            End If
        End If
    End Sub

    Private Sub Com_4_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Digit4Button.MouseDown
        Digit4Button.Image = My.Resources.kuang2
        If Check1.Checked = False Then
            PressDigit4()
        Else
            ' With Check1 checked, this button inserts History(3).
            Text1.Text = History(3)
            Check1.Checked = False
        End If
    End Sub

    Private Sub Com_4_MouseLeave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Digit4Button.MouseLeave
        Digit4Button.Image = My.Resources.NullImage
    End Sub

    Private Sub Com_4_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Digit4Button.MouseMove
        Digit4Button.Image = My.Resources.kuang
        Label8.Text = " 数字键4，快捷键为4，若想插入以前算式请先选中↑"
    End Sub
    ''' <summary>
    ''' Same rules as PressDigit2 with the digit 5.
    ''' </summary>
    Private Sub PressDigit5()
        If Option7.Checked = False Then
            If shuanshi Then
                Text1.Text = ""
                shuanshi = False
                Text2.Text = 0
            End If
            ' With _exponentText "30", Val("305") is 305 and 5 is accepted.
            If Textcl <= 18 And Val(_exponentText & 5) < 308 Then '数据转换超界
                zhengfu = True
                If Text2.Text <> "0" And clear = False Then
                    Text2.Text = Text2.Text & "5"
                Else
                    Text2.Text = "5"
                End If
                clear = False
                Textcl = Len(Text2.Text)
                If _exponentEntered = True Then
                    _exponentText = _exponentText & "5"
                End If
                dengyu = True
            End If
        End If
    End Sub

    Private Sub Com_5_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Digit5Button.MouseDown
        Digit5Button.Image = My.Resources.kuang2
        If Check1.Checked = False Then
            PressDigit5()
        Else
            ' With Check1 checked, this button inserts History(4).
            Text1.Text = History(4)
            Check1.Checked = False
        End If
    End Sub

    Private Sub Com_5_MouseLeave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Digit5Button.MouseLeave
        Digit5Button.Image = My.Resources.NullImage
    End Sub

    Private Sub Com_5_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Digit5Button.MouseMove
        Digit5Button.Image = My.Resources.kuang
        Label8.Text = " 数字键5，快捷键为5，若想插入以前算式请先选中↑"
    End Sub
    ''' <summary>
    ''' Same rules as PressDigit2 with the digit 6.
    ''' </summary>
    Private Sub PressDigit6()
        If Option7.Checked = False Then
            If shuanshi Then
                Text1.Text = ""
                shuanshi = False
                Text2.Text = 0
            End If
            ' With _exponentText "30", Val("306") is 306 and 6 is accepted.
            If Textcl <= 18 And Val(_exponentText & 6) < 308 Then '数据转换超界
                zhengfu = True
                If Text2.Text <> "0" And clear = False Then
                    Text2.Text = Text2.Text & "6"
                Else
                    Text2.Text = "6"
                End If
                clear = False
                Textcl = Len(Text2.Text)
                If _exponentEntered = True Then
                    _exponentText = _exponentText & "6"
                End If
                dengyu = True
            End If
        End If
    End Sub

    Private Sub Com_6_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Digit6Button.MouseDown
        Digit6Button.Image = My.Resources.kuang2
        If Check1.Checked = False Then
            PressDigit6()
        Else
            ' With Check1 checked, this button inserts History(5).
            Text1.Text = History(5)
            Check1.Checked = False
        End If
    End Sub

    Private Sub Com_6_MouseLeave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Digit6Button.MouseLeave
        Digit6Button.Image = My.Resources.NullImage
    End Sub

    Private Sub Com_6_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Digit6Button.MouseMove
        Digit6Button.Image = My.Resources.kuang
        Label8.Text = " 数字键6，快捷键为6，若想插入以前算式请先选中↑"
    End Sub
    ''' <summary>
    ''' Same rules as PressDigit2 with the digit 7.
    ''' </summary>
    Private Sub PressDigit7()
        If Option7.Checked = False Then
            If shuanshi Then
                Text1.Text = ""
                shuanshi = False
                Text2.Text = 0
            End If
            ' With _exponentText "30", Val("307") is 307, the largest exponent this test lets
            ' through after "30".
            If Textcl <= 18 And Val(_exponentText & 7) < 308 Then '数据转换超界
                zhengfu = True
                If Text2.Text <> "0" And clear = False Then
                    Text2.Text = Text2.Text & "7"
                Else
                    Text2.Text = "7"
                End If
                clear = False
                Textcl = Len(Text2.Text)
                If _exponentEntered = True Then
                    _exponentText = _exponentText & "7"
                End If
                dengyu = True
            End If
        End If
    End Sub

    Private Sub Com_7_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Digit7Button.MouseDown
        Digit7Button.Image = My.Resources.kuang2
        If Check1.Checked = False Then
            PressDigit7()
        Else
            ' With Check1 checked, this button inserts History(6).
            Text1.Text = History(6)
            Check1.Checked = False
        End If
    End Sub

    Private Sub Com_7_MouseLeave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Digit7Button.MouseLeave
        Digit7Button.Image = My.Resources.NullImage
    End Sub

    Private Sub Com_7_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Digit7Button.MouseMove
        Digit7Button.Image = My.Resources.kuang
        Label8.Text = " 数字键7，快捷键为7，若想插入以前算式请先选中↑"
    End Sub
    ''' <summary>
    ''' Accepted only while Option4 or Option5 is checked, a different gate from the Option7 test
    ''' used for 2 to 7.
    ''' </summary>
    Private Sub PressDigit8()
        If Option4.Checked = True Or Option5.Checked = True Then
            If shuanshi Then
                Text1.Text = ""
                shuanshi = False
                Text2.Text = 0
            End If
            ' With _exponentText "30", Val("308") is exactly 308, so 8 is refused and the exponent
            ' stays at 30.
            If Textcl <= 18 And Val(_exponentText & 8) < 308 Then '数据转换超界
                zhengfu = True
                If Text2.Text <> "0" And clear = False Then
                    Text2.Text = Text2.Text & "8"
                Else
                    Text2.Text = "8"
                End If
                clear = False
                Textcl = Len(Text2.Text)
                If _exponentEntered = True Then
                    _exponentText = _exponentText & "8"
                End If
                dengyu = True
            End If
        End If
    End Sub
End Class
