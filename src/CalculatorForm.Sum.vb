' Evaluates the expression in Text1 once for each integer x from the bound in Text7 to the bound
' in Text8, then adds or multiplies the results depending on Check2. Each term is computed by
' replaying the expression one character at a time through the same handlers the calculator keys
' use. Comdeng_Ck then completes the term, and its value is read back from Text2. The operand and
' operator arrays, bracket depth and display flags are shared with those handlers, so they are
' reset before the first term and after every term. The total goes to Text2, Answer, History and
' the Text9 log.
Option Strict Off
Option Explicit On
Partial Friend Class CalculatorForm
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Text7 and Text8 hold the integer start and end bounds for x, and the run walks from Text7
	''' toward Text8 in either direction.
	''' </summary>
	Public WithEvents Text7 As TextBox
	Public WithEvents Text8 As TextBox
	''' <summary>
	''' When checked, the terms are multiplied instead of added.
	''' </summary>
	Public WithEvents Check2 As CheckBox

	Private Sub Com_sum_Ck()
		' Any run-time error during the run jumps to L0, for example CDbl on text that is not
		' numeric.
		On Error GoTo L0
		' Clears the shared evaluator state so the first term starts like a fresh entry; the same
		' reset runs again after each term.
		yunsuanshu1(0) = 0
		yunsuanshu2(0) = 1
		yunsuanshu3(0) = 1
		yunsuanfu1(0) = ""
		yunsuanfu2(0) = ""
		yunsuanfu3(0) = ""
		Text2.Text = 0
		clear = False
		_bracketDepth = 0
		Textcl = 0
		_decimalValue = 0
		HasHistory = False
		Dim expression As String = Text1.Text
		' Val reads only a leading number and gives 0 otherwise, and CInt rounds to the nearest
		' integer, so "2.7" becomes 3 and "abc" becomes 0. The boxes then show the bounds actually
		' used.
		Text7.Text = CInt(Val(Text7.Text))
		Text8.Text = CInt(Val(Text8.Text))
		Dim ch, rangeLabel As String
		Dim termIndex, pos, x As Short
		Dim result As Double
		' The accumulator starts at the identity of its operation: 0 for a sum, 1 for a product.
		If Check2.Checked = False Then
			result = 0
		Else
			result = 1
		End If
		' Bounds beyond ±999 end the run with no message, leaving Text2 at the reset value 0. This
		' also keeps x well inside Short range.
		If System.Math.Abs(CDbl(Text7.Text)) > 999 Or System.Math.Abs(CDbl(Text8.Text)) > 999 Then
			Exit Sub
		End If
		' x is the value substituted for the letter x, starting at the Text7 bound.
		x = Text7.Text
		If Check2.Checked = False Then
			' Runs the distance between the bounds plus one times, so both ends are included:
			' bounds 1 and 3 give x = 1, 2, 3, and equal bounds give one term.
			For termIndex = 0 To System.Math.Abs(CInt(Text8.Text) - CInt(Text7.Text))
				' Recognised names below move pos forward themselves; together with this loop's
				' own step, that skips the whole name including its opening bracket.
				For pos = 1 To Len(expression)
					ch = Mid(expression, pos, 1)
					Select Case ch
						Case "0"
							PressDigit0()
						Case "1"
							PressDigit1()
						Case "2"
							PressDigit2()
						Case "3"
							PressDigit3()
						Case "4"
							PressDigit4()
						Case "5"
							PressDigit5()
						Case "6"
							PressDigit6()
						Case "7"
							PressDigit7()
						Case "8"
							PressDigit8()
						Case "9"
							PressDigit9()
						Case "."
							Com_dian_Ck()
						Case "("
							Com_left_Ck()
						Case ")"
							Com_right_Ck()
						Case "+"
							ApplyAdd()
						Case "-"
							Com_jian_Ck()
						Case "*"
							Com_cheng_Ck()
						Case "/"
							ApplyDivide()
						Case "\"
							ApplyModulo()
						Case "^"
							Com_chengfang_Ck()
						Case "e"
							InsertEulerConstant()
						Case "π"
							InsertPi()
						Case "p"
							InsertPi()
						Case "!"
							Com_jiecheng_Ck()
						Case "l"
							If Mid(expression, pos, 3) = "lg(" Then
								ApplyLog10()
							ElseIf Mid(expression, pos, 3) = "ln(" Then
								ApplyNaturalLog()
							Else
								' An unrecognised sequence stops the whole run at once, without
								' updating Text2, Answer or the history.
								MsgBox("无效字符" & Mid(expression, pos, 3))
								Exit Sub
							End If
							' For "lg(" at pos 1, pos becomes 3 (the bracket), and Next moves on
							' to pos 4.
							pos = pos + 2
						Case "s"
							If Mid(expression, pos, 4) = "sin(" Then
								Com_sin_Ck()
							Else
								MsgBox("无效字符" & Mid(expression, pos, 4))
								Exit Sub
							End If
							pos = pos + 3
						Case "c"
							If Mid(expression, pos, 4) = "cos(" Then
								Com_cos_Ck()
							Else
								MsgBox("无效字符" & Mid(expression, pos, 4))
								Exit Sub
							End If
							pos = pos + 3
						Case "t"
							If Mid(expression, pos, 4) = "tan(" Then
								Com_tan_Ck()
							Else
								MsgBox("无效字符" & Mid(expression, pos, 4))
								Exit Sub
							End If
							pos = pos + 3
						' Each branch advances by its own prefix length: 3 for "abs(" and 4 for
						' the five-character names.
						Case "a"
							If Mid(expression, pos, 4) = "abs(" Then
								Com_abs_Ck()
								pos = pos + 3
							ElseIf Mid(expression, pos, 5) = "asin(" Then
								Com_asin_Ck()
								pos = pos + 4
							ElseIf Mid(expression, pos, 5) = "acos(" Then
								Com_acos_Ck()
								pos = pos + 4
							ElseIf Mid(expression, pos, 5) = "atan(" Then
								Com_atan_Ck()
								pos = pos + 4
							Else
								MsgBox("无效字符" & Mid(expression, pos, 5))
								Exit Sub
							End If
						Case "h"
							If Mid(expression, pos, 5) = "hsin(" Then
								Com_hsin_Ck()
							ElseIf Mid(expression, pos, 5) = "hcos(" Then
								Com_hcos_Ck()
							ElseIf Mid(expression, pos, 5) = "htan(" Then
								Com_htan_Ck()
							ElseIf Mid(expression, pos, 5) = "hasn(" Then
								Com_hasn_Ck()
							ElseIf Mid(expression, pos, 5) = "hacs(" Then
								Com_hacs_Ck()
							ElseIf Mid(expression, pos, 5) = "hatn(" Then
								Com_hatn_Ck()
							Else
								MsgBox("无效字符" & Mid(expression, pos, 5))
								Exit Sub
							End If
							pos = pos + 4
						Case "r"
							If Mid(expression, pos, 3) = "rnd" Then
								InsertRandom()
								pos = pos + 2
							Else
								MsgBox("无效字符" & Mid(expression, pos, 3))
								Exit Sub
							End If
						Case "E"
							If Mid(expression, pos, 2) = "E+" Then
								ApplyScientificExponent()
								pos = pos + 1
							ElseIf Mid(expression, pos, 2) = "E-" Then
								ApplyScientificNegativeExponent()
								pos = pos + 1
							Else
								MsgBox("无效字符" & Mid(expression, pos, 2))
								Exit Sub
							End If
						' x is entered as a number only when Option5 is checked and Textcl is
						' below 15; otherwise the letter has no effect.
						Case "x"
							If Option5.Checked And Textcl < 15 Then
								Textcl = 20
								Text2.Text = x
								zhengfu = False
							End If
						' Spaces are ignored.
						Case " "
						Case Else
							MsgBox("无效字符" & Mid(expression, pos, 1))
							Exit Sub
					End Select
				Next
				' Completes the pending calculation; the term's value is then taken from Text2.
				Comdeng_Ck()
				result = result + CDbl(Text2.Text)
				' The step direction follows the bounds, so Text7 = 5 and Text8 = 2 give x = 5, 4,
				' 3, 2.
				If CInt(Text8.Text) >= CInt(Text7.Text) Then
					x += 1
				Else
					x -= 1
				End If
				' Restores the same starting state before the next term; hanshu is set to True
				' only in these between-term resets.
				yunsuanshu1(0) = 0
				yunsuanshu2(0) = 1
				yunsuanshu3(0) = 1
				yunsuanfu1(0) = ""
				yunsuanfu2(0) = ""
				yunsuanfu3(0) = ""
				Text2.Text = 0
				clear = False
				_bracketDepth = 0
				Textcl = 0
				hanshu = True
			Next
			' With equal bounds, the log line shows only the expression; otherwise it is prefixed
			' with the range and a Σ mark.
			If Text7.Text = Text8.Text Then
				rangeLabel = ""
			Else
				rangeLabel = "(x=" & Text7.Text & "→" & Text8.Text & ")Σ"
			End If
		Else
			' Same replay as the sum branch; only the accumulation step differs.
			For termIndex = 0 To System.Math.Abs(CInt(Text8.Text) - CInt(Text7.Text))
				For pos = 1 To Len(expression)
					ch = Mid(expression, pos, 1)
					Select Case ch
						Case "0"
							PressDigit0()
						Case "1"
							PressDigit1()
						Case "2"
							PressDigit2()
						Case "3"
							PressDigit3()
						Case "4"
							PressDigit4()
						Case "5"
							PressDigit5()
						Case "6"
							PressDigit6()
						Case "7"
							PressDigit7()
						Case "8"
							PressDigit8()
						Case "9"
							PressDigit9()
						Case "."
							Com_dian_Ck()
						Case "("
							Com_left_Ck()
						Case ")"
							Com_right_Ck()
						Case "+"
							ApplyAdd()
						Case "-"
							Com_jian_Ck()
						Case "*"
							Com_cheng_Ck()
						Case "/"
							ApplyDivide()
						Case "\"
							ApplyModulo()
						Case "^"
							Com_chengfang_Ck()
						Case "e"
							InsertEulerConstant()
						Case "π"
							InsertPi()
						Case "p"
							InsertPi()
						Case "!"
							Com_jiecheng_Ck()
						Case "l"
							If Mid(expression, pos, 3) = "lg(" Then
								ApplyLog10()
							ElseIf Mid(expression, pos, 3) = "ln(" Then
								ApplyNaturalLog()
							Else
								MsgBox("无效字符" & Mid(expression, pos, 3))
								Exit Sub
							End If
							pos = pos + 2
						Case "s"
							If Mid(expression, pos, 4) = "sin(" Then
								Com_sin_Ck()
							Else
								MsgBox("无效字符" & Mid(expression, pos, 4))
								Exit Sub
							End If
							pos = pos + 3
						Case "c"
							If Mid(expression, pos, 4) = "cos(" Then
								Com_cos_Ck()
							Else
								MsgBox("无效字符" & Mid(expression, pos, 4))
								Exit Sub
							End If
							pos = pos + 3
						Case "t"
							If Mid(expression, pos, 4) = "tan(" Then
								Com_tan_Ck()
							Else
								MsgBox("无效字符" & Mid(expression, pos, 4))
								Exit Sub
							End If
							pos = pos + 3
						Case "a"
							If Mid(expression, pos, 4) = "abs(" Then
								Com_abs_Ck()
								pos = pos + 3
							ElseIf Mid(expression, pos, 5) = "asin(" Then
								Com_asin_Ck()
								pos = pos + 4
							ElseIf Mid(expression, pos, 5) = "acos(" Then
								Com_acos_Ck()
								pos = pos + 4
							ElseIf Mid(expression, pos, 5) = "atan(" Then
								Com_atan_Ck()
								pos = pos + 4
							Else
								MsgBox("无效字符" & Mid(expression, pos, 5))
								Exit Sub
							End If
						Case "h"
							If Mid(expression, pos, 5) = "hsin(" Then
								Com_hsin_Ck()
							ElseIf Mid(expression, pos, 5) = "hcos(" Then
								Com_hcos_Ck()
							ElseIf Mid(expression, pos, 5) = "htan(" Then
								Com_htan_Ck()
							ElseIf Mid(expression, pos, 5) = "hasn(" Then
								Com_hasn_Ck()
							ElseIf Mid(expression, pos, 5) = "hacs(" Then
								Com_hacs_Ck()
							ElseIf Mid(expression, pos, 5) = "hatn(" Then
								Com_hatn_Ck()
							Else
								MsgBox("无效字符" & Mid(expression, pos, 5))
								Exit Sub
							End If
							pos = pos + 4
						Case "r"
							If Mid(expression, pos, 3) = "rnd" Then
								InsertRandom()
								pos = pos + 2
							Else
								MsgBox("无效字符" & Mid(expression, pos, 3))
								Exit Sub
							End If
						Case "E"
							If Mid(expression, pos, 2) = "E+" Then
								ApplyScientificExponent()
								pos = pos + 1
							ElseIf Mid(expression, pos, 2) = "E-" Then
								ApplyScientificNegativeExponent()
								pos = pos + 1
							Else
								MsgBox("无效字符" & Mid(expression, pos, 2))
								Exit Sub
							End If
						Case "x"
							If Option5.Checked And Textcl < 15 Then
								Textcl = 20
								Text2.Text = x
								zhengfu = False
							End If
						Case " "
						Case Else
							MsgBox("无效字符" & Mid(expression, pos, 1))
							Exit Sub
					End Select
				Next
				Comdeng_Ck()
				' Multiplies starting from 1, so bounds 1 to 3 with the expression "x" give
				' 1*1*2*3 = 6.
				result = result * CDbl(Text2.Text)
				If CInt(Text8.Text) >= CInt(Text7.Text) Then
					x += 1
				Else
					x -= 1
				End If
				yunsuanshu1(0) = 0
				yunsuanshu2(0) = 1
				yunsuanshu3(0) = 1
				yunsuanfu1(0) = ""
				yunsuanfu2(0) = ""
				yunsuanfu3(0) = ""
				Text2.Text = "0"
				clear = False
				_bracketDepth = 0
				Textcl = 0
				hanshu = True
			Next
			If Text7.Text = Text8.Text Then
				rangeLabel = ""
			Else
				' The product run is marked with Π instead of Σ.
				rangeLabel = "(x=" & Text7.Text & "→" & Text8.Text & ")Π"
			End If
		End If
		' Puts the saved expression back in Text1 before it is stored in the history.
		Text1.Text = expression
		Text2.Text = result
		Answer = Text2.Text
		shuanshi = True
		' History keeps the last ten expressions, newest at index 0. Shifting from the top down
		' drops index 9 without overwriting entries that are still to be moved.
		History(9) = History(8)
		History(8) = History(7)
		History(7) = History(6)
		History(6) = History(5)
		History(5) = History(4)
		History(4) = History(3)
		History(3) = History(2)
		History(2) = History(1)
		History(1) = History(0)
		History(0) = Text1.Text
		' Prepends the result line to the Text9 log, so the newest run appears first.
		Text9.Text = rangeLabel & "(" & Text1.Text & ") = " & Text2.Text & vbCrLf & Text9.Text
		Exit Sub
' Reached only through On Error; the total, Answer and history are left as they were.
L0:
		Text1.Text = expression
		MsgBox("求和错误！", MsgBoxStyle.Exclamation)
	End Sub
End Class
