' Partial form code for a scientific calculator that covers several parts of its behaviour:
' function keys that open a bracket level, mixed-fraction conversion, sign change, the equals key,
' start-up state, number-base conversion, hover hints and key images. The bracket keys and the
' equals key share _bracketDepth and seven parallel arrays indexed by depth. Each function key
' grows every array to the new depth before equals walks them back down to level 0. The base radio
' buttons share _baseIndex (0 decimal, 4 hex, 6 octal, 7 binary) and _decimalValue, so each
' handler first reads Text2 in the old base and then writes it in the new one. Flags dengyu,
' shuanshi and hanshu decide whether the equals key, a fresh expression and the function keys are
' active.
Option Strict Off
Option Explicit On
Partial Friend Class CalculatorForm
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Opens a tangent bracket level, but only in decimal mode (Option5) and while hanshu allows
	''' function keys. If the last equals left a finished result (shuanshi), the expression box is
	''' emptied first so the new expression does not run on from the old one.
	''' </summary>
	Private Sub Com_tan_Ck()
		If Option5.Checked And hanshu = True Then
			If shuanshi = True Then
				Text1.Text = ""
				shuanshi = False
			End If
			Text2.Text = 0
			_bracketDepth = _bracketDepth + 1
			' All seven arrays must grow together so that index _bracketDepth exists in each;
			' Comdeng_Ck later reads _bracketOperators at every level. Going from depth 0 to 1
			' gives two-element arrays, with level 0 kept by Preserve.
			ReDim Preserve _bracketOperators(_bracketDepth), yunsuanfu1(_bracketDepth), yunsuanfu2(_bracketDepth), yunsuanfu3(_bracketDepth)
			ReDim Preserve yunsuanshu1(_bracketDepth), yunsuanshu2(_bracketDepth), yunsuanshu3(_bracketDepth)
			Text1.Text = Text1.Text & "tan("
			' Comdeng_Ck passes this name to other when it closes this level.
			_bracketOperators(_bracketDepth) = "tan"
			' An open bracket makes equals valid again and drops any half-typed exponent, so it
			' cannot carry into the new level.
			dengyu = True
			_exponentEntered = False
			_exponentText = ""
			Textcl = 0
		End If
	End Sub
	''' <summary>
	''' Same steps as Com_tan_Ck, except that it writes "htan(" and records "htan" for the level it
	''' opens.
	''' </summary>
	Private Sub Com_htan_Ck()
		If Option5.Checked And hanshu = True Then
			If shuanshi = True Then
				Text1.Text = ""
				shuanshi = False
			End If
			Text2.Text = 0
			_bracketDepth = _bracketDepth + 1
			ReDim Preserve _bracketOperators(_bracketDepth), yunsuanfu1(_bracketDepth), yunsuanfu2(_bracketDepth), yunsuanfu3(_bracketDepth)
			ReDim Preserve yunsuanshu1(_bracketDepth), yunsuanshu2(_bracketDepth), yunsuanshu3(_bracketDepth)
			Text1.Text = Text1.Text & "htan("
			_bracketOperators(_bracketDepth) = "htan"
			dengyu = True
			_exponentEntered = False
			_exponentText = ""
			Textcl = 0
		End If
	End Sub
	''' <summary>
	''' Evaluates whole + numerator / denominator from Text11, Text12 and Text13, relying on Option
	''' Strict Off to turn the text into numbers. For 2, 3 and 4 it computes 2 + 3/4 = 2.75 and logs
	''' "分数：2又4分之3 = 2.75". Text that cannot be read as a number raises a conversion error and shows
	''' the message at er_.
	''' </summary>
	Private Sub ApplyMixedFraction()
		On Error GoTo er_
		Dim t As String
		If Text11.Text = "" Then
			Text2.Text = Text12.Text / Text13.Text
			t = ""
		Else
			' The division gives a Double, so + adds the whole part as a number and does not join
			' it as text.
			Text2.Text = Text11.Text + Text12.Text / Text13.Text
			t = Text11.Text & "又"
		End If
		Textcl = 20
		' New log entries go at the top of Text9, so the newest conversion is shown first.
		Text9.Text = "分数：" & t & Text13.Text & "分之" & Text12.Text & " = " & Text2.Text & vbNewLine & Text9.Text
		Exit Sub
er_: 
		MsgBox("分数转换错误！", MsgBoxStyle.Exclamation)
	End Sub
	''' <summary>
	''' Negates the value shown in Text2 through implicit numeric conversion, so empty or
	''' non-numeric text goes to er_. Like the function keys, it first clears a finished expression.
	''' </summary>
	Private Sub Com_zhengfu_Ck()
		On Error GoTo er_
		If zhengfu = True And Option5.Checked Then
			If shuanshi = True Then
				Text1.Text = ""
				shuanshi = False
			End If
			Text2.Text = -Text2.Text
			dengyu = True
		End If
		Exit Sub
er_: 
		MsgBox("正负号错误！", MsgBoxStyle.Exclamation)
	End Sub
	''' <summary>
	''' Finishes the expression. It first appends the pending operand, unless the text already ends
	''' in ")". It then closes every open level from the deepest down to 0, passing Text2 to yunsuan
	''' and then to other at each level. Example: "tan(" at depth 1 with 45 typed becomes "tan(45";
	''' the loop adds ")", runs level 1 with "tan", and then runs level 0.
	''' </summary>
	Private Sub Comdeng_Ck()
		On Error GoTo er_
		If dengyu = True Then
			If Option5.Checked Then
				If Strings.Right(Text1.Text, 1) <> ")" Then
					' A named operand in _operandSymbol is written in place of the numeric value.
					If _operandSymbol <> "" Then
						Text1.Text = Text1.Text & _operandSymbol
					Else
						' Option Strict Off compares the text as a number. A negative value is
						' wrapped in parentheses, so 3 minus -2 reads "3-(-2)" and not "3--2".
						If Text2.Text < 0 Then
							Text1.Text = Text1.Text & "(" & Text2.Text & ")"
						Else
							Text1.Text = Text1.Text & Text2.Text
						End If
					End If
				End If
				Do While _bracketDepth >= 0
					' Level 0 is the outermost level and has no opening bracket, so only deeper
					' levels get a closing ")".
					If _bracketDepth > 0 Then
						Text1.Text = Text1.Text & ")"
					End If
					yunsuan("", Text2.Text)
					other(_bracketOperators(_bracketDepth), Text2.Text)
					' Clearing the name keeps a later expression that reaches this depth again
					' from reusing the old function.
					_bracketOperators(_bracketDepth) = ""
					_bracketDepth = _bracketDepth - 1
				Loop 
				' The loop leaves the depth at -1, so it is set back to 0 for the next expression.
				' The arrays are not shrunk; later ReDim Preserve calls resize them again.
				_bracketDepth = 0
				Textcl = 0
				' Answer keeps the result for the answer key. shuanshi marks a finished
				' expression, so the next function or sign key starts a new one. dengyu False
				' blocks a second equals until new input arrives.
				Answer = Text2.Text
				shuanshi = True
				_operandSymbol = ""
				dengyu = False
				_exponentEntered = False
				_exponentText = ""
				hanshu = True
				' Ten history slots, 0 to 9, with the newest at 0. Copying from the top slot
				' downward moves each entry before it is overwritten, and whatever was in slot 9
				' is discarded.
				If HasHistory = True Then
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
				End If
			End If
		End If
		Exit Sub
er_: 
		MsgBox("求解错误！", MsgBoxStyle.Exclamation)
	End Sub
	''' <summary>
	''' Sets the start-up state. Only level 0 of the operator and operand arrays is seeded here (0,
	''' 1, 1 for the operands). Deeper levels created later by ReDim Preserve start at the element
	''' type's default and not at these seeds.
	''' </summary>
	Private Sub jsq_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		shuanshi = False
		_memoryA = 0
		_memoryB = 0
		_memoryC = 0
		_memoryD = 0
		_memoryE = 0
		_memoryF = 0
		_bracketDepth = 0
		yunsuanfu1(0) = ""
		yunsuanfu2(0) = ""
		yunsuanfu3(0) = ""
		yunsuanshu1(0) = 0
		yunsuanshu2(0) = 1
		yunsuanshu3(0) = 1
		clear = False
		Textcl = 0
		zhengfu = True
		dengyu = True
		_baseIndex = 0
		Answer = 0
		_operandSymbol = ""
		' Matches the default panel choice made by Option9_CheckedChanged. HasHistory True lets
		' Comdeng_Ck record history.
		Frame3.Visible = True
		Frame4.Visible = False
		HasHistory = True
		' The Copys control starts disabled.
		Copys.Enabled = False
	End Sub
	''' <summary>
	''' Pressing the key shows the pressed image and clears at once, without waiting for mouse-up.
	''' Leaving the key restores the blank image, and hovering shows the outline and a hint.
	''' </summary>
	Private Sub Img_Ce_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Img_Ce.MouseDown
		Img_Ce.Image = My.Resources.kuang2
		Img_Ce_Ck()
	End Sub
	Private Sub Img_Ce_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Img_Ce.MouseLeave
		Img_Ce.Image = My.Resources.NullImage
	End Sub
	Private Sub Img_Ce_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Img_Ce.MouseMove
		Img_Ce.Image = My.Resources.kuang
		Label8.Text = " 清除当前的计算，快捷键为Esc"
	End Sub
	''' <summary>
	''' Each MouseMove handler below writes a one-line hint into Label8, which acts as a status bar;
	''' hovering over L_sum clears it.
	''' </summary>
	Private Sub L_sum_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles L_sum.MouseMove
		Label8.Text = ""
	End Sub
	Private Sub Option1_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Option1.MouseMove
		Label8.Text = " 将三角函数的输入值设置为角度，快捷键为F3"
	End Sub
	Private Sub Option10_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Option10.MouseMove
		Label8.Text = " 切换顶部面板为其他计算方式，快捷键为F11"
	End Sub
	Private Sub Option2_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Option2.MouseMove
		Label8.Text = " 将三角函数的输入值设置为弧度，快捷键为F4"
	End Sub
	Private Sub Option3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Option3.CheckedChanged
		If Option3.Checked Then
			' PcLabel shows P for permutations. Option8 sets C for combinations.
			PcLabel.Text = "P"
		End If
	End Sub
	Private Sub Option3_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Option3.MouseMove
		Label8.Text = " 按排列计算结果"
	End Sub
	''' <summary>
	''' Hex conversion. Text2 is first read as a number in the current base, chosen by _baseIndex,
	''' and then formatted with Hex. The log line records the old text with its base label and the
	''' new hex text.
	''' </summary>
	Private Sub Option4_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Option4.CheckedChanged
		On Error GoTo er_
		Dim y As String
		Dim st2, t As String
		Dim l, e1 As Short
		If Option4.Checked Then
			y = Text2.Text
			If _baseIndex = 4 Then
				' The &H and &O prefixes let VB's string-to-number conversion read the digits as
				' hex or octal when _decimalValue is used as a number.
				_decimalValue = "&H" & Text2.Text
			ElseIf _baseIndex = 6 Then 
				_decimalValue = "&O" & Text2.Text
				y = y & "(八进制)"
			ElseIf _baseIndex = 7 Then 
				' Reads binary digits from the right, adding 2^e1 for each "1" and then cutting
				' off the last character. For "101" it adds 1 at e1=0, nothing at e1=1 and 4 at
				' e1=2, giving 5. Any character other than "1" counts as 0.
				l = Len(Text2.Text) - 1
				st2 = Text2.Text
				_decimalValue = 0
				For e1 = 0 To l
					t = Strings.Right(st2, 1)
					If t = "1" Then _decimalValue = _decimalValue + (2 ^ (e1))
					st2 = Strings.Left(st2, l - e1)
				Next 
				y = y & "(二进制)"
			ElseIf _baseIndex = 0 Then 
				' Val ignores trailing non-numeric text and Abs drops the sign, so "-26" becomes
				' 26 and is shown as 1A.
				Text2.Text = Math.Abs(Val(Text2.Text))
				_decimalValue = Text2.Text
				y = Text2.Text & "(十进制)"
			End If
			Text2.Text = Hex(_decimalValue)
			_baseIndex = 4
			Text9.Text = y & " = " & Text2.Text & "(十六进制)" & vbNewLine & Text9.Text
		End If
		Exit Sub
er_: 
		MsgBox("十六进制转换错误！", MsgBoxStyle.Exclamation)
	End Sub
	Private Sub Option4_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Option4.MouseMove
		Label8.Text = " 将当前数字转换为十六进制值，快捷键为F5"
	End Sub
	''' <summary>
	''' Decimal conversion. It parses Text2 from hex, octal or binary in the same way as Option4 and
	''' shows the plain number. It has no branch for _baseIndex 0, so the value stored by the last
	''' conversion is written back to Text2.
	''' </summary>
	Private Sub Option5_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Option5.CheckedChanged
		On Error GoTo er_
		Dim y As String
		Dim st2, t As String
		Dim e1, l As Short
		If Option5.Checked Then
			y = Text2.Text
			If _baseIndex = 4 Then
				_decimalValue = "&H" & Text2.Text
				y = y & "(十六进制)"
			ElseIf _baseIndex = 6 Then 
				_decimalValue = "&O" & Text2.Text
				y = y & "(八进制)"
			ElseIf _baseIndex = 7 Then 
				l = Len(Text2.Text) - 1
				st2 = Text2.Text
				_decimalValue = 0
				For e1 = 0 To l
					t = Strings.Right(st2, 1)
					If t = "1" Then _decimalValue = _decimalValue + (2 ^ (e1))
					st2 = Strings.Left(st2, l - e1)
				Next 
				y = y & "(二进制)"
			End If
			Text2.Text = _decimalValue
			_baseIndex = 0
			' Option Strict Off compares the text as a number, so a zero result adds no log line.
			If Text2.Text <> 0 Then
				Text9.Text = y & " = " & Text2.Text & "(十进制)" & vbNewLine & Text9.Text
			End If
		End If
		Exit Sub
