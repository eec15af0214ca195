' Handles the mouse side of the calculator keys for digits 8 and 9, memories A to D, the last
' answer, abs and the inverse trig functions, and backspace, and passes other operator keys to
' their own routines. Buttons share one pattern: MouseMove sets a hover image and help text in
' Label8, MouseDown sets a pressed image and runs the key's action, and MouseLeave clears the
' image. Check1 is a one-shot second-function switch: when it is checked, MouseDown runs the
' alternate action (insert a History entry, store to memory, or use the hyperbolic variant) and
' then unchecks it. The actions share form state: Text2 holds the number being typed, Textcl
' limits its length, Text1 holds the expression, shuanshi means Text1 is emptied on the next
' input, and function keys push a level onto _bracketDepth with parallel arrays sized to match.
' Option Strict Off is what lets the numeric 0 be assigned directly to Text2.Text.
Option Strict Off
Option Explicit On
Partial Friend Class CalculatorForm
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' With Check1 checked, the key inserts a stored expression instead of a digit; the History
	''' index is the digit minus one, so key 8 reads History(7), and clearing Check1 makes the next
	''' press type a digit again.
	''' </summary>
	Private Sub Com_8_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Digit8Button.MouseDown
		Digit8Button.Image = My.Resources.kuang2
		
		If Not Check1.Checked Then
			Call PressDigit8()
		Else
			Text1.Text = History(7)
			Check1.Checked = False
		End If
	End Sub
	''' <summary>
	''' NullImage on leave removes both the hover look and the pressed look.
	''' </summary>
	Private Sub Com_8_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Digit8Button.MouseLeave
		Digit8Button.Image = My.Resources.NullImage
	End Sub
	''' <summary>
	''' MouseMove fires repeatedly while the pointer is over the key, so it also replaces the
	''' pressed image from MouseDown as soon as the mouse moves.
	''' </summary>
	Private Sub Com_8_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Digit8Button.MouseMove
		Digit8Button.Image = My.Resources.kuang
		Label8.Text = " 数字键8，快捷键为8，若想插入以前算式请先选中↑"
	End Sub
	''' <summary>
	''' Appends 9 to the entry in Text2, but only when Option4 or Option5 is checked, keeping the
	''' entry to at most 19 characters and any exponent below 308.
	''' </summary>
	Private Sub PressDigit9()
		If Option4.Checked Or Option5.Checked Then
			' When shuanshi is set, the first digit starts fresh: Text1 is emptied and Text2 reset
			' to 0, so the replace branch below writes just 9.
			If shuanshi = True Then ' 如果
				Text1.Text = "" ' 文本1.Text等于（）
				shuanshi = False ' 闪烁等于假
				Text2.Text = 0
			End If
			' A Textcl of 18 or less leaves room for one more character, so the entry can reach
			' 19. The exponent test previews the digits with 9 added: with _exponentText "30",
			' Val("309") is 309 and the key is ignored; with "3", Val("39") passes; with none,
			' Val("9") passes.
			If Textcl <= 18 And Val(_exponentText & 9) < 308 Then
				zhengfu = True ' 正负标记等于真
				' A lone 0 or a pending clear is replaced rather than extended, so typing 9 after
				' 0 gives 9, not 09.
				If Not Text2.Text = "0" And clear = False Then ' 如果
					Text2.Text = Text2.Text & "9" ' 文本2.Text等于（文本2.Text,9）
				Else ' 或者
					Text2.Text = "9"
				End If
				Textcl = Len(Text2.Text)
				clear = False
				' Exponent digits are kept apart from Text2 so that the 308 check and backspace
				' can work on the exponent alone.
				If _exponentEntered = True Then _exponentText = _exponentText & "9"
				dengyu = True ' 可以等于标记等于真
			End If
		End If
	End Sub
	Private Sub Com_9_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Digit9Button.MouseDown
		Digit9Button.Image = My.Resources.kuang2
		
		' Key 9 follows the same rule as key 8, reading History(8) when Check1 is checked.
		If Not Check1.Checked Then
			Call PressDigit9()
		Else
			Text1.Text = History(8)
			Check1.Checked = False
		End If
	End Sub
	Private Sub Com_9_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Digit9Button.MouseLeave
		Digit9Button.Image = My.Resources.NullImage
	End Sub
	Private Sub Com_9_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Digit9Button.MouseMove
		Digit9Button.Image = My.Resources.kuang
		Label8.Text = " 数字键9，快捷键为9，若想插入以前算式请先选中↑"
	End Sub
	''' <summary>
	''' In Option5 this replaces the entry with the stored string; in Option4 it appends the letter
	''' A instead, with no length check.
	''' </summary>
	Private Sub RecallMemoryA()
		If Option5.Checked Then
			If shuanshi = True Then '如果
				Text1.Text = "" '文本1.Text等于（）
				shuanshi = False '闪烁等于假
			End If
			' Recall happens only while Textcl is 19 or less. Setting Textcl to 20 afterwards
			' locks the entry, so digit keys and a second recall are ignored until backspace or a
			' function key lowers Textcl.
			If Textcl <= 19 Then
				Text2.Text = _memoryA
				Textcl = 20
				zhengfu = True
				dengyu = True '可以等于标记等于真
				' Leaving exponent mode stops later digits from being added to an old
				' _exponentText.
				_exponentEntered = False
				_exponentText = ""
			End If
		ElseIf Option4.Checked Then
			Text2.Text = Text2.Text & "A"
		End If
		
	End Sub
	''' <summary>
	''' Saves the entry text as it stands and prepends a log line to Text9, so the newest store
	''' shows first.
	''' </summary>
	Private Sub StoreMemoryA()
		_memoryA = Text2.Text
		Text9.Text = "存储器值：A = " & _memoryA & vbCrLf & Text9.Text
	End Sub
	''' <summary>
	''' Check1 switches this key from recall to store and is cleared after storing.
	''' </summary>
	Private Sub Com_a_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles MemoryAButton.MouseDown
		MemoryAButton.Image = My.Resources.kuang2
		
		If Not Check1.Checked Then
			Call RecallMemoryA()
		Else
			Call StoreMemoryA()
			Check1.Checked = False
		End If
	End Sub
	Private Sub Com_a_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles MemoryAButton.MouseLeave
		MemoryAButton.Image = My.Resources.NullImage
	End Sub
	Private Sub Com_a_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles MemoryAButton.MouseMove
		MemoryAButton.Image = My.Resources.kuang
		Label8.Text = " 存储器A，快捷键为A ，若想存储结果框中的值请先选中↑，快捷键为Shift+A "
	End Sub
	''' <summary>
	''' Opens an abs( group, only in Option5 with hanshu set. The depth rises by one and all seven
	''' per-level arrays are grown with ReDim Preserve so each upper bound equals the depth; from
	''' depth 0, the arrays end at index 1 and _bracketOperators(1) holds "abs".
	''' </summary>
	Private Sub Com_abs_Ck()
		If Option5.Checked And hanshu = True Then
			If shuanshi = True Then
				Text1.Text = ""
				shuanshi = False
			End If
			' Text1 shows the expression, while _bracketOperators records which function the group
			' at this level applies.
			Text1.Text = Text1.Text & "abs("
			Text2.Text = 0
			_bracketDepth = _bracketDepth + 1
			ReDim Preserve _bracketOperators(_bracketDepth)
			ReDim Preserve yunsuanfu1(_bracketDepth)
			ReDim Preserve yunsuanfu2(_bracketDepth)
			ReDim Preserve yunsuanfu3(_bracketDepth)
			ReDim Preserve yunsuanshu1(_bracketDepth)
			ReDim Preserve yunsuanshu2(_bracketDepth)
			ReDim Preserve yunsuanshu3(_bracketDepth)
			_bracketOperators(_bracketDepth) = "abs"
			dengyu = True
			_exponentEntered = False
			_exponentText = ""
			' Setting Textcl to 0 reopens digit entry for the argument, even after a recall had
			' locked it at 20.
			Textcl = 0
		End If
	End Sub
	Private Sub Com_abs_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Com_abs.MouseDown
		Com_abs.Image = My.Resources.kuang2
		Com_abs_Ck()
	End Sub
	Private Sub Com_abs_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Com_abs.MouseLeave
		Com_abs.Image = My.Resources.NullImage
	End Sub
	Private Sub Com_abs_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Com_abs.MouseMove
		Com_abs.Image = My.Resources.kuang
		Label8.Text = " 绝对值函数，快捷键为S"
	End Sub
	''' <summary>
	''' Uses the same group-opening steps as the abs key and tags the new level "acos". Text2 is
	''' reset before the arrays grow, which makes no difference because the ReDim steps do not read
	''' it.
	''' </summary>
	Private Sub Com_acos_Ck()
		If Option5.Checked And hanshu = True Then
			If shuanshi = True Then
				Text1.Text = ""
				shuanshi = False
			End If
			Text2.Text = 0
			_bracketDepth = _bracketDepth + 1
			ReDim Preserve _bracketOperators(_bracketDepth)
			ReDim Preserve yunsuanfu1(_bracketDepth)
			ReDim Preserve yunsuanfu2(_bracketDepth)
			ReDim Preserve yunsuanfu3(_bracketDepth)
			ReDim Preserve yunsuanshu1(_bracketDepth)
			ReDim Preserve yunsuanshu2(_bracketDepth)
			ReDim Preserve yunsuanshu3(_bracketDepth)
			Text1.Text = Text1.Text & "acos("
			_bracketOperators(_bracketDepth) = "acos"
			dengyu = True
			_exponentEntered = False
			_exponentText = ""
			Textcl = 0
		End If
	End Sub
	''' <summary>
	''' Opens a hyperbolic inverse cosine group. Text1 shows "ahcs(" while the level is tagged
	''' "hacs", so code that matches on _bracketOperators must use the tag, not the displayed text.
	''' </summary>
	Private Sub Com_hacs_Ck()
		If Option5.Checked And hanshu = True Then
			If shuanshi = True Then
				Text1.Text = ""
				shuanshi = False
			End If
			Text2.Text = 0
			_bracketDepth = _bracketDepth + 1
			ReDim Preserve _bracketOperators(_bracketDepth)
			ReDim Preserve yunsuanfu1(_bracketDepth)
			ReDim Preserve yunsuanfu2(_bracketDepth)
			ReDim Preserve yunsuanfu3(_bracketDepth)
			ReDim Preserve yunsuanshu1(_bracketDepth)
			ReDim Preserve yunsuanshu2(_bracketDepth)
			ReDim Preserve yunsuanshu3(_bracketDepth)
			Text1.Text = Text1.Text & "ahcs("
			_bracketOperators(_bracketDepth) = "hacs"
			dengyu = True
			_exponentEntered = False
			_exponentText = ""
			Textcl = 0
		End If
	End Sub
	''' <summary>
	''' Check1 picks the hyperbolic variant. It is unchecked afterwards even if the chosen routine
	''' did nothing because Option5 or hanshu was off.
	''' </summary>
	Private Sub Com_acos_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Com_acos.MouseDown
		Com_acos.Image = My.Resources.kuang2
		If Not Check1.Checked Then
			Call Com_acos_Ck()
		Else
			Call Com_hacs_Ck()
			Check1.Checked = False
		End If
	End Sub
	Private Sub Com_acos_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Com_acos.MouseLeave
		Com_acos.Image = My.Resources.NullImage
	End Sub
	Private Sub Com_acos_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Com_acos.MouseMove
		Com_acos.Image = My.Resources.kuang
		
		Label8.Text = " 反余弦函数，快捷键为Shift+O，若计算反双曲余弦，请先选中↑"
	End Sub
	''' <summary>
	''' Unlike the memory recalls, this has no Textcl guard and leaves zhengfu unchanged. Answer
	''' always replaces the entry in Option5, and with no Option4 branch the key has no effect in
	''' that mode.
	''' </summary>
	Private Sub RecallLastAnswer()
		If Option5.Checked Then
			If shuanshi = True Then
				Text1.Text = ""
				shuanshi = False
			End If
			Text2.Text = Answer
			' Textcl of 20 locks further digits out of the recalled answer.
			Textcl = 20
			dengyu = True
			_exponentEntered = False
			_exponentText = ""
		End If
	End Sub
	Private Sub Com_ans_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles AnswerButton.MouseDown
		AnswerButton.Image = My.Resources.kuang2
		RecallLastAnswer()
	End Sub
	Private Sub Com_ans_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles AnswerButton.MouseLeave
		AnswerButton.Image = My.Resources.NullImage
	End Sub
	Private Sub Com_ans_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles AnswerButton.MouseMove
		AnswerButton.Image = My.Resources.kuang
		Label8.Text = " 输入上次计算的结果，快捷键为Shift+N"
	End Sub
	''' <summary>
	''' Grows the arrays before resetting Text2, the reverse of the acos key; the result is the
	''' same.
	''' </summary>
	Private Sub Com_asin_Ck()
		If Option5.Checked And hanshu = True Then
			If shuanshi = True Then
				Text1.Text = ""
				shuanshi = False
			End If
			_bracketDepth = _bracketDepth + 1
			ReDim Preserve _bracketOperators(_bracketDepth)
			ReDim Preserve yunsuanfu1(_bracketDepth)
			ReDim Preserve yunsuanfu2(_bracketDepth)
			ReDim Preserve yunsuanfu3(_bracketDepth)
			ReDim Preserve yunsuanshu1(_bracketDepth)
			ReDim Preserve yunsuanshu2(_bracketDepth)
			ReDim Preserve yunsuanshu3(_bracketDepth)
			Text2.Text = 0
			Text1.Text = Text1.Text & "asin("
			_bracketOperators(_bracketDepth) = "asin"
			dengyu = True
			_exponentEntered = False
			_exponentText = ""
			Textcl = 0
		End If
	End Sub
	''' <summary>
	''' Shows "ahsn(" in Text1 but tags the level "hasn".
	''' </summary>
	Private Sub Com_hasn_Ck()
		If Option5.Checked And hanshu = True Then
			If shuanshi = True Then
				Text1.Text = ""
				shuanshi = False
			End If
			_bracketDepth = _bracketDepth + 1
			ReDim Preserve _bracketOperators(_bracketDepth)
			ReDim Preserve yunsuanfu1(_bracketDepth)
			ReDim Preserve yunsuanfu2(_bracketDepth)
			ReDim Preserve yunsuanfu3(_bracketDepth)
			ReDim Preserve yunsuanshu1(_bracketDepth)
			ReDim Preserve yunsuanshu2(_bracketDepth)
			ReDim Preserve yunsuanshu3(_bracketDepth)
			Text2.Text = 0
			Text1.Text = Text1.Text & "ahsn("
			_bracketOperators(_bracketDepth) = "hasn"
			dengyu = True
			_exponentEntered = False
			_exponentText = ""
			Textcl = 0
		End If
	End Sub
	''' <summary>
	''' Check1 chooses the hyperbolic routine over the plain one and is then cleared.
	''' </summary>
	Private Sub Com_asin_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Com_asin.MouseDown
		Com_asin.Image = My.Resources.kuang2
		If Not Check1.Checked Then
			Call Com_asin_Ck()
		Else
			Call Com_hasn_Ck()
			Check1.Checked = False
		End If
	End Sub
	Private Sub Com_asin_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Com_asin.MouseLeave
		Com_asin.Image = My.Resources.NullImage
	End Sub
	Private Sub Com_asin_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Com_asin.MouseMove
		Com_asin.Image = My.Resources.kuang
		Label8.Text = " 反正弦函数，快捷键为Shift+I，若计算反双曲正弦请先选中↑"
	End Sub
	Private Sub Com_atan_Ck()
		If Option5.Checked And hanshu = True Then
			If shuanshi = True Then
				Text1.Text = ""
				shuanshi = False
			End If
			Text2.Text = 0
			_bracketDepth = _bracketDepth + 1
			ReDim Preserve _bracketOperators(_bracketDepth)
			ReDim Preserve yunsuanfu1(_bracketDepth)
			ReDim Preserve yunsuanfu2(_bracketDepth)
			ReDim Preserve yunsuanfu3(_bracketDepth)
			ReDim Preserve yunsuanshu1(_bracketDepth)
			ReDim Preserve yunsuanshu2(_bracketDepth)
			ReDim Preserve yunsuanshu3(_bracketDepth)
			Text1.Text = Text1.Text & "atan("
			_bracketOperators(_bracketDepth) = "atan"
			dengyu = True
			_exponentEntered = False
			_exponentText = ""
			Textcl = 0
		End If
	End Sub
	''' <summary>
	''' Shows "ahtn(" in Text1 but tags the level "hatn".
	''' </summary>
	Private Sub Com_hatn_Ck()
		If Option5.Checked And hanshu = True Then
			If shuanshi = True Then
				Text1.Text = ""
				shuanshi = False
			End If
			Text2.Text = 0
			_bracketDepth = _bracketDepth + 1
			ReDim Preserve _bracketOperators(_bracketDepth)
			ReDim Preserve yunsuanfu1(_bracketDepth)
			ReDim Preserve yunsuanfu2(_bracketDepth)
			ReDim Preserve yunsuanfu3(_bracketDepth)
			ReDim Preserve yunsuanshu1(_bracketDepth)
			ReDim Preserve yunsuanshu2(_bracketDepth)
			ReDim Preserve yunsuanshu3(_bracketDepth)
			Text1.Text = Text1.Text & "ahtn("
			_bracketOperators(_bracketDepth) = "hatn"
			dengyu = True
			_exponentEntered = False
			_exponentText = ""
			Textcl = 0
		End If
	End Sub
	Private Sub Com_atan_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Com_atan.MouseDown
		Com_atan.Image = My.Resources.kuang2
		If Not Check1.Checked Then
			Call Com_atan_Ck()
		Else
			Call Com_hatn_Ck()
			Check1.Checked = False
		End If
	End Sub
	Private Sub Com_atan_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Com_atan.MouseLeave
		Com_atan.Image = My.Resources.NullImage
	End Sub
	Private Sub Com_atan_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Com_atan.MouseMove
		Com_atan.Image = My.Resources.kuang
		Label8.Text = " 反正切函数，快捷键为Shift+T，若计算反双曲正切请先选中↑"
	End Sub
	''' <summary>
	''' Unlike memory A, recalling memory B also leaves exponent mode.
	''' </summary>
	Private Sub RecallMemoryB()
		' Follows the same recall steps as memory A: the entry is guarded at Textcl 19, locked at
		' 20, and the exponent state is reset.
		If Option5.Checked Then
			If shuanshi = True Then
				Text1.Text = ""
				shuanshi = False
			End If
			If Textcl <= 19 Then
				Text2.Text = _memoryB
				Textcl = 20
				zhengfu = True
				dengyu = True
				_exponentEntered = False
				_exponentText = ""
			End If
		ElseIf Option4.Checked Then
			' Option4 appends the letter without checking Textcl.
			Text2.Text = Text2.Text & "B"
		End If
	End Sub
	''' <summary>
	''' Storing overwrites _memoryB with the current entry.
	''' </summary>
	Private Sub StoreMemoryB()
		_memoryB = Text2.Text
		Text9.Text = "存储器值：B = " & _memoryB & vbCrLf & Text9.Text
	End Sub
	Private Sub Com_b_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles MemoryBButton.MouseDown
		MemoryBButton.Image = My.Resources.kuang2
		
		If Not Check1.Checked Then
			Call RecallMemoryB()
		Else
			Call StoreMemoryB()
			Check1.Checked = False
		End If
	End Sub
	Private Sub Com_b_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles MemoryBButton.MouseLeave
		MemoryBButton.Image = My.Resources.NullImage
	End Sub
	Private Sub Com_b_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles MemoryBButton.MouseMove
		MemoryBButton.Image = My.Resources.kuang
		Label8.Text = " 存储器B，快捷键为B，若想存储结果框中的值请先选中↑，快捷键为Shift+B"
	End Sub
	''' <summary>
	''' Removes the last character of the entry, treating a trailing E+ or E- as one unit. With
	''' "1.5E+12" and _exponentText "12", one press gives "1.5E+1" and "1"; two more presses reach
	''' "1.5E+", then "1.5", and exponent mode ends.
	''' </summary>
	Private Sub Com_back_Ck()
		'退格
		On Error GoTo L0
		Dim e As Short
		e = Len(Text2.Text)
		If Strings.Right(Text2.Text, 2) = "E+" Or Strings.Right(Text2.Text, 2) = "E-" Then
			Text2.Text = Strings.Left(Text2.Text, e - 2)
			_exponentEntered = False
		Else
			Text2.Text = Strings.Left(Text2.Text, e - 1)
			If _exponentEntered = True Then
				Dim f As Short
				f = Len(_exponentText)
				_exponentText = Strings.Left(_exponentText, f - 1)
			End If
		End If
		' An emptied entry shows 0, the same reset value the function keys use.
		If Text2.Text = "" Then Text2.Text = "0"
		
		_operandSymbol = ""
		' Textcl follows the new length, which also lifts the lock of 20 set by a recall:
		' backspacing a recalled "3.14" leaves Textcl at 3, so digits can be typed again.
		Textcl = Len(Text2.Text)
		Exit Sub
