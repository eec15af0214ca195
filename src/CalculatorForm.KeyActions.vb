' Handles a calculator form's keys for the memory slots D, E and F, plus and minus, the decimal
' point, brackets and one-argument functions, along with degree/DMS conversion and
' permutation/combination counts. Most keys act only while Option5 is checked: they read the value
' in Text2, append a readable trail of the expression to Text1, and log results newest-first in
' Text9. The keys coordinate through shared flags. shuanshi wipes the old trail on the next key,
' and Textcl gates further entry. hanshu lets bracket and function keys act only after an
' operator, and _operandSymbol stands in the trail for the number. Bracket and function keys push
' a level by growing _bracketDepth together with the per-level arrays, while plus, minus and e^x
' hand their operator and value to yunsuan.
Partial Class CalculatorForm
    Inherits System.Windows.Forms.Form
    '储存器一
    '运算符
    Public WithEvents Text1 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' When checked, the keys compute with the number in Text2; with Option4 checked instead, the
    ''' D, E and F keys only append their letter and the other Option5-guarded keys do nothing.
    ''' </summary>
    Public WithEvents Option5 As System.Windows.Forms.RadioButton
    Public WithEvents Option4 As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' Holds the entry being typed and each result; keys read it back through implicit
    ''' string-to-number conversion, so in methods with On Error any non-numeric text is reported by
    ''' a message box.
    ''' </summary>
    Public WithEvents Text2 As System.Windows.Forms.TextBox
#Region "存储器1"
    '存储器D
    Private Sub RecallMemoryD()
        ' Recall replaces Text2 only while Textcl is 19 or less; setting it to 20 then makes
        ' another recall, π, e and the decimal point do nothing until an operator puts Textcl back
        ' to 0.
        If Option5.Checked Then
            ' A pending shuanshi means Text1 still holds a finished calculation, so the trail is
            ' wiped before new input; every key below repeats this step.
            If shuanshi = True Then
                Text1.Text = ""
                shuanshi = False
            End If
            If Textcl <= 19 Then
                Text2.Text = _memoryD
                Textcl = 20
                zhengfu = True
                dengyu = True
                _exponentEntered = False
                _exponentText = ""
            End If
        ElseIf Option4.Checked Then
            ' Here the key appends the letter D to the entry instead of recalling the slot.
            Text2.Text = Text2.Text + "D"
        End If
    End Sub
    Private Sub StoreMemoryD()
        ' The displayed text is stored unchanged, whatever mode it was typed in, and logged at the
        ' top of Text9 so the newest entry comes first.
        _memoryD = Text2.Text
        Text9.Text = "存储器值：D = " + _memoryD + vbCrLf + Text9.Text
    End Sub
    '存储器E
    Private Sub RecallMemoryE()
        ' Same steps as RecallMemoryD, using slot E.
        If Option5.Checked Then
            If shuanshi = True Then
                Text1.Text = ""
                shuanshi = False
            End If
            If Textcl <= 19 Then
                Text2.Text = _memoryE
                Textcl = 20
                zhengfu = True
                dengyu = True
                _exponentEntered = False
                _exponentText = ""
            End If
        ElseIf Option4.Checked Then
            Text2.Text = Text2.Text + "E"
        End If
    End Sub
    Private Sub StoreMemoryE()
        _memoryE = Text2.Text
        Text9.Text = "存储器值：E = " + _memoryE + vbCrLf + Text9.Text
    End Sub
    '存储器F
    Private Sub RecallMemoryF()
        ' Same steps as RecallMemoryD, using slot F.
        If Option5.Checked Then
            If shuanshi = True Then
                Text1.Text = ""
                shuanshi = False
            End If
            If Textcl <= 19 Then
                Text2.Text = _memoryF
                Textcl = 20
                zhengfu = True
                dengyu = True
                _exponentEntered = False
                _exponentText = ""
            End If
        ElseIf Option4.Checked Then
            Text2.Text = Text2.Text + "F"
        End If
    End Sub
    Private Sub StoreMemoryF()
        _memoryF = Text2.Text
        Text9.Text = "存储器值：F = " + _memoryF + vbCrLf + Text9.Text
    End Sub
#End Region
#Region "3元运算函数"
    '左括号
    Private Sub Com_left_Ck()
        ' Opening a bracket is refused right after a function result, because hanshu stays False
        ' until plus or minus sets it back.
        If Option5.Checked And hanshu = True Then
            If shuanshi = True Then
                Text1.Text = ""
                shuanshi = False
            End If
            Text1.Text = Text1.Text + "("
            Text2.Text = 0
            _bracketDepth += 1
            ' All seven per-level arrays are resized together so index _bracketDepth is valid in
            ' each; Preserve keeps the outer levels' pending operators and operands.
            ReDim Preserve _bracketOperators(_bracketDepth), yunsuanfu1(_bracketDepth), yunsuanfu2(_bracketDepth), yunsuanfu3(_bracketDepth), yunsuanshu1(_bracketDepth), yunsuanshu2(_bracketDepth), yunsuanshu3(_bracketDepth)
            ' The new level starts with no pending operators, 0 in the first operand slot and 1 in
            ' the other two.
            yunsuanfu1(_bracketDepth) = ""
            yunsuanfu2(_bracketDepth) = ""
            yunsuanfu3(_bracketDepth) = ""
            yunsuanshu1(_bracketDepth) = 0
            yunsuanshu2(_bracketDepth) = 1
            yunsuanshu3(_bracketDepth) = 1
            _operandSymbol = ""
            dengyu = True
            _exponentEntered = False
            _exponentText = ""
            ' Textcl 0 re-opens entry for the value inside the bracket.
            Textcl = 0
        End If
    End Sub
    '加法
    Private Sub ApplyAdd()
        On Error GoTo 1
        If Option5.Checked Then
            If shuanshi = True Then
                Text1.Text = ""
                shuanshi = False
            End If
            ' The digits are written only when nothing else stands for them: after a closing
            ' bracket the group is already in Text1, and a set _operandSymbol is written in their
            ' place.
            If (Microsoft.VisualBasic.Right(Text1.Text, 1) = ")") Then
                Text1.Text = Text1.Text + "+"
            ElseIf _operandSymbol <> "" Then
                Text1.Text = Text1.Text + _operandSymbol + "+"
            Else
                ' Negative operands are wrapped so the trail stays readable: Text2 "-3" appends
                ' "(-3)+" rather than "-3+".
                If Text2.Text < 0 Then
                    Text1.Text = Text1.Text + "(" + Text2.Text + ")+"
                Else
                    Text1.Text = Text1.Text + Text2.Text + "+"
                End If
            End If
            yunsuan("+", Text2.Text)
            ' clear makes the next decimal point start a fresh "0.", Textcl 0 re-opens entry, and
            ' hanshu True re-enables bracket and function keys after the operator.
            clear = True
            zhengfu = False
            Textcl = 0
            _operandSymbol = ""
            dengyu = True
            _exponentEntered = False
            _exponentText = ""
            hanshu = True
        End If
        Exit Sub
1:      MsgBox("加法错误！", MsgBoxStyle.Exclamation)
    End Sub
    '减法
    Private Sub Com_jian_Ck()
        ' Mirrors ApplyAdd with the minus operator, including the same three trail cases and the
        ' negative-operand brackets.
        On Error GoTo 1
        If Option5.Checked Then
            If shuanshi = True Then
                Text1.Text = ""
                shuanshi = False
            End If
            If (Microsoft.VisualBasic.Right(Text1.Text, 1) = ")") Then
                Text1.Text = Text1.Text + "-"
            ElseIf _operandSymbol <> "" Then
                Text1.Text = Text1.Text + _operandSymbol + "-"
            Else
                If Text2.Text < 0 Then
                    Text1.Text = Text1.Text + "(" + Text2.Text + ")-"
                Else
                    Text1.Text = Text1.Text + Text2.Text + "-"
                End If
            End If
            yunsuan("-", Text2.Text)
            clear = True
            zhengfu = False
            Textcl = 0
            _operandSymbol = ""
            dengyu = True
            _exponentEntered = False
            _exponentText = ""
            hanshu = True
        End If
        Exit Sub
1:      MsgBox("减法错误！", MsgBoxStyle.Exclamation)
    End Sub
    '小数点
    Private Sub Com_dian_Ck()
        If Option5.Checked Then
            ' A point is accepted only while Textcl is 15 or less, so none can follow a recall,
            ' constant or function result that set it to 20.
            If Textcl <= 15 Then
                If shuanshi = True Then
                    ' After a finished calculation the entry also restarts from 0 before the point
                    ' is placed.
                    Text1.Text = "" : shuanshi = False : Text2.Text = 0
                End If
                zhengfu = True
                ' After an operator the display is due to be replaced, so the point starts a fresh
                ' "0." instead of extending the old value. A point already shown is not doubled.
                If clear = True Then
                    Text2.Text = "0."
                ElseIf Text2.Text - Math.Truncate(CDbl(Text2.Text)) = 0 And _exponentEntered = False And InStr(Text2.Text, ".") = 0 Then
                    Text2.Text = Text2.Text + "."
                End If
                ' Once cleared, later points are checked against the current entry instead of
                ' restarting it.
                clear = False
                dengyu = True
            End If
        End If
    End Sub
#End Region
#Region "函数"
    '倒数
    Private Sub ApplyReciprocal()
        '1/x
        On Error GoTo 1
        ' Needs hanshu True, so a reciprocal cannot follow another function result directly; this
        ' key sets hanshu False itself.
        If Option5.Checked And hanshu = True Then
            If shuanshi = True Then
                Text1.Text = ""
                shuanshi = False
            End If
            If _operandSymbol <> "" Then
                ' The trail shows the symbol when one is set, e.g. "(1/π)", otherwise the digits,
                ' e.g. "(1/4)".
                Text1.Text = Text1.Text + "(1/" + _operandSymbol + ")"
            Else
                Text1.Text = Text1.Text + "(1/" + Text2.Text + ")"
            End If
            ' Text2 is converted implicitly, so "4" gives 0.25 and non-numeric text jumps to the
            ' handler.
            Text2.Text = 1 / Text2.Text
            ' Textcl 20 keeps the point, recall and constant keys from altering the computed
            ' result.
            Textcl = 20
            zhengfu = False
            _operandSymbol = ""
            dengyu = True
            _exponentEntered = False
            _exponentText = ""
            hanshu = False
        End If
        Exit Sub
1:      MsgBox("倒数错误！", MsgBoxStyle.Exclamation)
    End Sub
    '开方
    Private Sub Com_kailifang_Ck()
        '∛
        On Error GoTo 1
        If Option5.Checked Then
            If shuanshi = True Then
                Text1.Text = ""
                shuanshi = False
            End If
            ' A negative Double raised to a fractional power gives NaN, so the negative branch
            ' roots the magnitude and restores the sign: -8 yields -(8^(1/3)), about -2.
            If Text2.Text >= 0 Then
                If _operandSymbol <> "" Then
                    Text1.Text = Text1.Text + _operandSymbol + "^(1/3)"
                Else
                    Text1.Text = Text1.Text + Text2.Text + "^(1/3)"
                End If
                Text2.Text = Text2.Text ^ (1 / 3)
            Else
                ' A negative operand is always written bracketed, e.g. "(-8)^(1/3)", even when a
                ' symbol is set.
                Text1.Text = Text1.Text + "(" + Text2.Text + ")^(1/3)"
                Text2.Text = -((-Text2.Text) ^ (1 / 3))
                zhengfu = False
            End If
            Textcl = 20
            ' The single space stops the next plus or minus from writing the digits again: after 8
            ' and this key the trail is "8^(1/3)" and Text2 holds about 2, so plus appends " +"
            ' rather than "2+".
            _operandSymbol = " "
            dengyu = True
            _exponentEntered = False
            _exponentText = ""
            hanshu = False
        End If
        Exit Sub
1:      MsgBox("开立方错误！", MsgBoxStyle.Exclamation)
    End Sub
    '立方
    Private Sub Com_lifang_Ck()
        '^3
        On Error GoTo 1
        ' Unlike the reciprocal, the cube and cube root keys do not check hanshu, so they can act
        ' on a function result directly.
        If Option5.Checked Then
            If shuanshi = True Then
                Text1.Text = ""
                shuanshi = False
            End If
            If _operandSymbol <> "" Then
                Text1.Text = Text1.Text + _operandSymbol + "^3"
            Else
                Text1.Text = Text1.Text + Text2.Text + "^3"
            End If
            Textcl = 20
            Text2.Text = Math.Pow(Text2.Text, 3)
            zhengfu = False
            ' Same space marker as the cube root key, so "2^3" is not followed by the digits of 8.
            _operandSymbol = " "
            dengyu = True
            _exponentEntered = False
            _exponentText = ""
            hanshu = False
        End If
        Exit Sub
1:      MsgBox("立方错误！", MsgBoxStyle.Exclamation)
    End Sub
    '阶乘
    Private Sub Com_jiecheng_Ck()
        '!
        On Error GoTo 1
        If Option5.Checked Then
            Dim Textin As Byte
            Dim Textab As Object
            If shuanshi = True Then
                Text1.Text = ""
                shuanshi = False
            End If
            ' Int gives the whole part, so the equality test below rejects fractions: 5.5 floors
            ' to 5, which differs, and goes to the overflow message.
            Textab = Int(CDbl(Text2.Text))
            ' 170 is the largest argument whose factorial fits a Double, and the range also keeps
            ' the value inside the Byte Textin.
            If Textab <= 170 And Textab >= 0 And Textab = CDbl(Text2.Text) Then
                Textin = Text2.Text
                If Option5.Checked Then
                    Text1.Text = Text1.Text & Textin & "!"
                    Text2.Text = Jiecheng(Textin)
                    zhengfu = False
                    Textcl = 20
                    _operandSymbol = " "
                End If
            Else
                ' Out-of-range or fractional input resets the entry to 0 before the message, and
                ' the flag updates below still run.
                Text2.Text = "0"
                MsgBox("错误！数值溢出！", MsgBoxStyle.Exclamation)
            End If
            dengyu = True
            _exponentEntered = False
            _exponentText = ""
            ' hanshu becomes False on both branches, so even a rejected factorial blocks bracket
            ' and function keys until an operator.
            hanshu = False
        End If
        Exit Sub
1:      MsgBox("阶乘错误！", MsgBoxStyle.Exclamation)
    End Sub
    '排列
    Private Sub ApplyPermutationCombination()
        On Error GoTo 1
        ' Zero or negative n or r goes straight to the error message, and non-numeric text raises
        ' an error that lands there too.
        If Textn.Text <= 0 Or Textr.Text <= 0 Then GoTo 1
        ' Option3 selects the quotient Jiecheng(n) / Jiecheng(n - r); otherwise the divisor is
        ' also multiplied by Jiecheng(r).
        If Option3.Checked Then
            ' Byte holds 0 to 255, so an r above n makes n - r negative and an n above 255 does
            ' not fit; both overflow into the handler.
            Dim x, y As Byte
            x = Textn.Text : y = Textn.Text - Textr.Text
            Text2.Text = Jiecheng(x) / Jiecheng(y)
            Text9.Text = "排列：" & Textn.Text & "选" & Textr.Text & "   共" & Text2.Text & "种" & vbCrLf & Text9.Text
        Else
            Dim x, y, z As Byte
            x = Textn.Text : y = Textn.Text - Textr.Text : z = Textr.Text
            Text2.Text = Jiecheng(x) / (Jiecheng(y) * Jiecheng(z))
            Text9.Text = "组合：" & Textn.Text & "选" & Textr.Text & "   共" & Text2.Text & "种" & vbCrLf & Text9.Text
        End If
        Exit Sub
1:      MsgBox("排列组合错误！", MsgBoxStyle.Exclamation)
    End Sub
    '度分秒转换
    Private Sub ConvertDmsToDegrees()
        '°′″ = °
        On Error GoTo 1
        ' Degrees may be negative, but minutes, seconds and the fraction digits must be whole and
        ' non-negative, with minutes and seconds below 60; CInt rounds, so "1.5" fails its
        ' equality test.
        If Fix(CInt(Text3.Text)) = Text3.Text And Math.Abs(Fix(CInt(Text4.Text))) = Text4.Text And Text4.Text < 60 And Math.Abs(Fix(CInt(Text5.Text))) = Text5.Text And Text5.Text < 60 And Math.Abs(Fix(CInt(Text6.Text))) = Text6.Text Then
            Dim sec, second, minute As Double
            ' Text6 holds the digits after the seconds' decimal point, so "5" becomes 0.5 and
            ' "0500" becomes 0.05.
            second = "0." & Text6.Text
            sec = Text5.Text + second '秒
            ' For 30°15′36.0″: seconds 36.0, minutes 15 + 36/60 = 15.6, degrees 30 + 15.6/60 =
            ' 30.26.
            minute = Text4.Text + sec / 60 '分钟
            ' For negative degrees the fraction is subtracted so it extends away from zero:
            ' -30°15′36″ gives -30.26.
            If Text3.Text >= 0 Then
                Text2.Text = Text3.Text + minute / 60 '度
            Else
                Text2.Text = Text3.Text - minute / 60
            End If
            Text9.Text = Text3.Text & "°" & Text4.Text & "′" & Text5.Text & "." & Text6.Text & "″ = " & Text2.Text & "°" & vbCrLf & Text9.Text
        Else
            MsgBox("错误！请不要输入非数字！", MsgBoxStyle.Exclamation)
        End If
        Exit Sub
1:      MsgBox("度分秒转换错误！", MsgBoxStyle.Exclamation)
    End Sub
    '度分秒转换
    Private Sub ConvertDegreesToDms()
        '° = °′″
        On Error GoTo 1
        If Option5.Checked Then
            ' Fix truncates toward zero, so the sign stays on the degrees and the rest comes from
            ' the magnitude: -10.25 gives -10 with 0.25 left over.
            Text3.Text = Fix(CDbl(Text2.Text))
            Dim de, minute, se As Double
            ' For 10.25, de = 0.25 * 60 = 15 minutes, and minute below then holds the seconds, (15
            ' - 15) * 60 = 0.
            de = (Math.Abs(CDbl(Text2.Text)) - Math.Abs(CDbl(Text3.Text))) * 60 '分钟
            Text4.Text = Fix(de)
            minute = (de - Text4.Text) * 60 '秒
            Text5.Text = Fix(minute)
            Dim a As Byte
            Dim b As Byte
            Dim c As Byte
            Dim d As Byte
            ' The fractional seconds are peeled off one decimal digit at a time by multiplying by
            ' 10 and truncating; the fourth digit is rounded instead.
            se = (minute - Text5.Text) * 10
            a = Fix(se)
            se = (se - a) * 10
            b = Fix(se)
            se = (se - b) * 10
            c = Fix(se)
            se = (se - c) * 10
            d = Math.Round(se)
            ' The digits are concatenated as text, so 10.25 gives "0000", the form
            ' ConvertDmsToDegrees reads back after "0.".
            Text6.Text = a & b & c & d
            Text9.Text = Text2.Text & "° = " & Text3.Text & "°" & Text4.Text & "′" & Text5.Text & "." & Text6.Text & "″" & vbCrLf & Text9.Text
        End If
        Exit Sub
1:      MsgBox("度分秒转换错误！", MsgBoxStyle.Exclamation)
    End Sub
    '三角函数
    '余弦
    Private Sub Com_cos_Ck()
        ' Function keys open a bracket level like the left bracket key and record the function's
        ' name in _bracketOperators at that level.
        If Option5.Checked And hanshu = True Then
            If shuanshi = True Then
                Text1.Text = ""
                shuanshi = False
            End If
            ' Entry inside the function's bracket starts from 0, and Textcl 0 re-opens input.
            Text2.Text = 0
            _bracketDepth += 1
            ReDim Preserve _bracketOperators(_bracketDepth), yunsuanfu1(_bracketDepth), yunsuanfu2(_bracketDepth), yunsuanfu3(_bracketDepth), yunsuanshu1(_bracketDepth), yunsuanshu2(_bracketDepth), yunsuanshu3(_bracketDepth)
            Text1.Text = Text1.Text + "cos("
            _bracketOperators(_bracketDepth) = "cos"
            dengyu = True
            _exponentEntered = False
            _exponentText = ""
            Textcl = 0
        End If
    End Sub
    '双曲余弦
    Private Sub Com_hcos_Ck()
        ' Same steps as Com_cos_Ck, recording "hcos".
        If Option5.Checked And hanshu = True Then
            If shuanshi = True Then
                Text1.Text = ""
                shuanshi = False
            End If
            Text2.Text = 0
            _bracketDepth += 1
            ReDim Preserve _bracketOperators(_bracketDepth), yunsuanfu1(_bracketDepth), yunsuanfu2(_bracketDepth), yunsuanfu3(_bracketDepth), yunsuanshu1(_bracketDepth), yunsuanshu2(_bracketDepth), yunsuanshu3(_bracketDepth)
            Text1.Text = Text1.Text + "hcos("
            _bracketOperators(_bracketDepth) = "hcos"
            dengyu = True
            _exponentEntered = False
            _exponentText = ""
            Textcl = 0
        End If
    End Sub
    '常用对数
    Private Sub ApplyLog10()
        ' Same steps as Com_cos_Ck, recording "lg".
        If Option5.Checked And hanshu = True Then
            If shuanshi = True Then
                Text1.Text = ""
                shuanshi = False
            End If
            Text1.Text = Text1.Text + "lg("
            Text2.Text = 0
            _bracketDepth += 1
            ReDim Preserve _bracketOperators(_bracketDepth), yunsuanfu1(_bracketDepth), yunsuanfu2(_bracketDepth), yunsuanfu3(_bracketDepth), yunsuanshu1(_bracketDepth), yunsuanshu2(_bracketDepth), yunsuanshu3(_bracketDepth)
            _bracketOperators(_bracketDepth) = "lg"
            dengyu = True
            _exponentEntered = False
            _exponentText = ""
            Textcl = 0
        End If
    End Sub
    '自然对数
    Private Sub ApplyNaturalLog()
        ' Same steps as Com_cos_Ck, recording "ln".
        If Option5.Checked And hanshu = True Then
            If shuanshi = True Then
                Text1.Text = ""
                shuanshi = False
            End If
            Text1.Text = Text1.Text + "ln("
            Text2.Text = 0
            _bracketDepth += 1
            ReDim Preserve _bracketOperators(_bracketDepth), yunsuanfu1(_bracketDepth), yunsuanfu2(_bracketDepth), yunsuanfu3(_bracketDepth), yunsuanshu1(_bracketDepth), yunsuanshu2(_bracketDepth), yunsuanshu3(_bracketDepth)
            _bracketOperators(_bracketDepth) = "ln"
            dengyu = True
            _exponentEntered = False
            _exponentText = ""
            Textcl = 0
        End If
    End Sub
    'e的x次方
    Private Sub ApplyExponential()
        ' e^x is entered as e followed by a pending power: Text2 is set to e and passed to yunsuan
        ' with "^", and the flags then match the state after an operator, so the exponent is typed
        ' next.
        If Option5.Checked And hanshu = True Then
            If shuanshi = True Then
                Text1.Text = ""
                shuanshi = False
            End If
            Text1.Text = Text1.Text + "e^"
            Text2.Text = Math.E
            yunsuan("^", Text2.Text)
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
    '特殊
    '圆周率π
    Private Sub InsertPi()
        'π	3.14159
        If Option5.Checked And Textcl < 19 Then
            If shuanshi = True Then
                Text1.Text = ""
                shuanshi = False
            End If
            ' The symbol makes a following operator write π in the trail instead of the digits of
            ' Math.PI, and Textcl 20 keeps the point, recall and constant keys from changing the
            ' value.
            _operandSymbol = "π"
            Textcl = 20
            Text2.Text = Math.PI
            zhengfu = False
            dengyu = True
            _exponentEntered = False
            _exponentText = ""
        End If
    End Sub
    '欧拉数e
    Private Sub InsertEulerConstant()
        'e	2.718281828  这个键是欧拉数 e
        If Option5.Checked And Textcl <= 19 Then
            If shuanshi = True Then
                Text1.Text = ""
                shuanshi = False
            End If
            ' Same steps as InsertPi, using the symbol e and Math.E.
            _operandSymbol = "e"
            Textcl = 20
            Text2.Text = Math.E
            zhengfu = False
            dengyu = True
            _exponentEntered = False
            _exponentText = ""
        End If
    End Sub
#End Region
End Class