er_: 
		MsgBox("十进制转换错误！", MsgBoxStyle.Exclamation)
	End Sub
	Private Sub Option5_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Option5.MouseMove
		Label8.Text = " 将当前数字转换为十进制值，快捷键为F6"
	End Sub
	''' <summary>
	''' Octal conversion. It parses Text2 in the same way as Option4_CheckedChanged and then formats
	''' the value with Oct.
	''' </summary>
	Private Sub Option6_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Option6.CheckedChanged
		On Error GoTo er_
		Dim y As String
		Dim st2, t As String
		Dim l, e1 As Short
		If Option6.Checked Then
			y = Text2.Text
			If _baseIndex = 4 Then
				_decimalValue = "&H" & Text2.Text
				y = y & "(十六进制)"
			ElseIf _baseIndex = 6 Then 
				_decimalValue = "&O" & Text2.Text
			ElseIf _baseIndex = 7 Then 
				l = Len(Text2.Text) - 1
				st2 = Text2.Text
				_decimalValue = 0
				For e1 = 0 To l
					t = Strings.Right(st2, 1)
					If t = "1" Then _decimalValue = _decimalValue + (2 ^ (e1))
					st2 = Strings.Left(st2, l - e1)
				Next 
				y = y & "(二进制)"
			ElseIf _baseIndex = 0 Then 
				Text2.Text = Math.Abs(Val(Text2.Text))
				_decimalValue = Text2.Text
				y = Text2.Text & "(十进制)"
			End If
			Text2.Text = Oct(_decimalValue)
			_baseIndex = 6
			Text9.Text = y & " = " & Text2.Text & "(八进制)" & vbNewLine & Text9.Text
		End If
		Exit Sub