L0: 
		MsgBox("退格错误！", MsgBoxStyle.Exclamation)
	End Sub
	Private Sub Com_back_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Com_back.MouseDown
		Com_back.Image = My.Resources.kuang2
		Call Com_back_Ck()
	End Sub
	Private Sub Com_back_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Com_back.MouseLeave
		Com_back.Image = My.Resources.NullImage
	End Sub
	Private Sub Com_back_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Com_back.MouseMove
		Com_back.Image = My.Resources.kuang
		Label8.Text = " 清除结果框中数字的最后一位，快捷键为BackSpace"
	End Sub
	''' <summary>
	''' Uses the same recall rules as memories A and B, reading from _memoryC.
	''' </summary>
	Private Sub RecallMemoryC()
		If Option5.Checked Then
			If shuanshi = True Then
				Text1.Text = ""
				shuanshi = False
			End If
			If Textcl <= 19 Then
				Text2.Text = _memoryC
				Textcl = 20
				zhengfu = True
				dengyu = True
				_exponentEntered = False
				_exponentText = ""
			End If
		ElseIf Option4.Checked Then
			Text2.Text = Text2.Text & "C"
		End If
	End Sub
	''' <summary>
	''' A store overwrites the old value, which then remains visible only in the Text9 log.
	''' </summary>
	Private Sub StoreMemoryC()
		_memoryC = Text2.Text
		Text9.Text = "存储器值：C = " & _memoryC & vbCrLf & Text9.Text
	End Sub
	Private Sub Com_c_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles MemoryCButton.MouseDown
		MemoryCButton.Image = My.Resources.kuang2
		
		If Not Check1.Checked Then
			Call RecallMemoryC()
		Else
			Call StoreMemoryC()
			Check1.Checked = False
		End If
	End Sub
	Private Sub Com_c_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles MemoryCButton.MouseLeave
		MemoryCButton.Image = My.Resources.NullImage
	End Sub
	Private Sub Com_c_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles MemoryCButton.MouseMove
		MemoryCButton.Image = My.Resources.kuang
		Label8.Text = " 存储器C，快捷键为C，若想存储结果框中的值请先选中↑，快捷键为Shift+C"
	End Sub
	''' <summary>
	''' Hands multiplication to Com_cheng_Ck; this key has no Check1 alternate.
	''' </summary>
	Private Sub Com_cheng_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Com_cheng.MouseDown
		Com_cheng.Image = My.Resources.kuang2
		Com_cheng_Ck()
	End Sub
	Private Sub Com_cheng_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Com_cheng.MouseLeave
		Com_cheng.Image = My.Resources.NullImage
	End Sub
	Private Sub Com_cheng_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Com_cheng.MouseMove
		Com_cheng.Image = My.Resources.kuang
		Label8.Text = " 乘法运算，快捷键为*"
	End Sub
	Private Sub Com_chengfang_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Com_chengfang.MouseDown
		Com_chengfang.Image = My.Resources.kuang2
		Com_chengfang_Ck()
	End Sub
	Private Sub Com_chengfang_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Com_chengfang.MouseLeave
		Com_chengfang.Image = My.Resources.NullImage
	End Sub
	Private Sub Com_chengfang_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Com_chengfang.MouseMove
		Com_chengfang.Image = My.Resources.kuang
		Label8.Text = " 乘方运算，快捷键为^或Y"
	End Sub
	Private Sub Com_chu_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles DivideButton.MouseDown
		DivideButton.Image = My.Resources.kuang2
		ApplyDivide()
	End Sub
	Private Sub Com_chu_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles DivideButton.MouseLeave
		DivideButton.Image = My.Resources.NullImage
	End Sub
	Private Sub Com_chu_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles DivideButton.MouseMove
		DivideButton.Image = My.Resources.kuang
		Label8.Text = " 除法运算，快捷键为/"
	End Sub
	''' <summary>
	''' Check1 chooses Com_hcos_Ck over Com_cos_Ck and is then cleared.
	''' </summary>
	Private Sub Com_cos_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Com_cos.MouseDown
		Com_cos.Image = My.Resources.kuang2
		If Not Check1.Checked Then
			Call Com_cos_Ck()
		Else
			Call Com_hcos_Ck()
			Check1.Checked = False
		End If
	End Sub
	Private Sub Com_cos_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Com_cos.MouseLeave
		Com_cos.Image = My.Resources.NullImage
	End Sub
	Private Sub Com_cos_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Com_cos.MouseMove
		Com_cos.Image = My.Resources.kuang
		
		
		Label8.Text = " 余弦函数，快捷键为O，若计算双曲余弦请先选中↑"
	End Sub
	''' <summary>
	''' Memory D uses DmsKeyPressedImage and DmsKeyImage instead of the kuang images; otherwise
	''' Check1 chooses store over recall as it does for A to C.
	''' </summary>
	Private Sub Com_d_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles MemoryDButton.MouseDown
		MemoryDButton.Image = My.Resources.DmsKeyPressedImage
		If Not Check1.Checked Then
			Call RecallMemoryD()
		Else
			StoreMemoryD()
			Check1.Checked = False
		End If
	End Sub
	Private Sub Com_d_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles MemoryDButton.MouseLeave
		MemoryDButton.Image = My.Resources.NullImage
	End Sub
	Private Sub Com_d_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles MemoryDButton.MouseMove
		MemoryDButton.Image = My.Resources.DmsKeyImage
		Label8.Text = " 存储器D，快捷键为D，若想存储结果框中的值请先选中↑，快捷键为Shift+D"
	End Sub
	''' <summary>
	''' Shows the pressed image and hands the work to ApplyReciprocal, with no Check1 alternate.
	''' </summary>
	Private Sub Com_daoshu_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles ReciprocalButton.MouseDown
		ReciprocalButton.Image = My.Resources.kuang2
		ApplyReciprocal()
	End Sub
End Class