er_: 
		MsgBox("八进制转换错误！", MsgBoxStyle.Exclamation)
	End Sub
	Private Sub Option6_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Option6.MouseMove
		Label8.Text = " 将当前数字转换为八进制值，快捷键为F7"
	End Sub
	''' <summary>
	''' Binary conversion, done by hand with repeated division, unlike the Hex and Oct calls in the
	''' other handlers.
	''' </summary>
	Private Sub Option7_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Option7.CheckedChanged
		On Error GoTo er_
		Dim y As String
		Dim j, e2 As Integer
		y = Text2.Text
		If Option7.Checked Then
			If _baseIndex = 4 Then
				_decimalValue = "&H" & Text2.Text
				y = y & "(十六进制)"
			ElseIf _baseIndex = 6 Then 
				_decimalValue = "&O" & Text2.Text
				y = y & "(八进制)"
			ElseIf _baseIndex = 0 Then 
				Text2.Text = Math.Abs(Val(Text2.Text))
				_decimalValue = Text2.Text
				y = Text2.Text & "(十进制)"
			End If
			' j is an Integer, so only values below 2^30 are converted here. Larger values raise
			' an overflow, which is reported like the other conversions' errors.
			If _decimalValue < 2 ^ 30 Then
				' Math.Round turns a fractional value into a whole number before the loop; 2.5
				' rounds to 2, because Math.Round rounds halves to even by default.
				j = Math.Round(_decimalValue)
				Text2.Text = ""
				' Each remainder is a binary digit, and it is prepended because the lowest digit
				' comes out first. For 6 the loop builds "0", then "10", then "110".
				Do While j > 0
					e2 = j Mod 2
					j = j \ 2
					Text2.Text = e2 & Text2.Text
				Loop 
			Else
				Err.Raise(6)
			End If
			_baseIndex = 7
			' A value of 0 never enters the loop, so the empty text is replaced with 0.
			If Text2.Text = "" Then Text2.Text = 0
			Text9.Text = y & " = " & Text2.Text & "(二进制)" & vbNewLine & Text9.Text
		End If
		Exit Sub
er_: 
		MsgBox("二进制转换错误！", MsgBoxStyle.Exclamation)
	End Sub
	Private Sub Option7_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Option7.MouseMove
		Label8.Text = " 将当前数字转换为二进制值，快捷键为F8"
	End Sub
	Private Sub Option8_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Option8.CheckedChanged
		If Option8.Checked Then
			PcLabel.Text = "C"
		End If
	End Sub
	Private Sub Option8_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Option8.MouseMove
		Label8.Text = " 按组合计算结果"
	End Sub
	Private Sub Option9_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Option9.MouseMove
		Label8.Text = " 切换顶部面板为算式，快捷键为F9"
	End Sub
	''' <summary>
	''' KeyData divided by &amp;H10000 keeps only the modifier bits (1 Shift, 2 Ctrl, 4 Alt), so
	''' only Shift+Enter alone triggers Com_sum_Ck; Ctrl+Shift+Enter gives 3 and is ignored.
	''' </summary>
	Private Sub Text1_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Text1.KeyDown
		Dim KeyCode As Short = eventArgs.KeyCode
		Dim Shift As Short = eventArgs.KeyData \ &H10000
		If Shift = 1 And KeyCode = 13 Then
			Com_sum_Ck()
		End If
	End Sub
	Private Sub Text1_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Text1.MouseMove
		Label8.Text = " 算式框，可输入x和相应函数"
	End Sub
	Private Sub Text11_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Text11.MouseMove
		Label8.Text = " 分数中的整数部分"
	End Sub
	Private Sub Text12_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Text12.MouseMove
		Label8.Text = " 分子"
	End Sub
	Private Sub Text13_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Text13.MouseMove
		Label8.Text = " 分母"
	End Sub
	Private Sub Text2_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Text2.MouseMove
		Label8.Text = " 结果框"
	End Sub
	Private Sub Text3_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Text3.MouseMove
		Label8.Text = " 度"
	End Sub
	Private Sub Text4_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Text4.MouseMove
		Label8.Text = " 分"
	End Sub
	Private Sub Text5_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Text5.MouseMove
		Label8.Text = " 秒"
	End Sub
	Private Sub Text6_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Text6.MouseMove
		Label8.Text = " 毫秒"
	End Sub
	Private Sub Text7_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Text7.MouseMove
		Label8.Text = " x的开始值"
	End Sub
	Private Sub Text8_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Text8.MouseMove
		Label8.Text = " x的终止值"
	End Sub
	Private Sub Textn_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Textn.MouseMove
		Label8.Text = " 排列或组合的总数"
	End Sub
	Private Sub Textr_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Textr.MouseMove
		Label8.Text = " 排列或组合的个数"
	End Sub
	''' <summary>
	''' Option9 and Option10 each show one of Frame3 and Frame4 and hide the other.
	''' </summary>
	Private Sub Option9_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Option9.CheckedChanged
		If Option9.Checked Then
			Frame3.Visible = True
			Frame4.Visible = False
		End If
	End Sub
	Private Sub Option10_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Option10.CheckedChanged
		If Option10.Checked Then
			Frame3.Visible = False
			Frame4.Visible = True
		End If
	End Sub
	''' <summary>
	''' Each MouseUp handler below puts back a key's normal image after a press. The MemoryD,
	''' degrees-to-DMS and DMS-to-degrees keys use DmsKeyImage; every other key here uses kuang.
	''' </summary>
	Private Sub Com_c_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MemoryCButton.MouseUp
		MemoryCButton.Image = My.Resources.kuang
	End Sub
	Private Sub Com_0_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Digit0Button.MouseUp
		Digit0Button.Image = My.Resources.kuang
	End Sub
	Private Sub Com_1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Digit1Button.MouseUp
		Digit1Button.Image = My.Resources.kuang
	End Sub
	Private Sub Com_10x_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TenPowerButton.MouseUp
		TenPowerButton.Image = My.Resources.kuang
	End Sub
	Private Sub Com_2_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Digit2Button.MouseUp
		Digit2Button.Image = My.Resources.kuang
	End Sub
	Private Sub Com_3_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Digit3Button.MouseUp
		Digit3Button.Image = My.Resources.kuang
	End Sub
	Private Sub Com_4_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Digit4Button.MouseUp
		Digit4Button.Image = My.Resources.kuang
	End Sub
	Private Sub Com_5_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Digit5Button.MouseUp
		Digit5Button.Image = My.Resources.kuang
	End Sub
	Private Sub Com_6_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Digit6Button.MouseUp
		Digit6Button.Image = My.Resources.kuang
	End Sub
	Private Sub Com_7_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Digit7Button.MouseUp
		Digit7Button.Image = My.Resources.kuang
	End Sub
	Private Sub Com_8_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Digit8Button.MouseUp
		Digit8Button.Image = My.Resources.kuang
	End Sub
	Private Sub Com_9_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Digit9Button.MouseUp
		Digit9Button.Image = My.Resources.kuang
	End Sub
	Private Sub Com_a_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MemoryAButton.MouseUp
		MemoryAButton.Image = My.Resources.kuang
	End Sub
	Private Sub Com_abs_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Com_abs.MouseUp
		Com_abs.Image = My.Resources.kuang
	End Sub
	Private Sub Com_acos_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Com_acos.MouseUp
		Com_acos.Image = My.Resources.kuang
	End Sub
	Private Sub Com_ans_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles AnswerButton.MouseUp
		AnswerButton.Image = My.Resources.kuang
	End Sub
	Private Sub Com_asin_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Com_asin.MouseUp
		Com_asin.Image = My.Resources.kuang
	End Sub
	Private Sub Com_atan_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Com_atan.MouseUp
		Com_atan.Image = My.Resources.kuang
	End Sub
	Private Sub Com_b_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MemoryBButton.MouseUp
		MemoryBButton.Image = My.Resources.kuang
	End Sub
	Private Sub Com_back_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Com_back.MouseUp
		Com_back.Image = My.Resources.kuang
	End Sub
	Private Sub Com_cheng_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Com_cheng.MouseUp
		Com_cheng.Image = My.Resources.kuang
	End Sub
	Private Sub Com_chengfang_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Com_chengfang.MouseUp
		Com_chengfang.Image = My.Resources.kuang
	End Sub
	Private Sub Com_chu_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DivideButton.MouseUp
		DivideButton.Image = My.Resources.kuang
	End Sub
	Private Sub Com_cos_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Com_cos.MouseUp
		Com_cos.Image = My.Resources.kuang
	End Sub
	''' <summary>
	''' Unlike the other memory keys, this key is reset to DmsKeyImage.
	''' </summary>
	Private Sub Com_d_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MemoryDButton.MouseUp
		MemoryDButton.Image = My.Resources.DmsKeyImage
	End Sub
	Private Sub Com_daoshu_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ReciprocalButton.MouseUp
		ReciprocalButton.Image = My.Resources.kuang
	End Sub
	Private Sub Com_ddd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DegreesToDmsButton.MouseUp
		DegreesToDmsButton.Image = My.Resources.DmsKeyImage
	End Sub
	Private Sub Com_dian_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Com_dian.MouseUp
		Com_dian.Image = My.Resources.kuang
	End Sub
	Private Sub Com_dms_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DmsToDegreesButton.MouseUp
		DmsToDegreesButton.Image = My.Resources.DmsKeyImage
	End Sub
	Private Sub Com_e_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MemoryEButton.MouseUp
		MemoryEButton.Image = My.Resources.kuang
	End Sub
	Private Sub Com_ee_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles EButton.MouseUp
		EButton.Image = My.Resources.kuang
	End Sub
	Private Sub Com_ex_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ExponentialButton.MouseUp
		ExponentialButton.Image = My.Resources.kuang
	End Sub
	Private Sub Com_f_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MemoryFButton.MouseUp
		MemoryFButton.Image = My.Resources.kuang
	End Sub
	Private Sub Com_jia_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles AddButton.MouseUp
		AddButton.Image = My.Resources.kuang
	End Sub
	Private Sub Com_jian_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Com_jian.MouseUp
		Com_jian.Image = My.Resources.kuang
	End Sub
End Class
