' Drives the calculator keypad by mouse: each key shows a hover frame on MouseMove, a pressed
' frame on MouseDown and a blank image on MouseLeave, and writes a hint into Label8 while hovered.
' Each key runs its action on MouseDown, not on a completed click. Check1 acts as a one-shot
' modifier: it turns the memory keys from recall into store and sin or tan into their hyperbolic
' forms, and it is unchecked after use. The file also holds an entry clear, a full clear and four
' binary-operator routines. These routines extend the expression in Text1, pass the operator and
' the Text2 value to yunsuan, then reset the shared entry flags. The equals key records each
' finished calculation at the top of Text9.
Partial Friend Class CalculatorForm
	Inherits System.Windows.Forms.Form
	
	
	''' <summary>
	''' Clearing the image on leave removes both the hover and the pressed frame. After a press, the
	''' pressed frame stays until the next MouseMove puts the hover frame back.
	''' </summary>
	Private Sub Com_daoshu_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ReciprocalButton.MouseLeave
		ReciprocalButton.Image = My.Resources.NullImage
	End Sub
	
	''' <summary>
	''' MouseMove fires for every pointer movement over the key, so the image and hint are
	''' reassigned many times. The assignments set the same values each time, so the repetition has
	''' no other effect.
	''' </summary>
	Private Sub Com_daoshu_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles ReciprocalButton.MouseMove
		ReciprocalButton.Image = My.Resources.kuang
		Label8.Text = " 倒数，快捷键为R"
	End Sub
	
	
	''' <summary>
	''' The conversion runs on press, so it fires once per MouseDown even if the pointer is dragged
	''' off the key before release.
	''' </summary>
	Private Sub Com_ddd_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles DegreesToDmsButton.MouseDown
		DegreesToDmsButton.Image = My.Resources.DmsKeyPressedImage
		Call ConvertDegreesToDms()
	End Sub
	
	Private Sub Com_ddd_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles DegreesToDmsButton.MouseLeave
		DegreesToDmsButton.Image = My.Resources.NullImage
	End Sub
	
	''' <summary>
	''' This key uses the DmsKey image pair instead of kuang/kuang2. Its MouseDown and MouseMove
	''' images must stay a matching pair.
	''' </summary>
	Private Sub Com_ddd_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles DegreesToDmsButton.MouseMove
		DegreesToDmsButton.Image = My.Resources.DmsKeyImage
		Label8.Text = " 将结果框中的数值转换为度/分/秒的形式，快捷键为Shift+M"
	End Sub
	
	
	''' <summary>
	''' The decimal-point key hands its work to Com_dian_Ck. Like most keys here it uses the shared
	''' kuang and kuang2 frames, so replacing those resources changes every such key at once.
	''' </summary>
	Private Sub Com_dian_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Com_dian.MouseDown
		Com_dian.Image = My.Resources.kuang2
		Call Com_dian_Ck()
	End Sub
	
	Private Sub Com_dian_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Com_dian.MouseLeave
		Com_dian.Image = My.Resources.NullImage
	End Sub
	
	Private Sub Com_dian_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Com_dian.MouseMove
		Com_dian.Image = My.Resources.kuang
		Label8.Text = " 小数点，快捷键为,（逗号）或.（句点）"
	End Sub
	
	
	''' <summary>
	''' Shares the DmsKey frames with DegreesToDmsButton, so the two conversion keys look the same
	''' in every state and differ only in action and hint.
	''' </summary>
	Private Sub Com_dms_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles DmsToDegreesButton.MouseDown
		DmsToDegreesButton.Image = My.Resources.DmsKeyPressedImage
		Call ConvertDmsToDegrees()
	End Sub
	
	Private Sub Com_dms_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles DmsToDegreesButton.MouseLeave
		DmsToDegreesButton.Image = My.Resources.NullImage
	End Sub
	
	Private Sub Com_dms_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles DmsToDegreesButton.MouseMove
		DmsToDegreesButton.Image = My.Resources.DmsKeyImage
		Label8.Text = " 将度/分/秒值转换为小数形式显示到结果框中，快捷键为M"
	End Sub
	
	
	''' <summary>
	''' With Check1 unchecked the press recalls memory E; with Check1 checked the press stores into
	''' E instead.
	''' </summary>
	Private Sub Com_e_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles MemoryEButton.MouseDown
		MemoryEButton.Image = My.Resources.kuang2
		If Check1.Checked = False Then
			Call RecallMemoryE()
		Else
			Call StoreMemoryE()
			' Unchecking after the store makes Check1 a one-shot modifier, so the next press of
			' any key that tests it takes its normal action. The recall branch leaves Check1 alone
			' because it was already unchecked there.
			Check1.Checked = False
		End If
	End Sub
	
	Private Sub Com_e_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles MemoryEButton.MouseLeave
		MemoryEButton.Image = My.Resources.NullImage
	End Sub
	
	Private Sub Com_e_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles MemoryEButton.MouseMove
		MemoryEButton.Image = My.Resources.kuang
		Label8.Text = " 存储器E，快捷键为E，若想存储结果框中的值请先选中↑，快捷键为Shitf+E"
	End Sub
	
	
	''' <summary>
	''' This key does not test Check1, so a checked modifier stays checked across this press.
	''' </summary>
	Private Sub Com_ee_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles EButton.MouseDown
		EButton.Image = My.Resources.kuang2
		Call InsertEulerConstant()
	End Sub
	
	Private Sub Com_ee_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles EButton.MouseLeave
		EButton.Image = My.Resources.NullImage
	End Sub
	
	Private Sub Com_ee_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles EButton.MouseMove
		EButton.Image = My.Resources.kuang
		' The value of e in the hint is display text only and does not feed InsertEulerConstant.
		Label8.Text = " e=2.71828182845905，快捷键为Shift+P"
	End Sub
	
	
	Private Sub Com_ex_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles ExponentialButton.MouseDown
		ExponentialButton.Image = My.Resources.kuang2
		Call ApplyExponential()
	End Sub
	
	Private Sub Com_ex_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExponentialButton.MouseLeave
		ExponentialButton.Image = My.Resources.NullImage
	End Sub
	
	Private Sub Com_ex_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles ExponentialButton.MouseMove
		ExponentialButton.Image = My.Resources.kuang
		Label8.Text = " e的x次方，快捷键为Shitf+L"
	End Sub
	
	
	''' <summary>
	''' Mirrors the memory E handler with F. A change to the Check1 store/recall rule has to be made
	''' in both, and in the sin and tan handlers, to keep the modifier consistent.
	''' </summary>
	Private Sub Com_f_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles MemoryFButton.MouseDown
		MemoryFButton.Image = My.Resources.kuang2
		If Check1.Checked = False Then
			Call RecallMemoryF()
		Else
			Call StoreMemoryF()
			Check1.Checked = False
		End If
	End Sub
	
	Private Sub Com_f_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles MemoryFButton.MouseLeave
		MemoryFButton.Image = My.Resources.NullImage
	End Sub
	
	Private Sub Com_f_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles MemoryFButton.MouseMove
		MemoryFButton.Image = My.Resources.kuang
		Label8.Text = " 存储器F，快捷键为F，若想存储结果框中的值请先选中↑，快捷键为Shift+F"
	End Sub
	
	
	Private Sub Com_jia_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles AddButton.MouseDown
		AddButton.Image = My.Resources.kuang2
		Call ApplyAdd()
	End Sub
	
	Private Sub Com_jia_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles AddButton.MouseLeave
		AddButton.Image = My.Resources.NullImage
	End Sub
	
	Private Sub Com_jia_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles AddButton.MouseMove
		AddButton.Image = My.Resources.kuang
		Label8.Text = " 加法运算，快捷键为=或+"
	End Sub
	
	
	Private Sub Com_jian_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Com_jian.MouseDown
		Com_jian.Image = My.Resources.kuang2
		Call Com_jian_Ck()
	End Sub
	
	Private Sub Com_jian_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Com_jian.MouseLeave
		Com_jian.Image = My.Resources.NullImage
	End Sub
	
	Private Sub Com_jian_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Com_jian.MouseMove
		Com_jian.Image = My.Resources.kuang
		Label8.Text = " 减法运算，快捷键为-"
	End Sub
	
	
	Private Sub Com_jiecheng_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Com_jiecheng.MouseDown
		Com_jiecheng.Image = My.Resources.kuang2
		Call Com_jiecheng_Ck()
	End Sub
	
	Private Sub Com_jiecheng_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Com_jiecheng.MouseLeave
		Com_jiecheng.Image = My.Resources.NullImage
	End Sub
	
	Private Sub Com_jiecheng_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Com_jiecheng.MouseMove
		Com_jiecheng.Image = My.Resources.kuang
		Label8.Text = " 阶乘，快捷键为!"
	End Sub
	
	
	Private Sub Com_kailifang_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Com_kailifang.MouseDown
		Com_kailifang.Image = My.Resources.kuang2
		Call Com_kailifang_Ck()
	End Sub
	
	Private Sub Com_kailifang_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Com_kailifang.MouseLeave
		Com_kailifang.Image = My.Resources.NullImage
	End Sub
	
	Private Sub Com_kailifang_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Com_kailifang.MouseMove
		Com_kailifang.Image = My.Resources.kuang
		Label8.Text = " 立方根，快捷键为W"
	End Sub
	
	
	Private Sub Com_left_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Com_left.MouseDown
		Com_left.Image = My.Resources.kuang2
		Call Com_left_Ck()
	End Sub
	
	Private Sub Com_left_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Com_left.MouseLeave
		Com_left.Image = My.Resources.NullImage
	End Sub
	
	Private Sub Com_left_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Com_left.MouseMove
		Com_left.Image = My.Resources.kuang
		Label8.Text = " 左括号，快捷键为（或["
	End Sub
	
	
	Private Sub Com_lg_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Log10Button.MouseDown
		Log10Button.Image = My.Resources.kuang2
		Call ApplyLog10()
	End Sub
	
	Private Sub Com_lg_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Log10Button.MouseLeave
		Log10Button.Image = My.Resources.NullImage
	End Sub
	
	Private Sub Com_lg_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Log10Button.MouseMove
		Log10Button.Image = My.Resources.kuang
		Label8.Text = " 常用对数，快捷键为G"
	End Sub
	
	
	Private Sub Com_lifang_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Com_lifang.MouseDown
		Com_lifang.Image = My.Resources.kuang2
		Call Com_lifang_Ck()
	End Sub
	
	Private Sub Com_lifang_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Com_lifang.MouseLeave
		Com_lifang.Image = My.Resources.NullImage
	End Sub
	
	Private Sub Com_lifang_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Com_lifang.MouseMove
		Com_lifang.Image = My.Resources.kuang
		Label8.Text = " 立方，快捷键为#"
	End Sub
	
	
	Private Sub Com_ln_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles LnButton.MouseDown
		LnButton.Image = My.Resources.kuang2
		Call ApplyNaturalLog()
	End Sub
	
	Private Sub Com_ln_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LnButton.MouseLeave
		LnButton.Image = My.Resources.NullImage
	End Sub
	
	Private Sub Com_ln_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles LnButton.MouseMove
		LnButton.Image = My.Resources.kuang
		Label8.Text = " 自然对数，快捷键为L"
	End Sub
	
	
	''' <summary>
	''' The permutation/combination key uses the CalcKey frame pair instead of kuang/kuang2, and its
	''' hint names no shortcut.
	''' </summary>
	Private Sub Com_pc_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles PcButton.MouseDown
		PcButton.Image = My.Resources.CalcKeyPressedImage
		Call ApplyPermutationCombination()
	End Sub
	
	Private Sub Com_pc_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PcButton.MouseLeave
		PcButton.Image = My.Resources.NullImage
	End Sub
	
	Private Sub Com_pc_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles PcButton.MouseMove
		PcButton.Image = My.Resources.CalcKeyImage
		Label8.Text = " 计算排列（组合）的结果"
	End Sub
	
	
	Private Sub Com_pi_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles PiButton.MouseDown
		PiButton.Image = My.Resources.kuang2
		Call InsertPi()
	End Sub
	
	Private Sub Com_pi_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PiButton.MouseLeave
		PiButton.Image = My.Resources.NullImage
	End Sub
	
	Private Sub Com_pi_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles PiButton.MouseMove
		PiButton.Image = My.Resources.kuang
		Label8.Text = " 圆周率π=3.14159265358979，快捷键为P"
	End Sub
	
	
	Private Sub Com_pingfang_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Com_pingfang.MouseDown
		Com_pingfang.Image = My.Resources.kuang2
		Call Com_pingfang_Ck()
	End Sub
	
	Private Sub Com_pingfang_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Com_pingfang.MouseLeave
		Com_pingfang.Image = My.Resources.NullImage
	End Sub
	
	Private Sub Com_pingfang_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Com_pingfang.MouseMove
		Com_pingfang.Image = My.Resources.kuang
		Label8.Text = " 平方，快捷键为@"
	End Sub
	
	
	Private Sub Com_ran_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles RandomButton.MouseDown
		RandomButton.Image = My.Resources.kuang2
		Call InsertRandom()
	End Sub
	
	Private Sub Com_ran_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RandomButton.MouseLeave
		RandomButton.Image = My.Resources.NullImage
	End Sub
	
	Private Sub Com_ran_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles RandomButton.MouseMove
		RandomButton.Image = My.Resources.kuang
		Label8.Text = " 随机小数，快捷键为N"
	End Sub
	
	
	Private Sub Com_right_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Com_right.MouseDown
		Com_right.Image = My.Resources.kuang2
		Call Com_right_Ck()
	End Sub
	
	Private Sub Com_right_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Com_right.MouseLeave
		Com_right.Image = My.Resources.NullImage
	End Sub
	
	Private Sub Com_right_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Com_right.MouseMove
		Com_right.Image = My.Resources.kuang
		Label8.Text = " 右括号，快捷键为）或]"
	End Sub
	
	
	''' <summary>
	''' Check1 chooses between the circular and the hyperbolic sine. As with the memory keys, only
	''' the hyperbolic path unchecks Check1, so the modifier applies to one press.
	''' </summary>
	Private Sub Com_sin_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Com_sin.MouseDown
		Com_sin.Image = My.Resources.kuang2
		If Check1.Checked = False Then
			Call Com_sin_Ck()
		Else
			Call Com_hsin_Ck()
			Check1.Checked = False
		End If
	End Sub
	
	Private Sub Com_sin_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Com_sin.MouseLeave
		Com_sin.Image = My.Resources.NullImage
	End Sub
	
	Private Sub Com_sin_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Com_sin.MouseMove
		Com_sin.Image = My.Resources.kuang
		Label8.Text = " 正弦函数，快捷键为I，若计算双曲正弦请先选中↑"
	End Sub
	
	
	Private Sub Com_sqrt_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles SqrtButton.MouseDown
		SqrtButton.Image = My.Resources.kuang2
		Call ApplySquareRoot()
	End Sub
	
	Private Sub Com_sqrt_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles SqrtButton.MouseLeave
		SqrtButton.Image = My.Resources.NullImage
	End Sub
	
	Private Sub Com_sqrt_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles SqrtButton.MouseMove
		SqrtButton.Image = My.Resources.kuang
		Label8.Text = " 平方根，快捷键为Q"
	End Sub
	
	
	Private Sub Com_sum_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Com_sum.MouseDown
		Com_sum.Image = My.Resources.kuang2
		Call Com_sum_Ck()
	End Sub
	
	Private Sub Com_sum_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Com_sum.MouseLeave
		Com_sum.Image = My.Resources.NullImage
	End Sub
	
	Private Sub Com_sum_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Com_sum.MouseMove
		Com_sum.Image = My.Resources.kuang
		Label8.Text = " 对算式框进行求和或求积计算，快捷键为Shift+Enter"
	End Sub
	
	
	''' <summary>
	''' Same modifier rule as the sine key, choosing Com_htan_Ck when Check1 is checked.
	''' </summary>
	Private Sub Com_tan_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Com_tan.MouseDown
		Com_tan.Image = My.Resources.kuang2
		If Check1.Checked = False Then
			Call Com_tan_Ck()
		Else
			Call Com_htan_Ck()
			Check1.Checked = False
		End If
	End Sub
	
	Private Sub Com_tan_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Com_tan.MouseLeave
		Com_tan.Image = My.Resources.NullImage
	End Sub
	
	Private Sub Com_tan_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Com_tan.MouseMove
		Com_tan.Image = My.Resources.kuang
		Label8.Text = " 正切函数，快捷键为T，若计算双曲正切，请先选中↑"
	End Sub
	
	
	''' <summary>
	''' Clears only the current entry: Text1, the operator and operand arrays, the bracket depth and
	''' dengyu keep their values, so a pending expression continues with a fresh operand. For
	''' example, after 3, + and 5 are entered, this puts 0 back in Text2 while the "3+" already in
	''' Text1 stays.
	''' </summary>
	Private Sub Com_undo_Ck()
		Text2.Text = "0" '结果（2）
		Textcl = 0 '显示数值清零
		_operandSymbol = "" '清除最近运算符
		_exponentEntered = False '清除二级运算符
		_exponentText = "" '清除二级运算符
	End Sub
	
	Private Sub Com_undo_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Com_undo.MouseDown
		Com_undo.Image = My.Resources.kuang2
		Call Com_undo_Ck()
	End Sub
	
	Private Sub Com_undo_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Com_undo.MouseLeave
		Com_undo.Image = My.Resources.NullImage
	End Sub
	
	Private Sub Com_undo_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Com_undo.MouseMove
		Com_undo.Image = My.Resources.kuang
		Label8.Text = " 清除结果框中的数字，快捷键为Delete"
	End Sub
	
	
	''' <summary>
	''' sumk2 and SumKeyImage form this key's pressed and hover pair, though their names do not
	''' match the other pairs.
	''' </summary>
	Private Sub Com_xiao_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles FractionToDecimalButton.MouseDown
		FractionToDecimalButton.Image = My.Resources.sumk2
		Call ApplyMixedFraction()
	End Sub
	
	Private Sub Com_xiao_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles FractionToDecimalButton.MouseLeave
		FractionToDecimalButton.Image = My.Resources.NullImage
	End Sub
	
	Private Sub Com_xiao_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles FractionToDecimalButton.MouseMove
		FractionToDecimalButton.Image = My.Resources.SumKeyImage
		Label8.Text = " 将分数形式转换为小数显示在结果框中"
	End Sub
	
	
	Private Sub Com_zhengfu_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Com_zhengfu.MouseDown
		Com_zhengfu.Image = My.Resources.kuang2
		Call Com_zhengfu_Ck()
	End Sub
	
	Private Sub Com_zhengfu_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Com_zhengfu.MouseLeave
		Com_zhengfu.Image = My.Resources.NullImage
	End Sub
	
	Private Sub Com_zhengfu_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Com_zhengfu.MouseMove
		Com_zhengfu.Image = My.Resources.kuang
		Label8.Text = " 改变数字的正负号，快捷键为Shift+-"
	End Sub
	
	
	''' <summary>
	''' The equals key has its own KeyImage/KeyPressedImage pair and, unlike the other keys, may do
	''' nothing beyond the image swap.
	''' </summary>
	Private Sub Comdeng_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Comdeng.MouseDown
		Comdeng.Image = My.Resources.KeyPressedImage
		' dengyu gates the calculation. The operator routines below and the full clear set it
		' True; when it is False a press adds no history line.
		If dengyu = True Then
			Call Comdeng_Ck()
			' Runs after Comdeng_Ck, so it records whatever expression and result that call leaves
			' in Text1 and Text2. Prepending with vbCrLf keeps the newest line on top: if Text1 is
			' "4*2" and Text2 is "8", "4*2 = 8" goes above all earlier lines.
			Text9.Text = Text1.Text & " = " & Text2.Text & vbCrLf & Text9.Text
		End If
	End Sub
	
	Private Sub Comdeng_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Comdeng.MouseLeave
		Comdeng.Image = My.Resources.NullImage
	End Sub
	
	Private Sub Comdeng_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Comdeng.MouseMove
		Comdeng.Image = My.Resources.KeyImage
		Label8.Text = " 计算结果，快捷键为Enter"
	End Sub
	
	
	''' <summary>
	''' Moving over the bare form empties the hint, so hints show only while a key is hovered. Focus
	''' is also moved to Check1 on every such move.
	''' </summary>
	Private Sub jsq_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
		Check1.Focus()
		Label8.Text = ""
	End Sub
	
	
	''' <summary>
	''' Frame4 is a child control and gets its own MouseMove, so it empties the hint itself. Unlike
	''' the form handler, it leaves focus where it is.
	''' </summary>
	Private Sub Frame4_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Frame4.MouseMove
		Label8.Text = ""
	End Sub
	
	
	''' <summary>
	''' Full reset: operands, operators, the display boxes, the expression in Text1, the bracket
	''' depth and the entry flags return to their start values. Every bracket-level array is cut
	''' back to the single level-0 slot.
	''' </summary>
	Private Sub Img_Ce_Ck()
		'清除所有运算符和数值
		
		yunsuanshu1(0) = 0
		' The level-0 operand slots restart at 0, 1 and 1. Index 0 is written before the arrays
		' are resized, and ReDim Preserve keeps these values.
		yunsuanshu2(0) = 1
		yunsuanshu3(0) = 1
		yunsuanfu1(0) = "" '清除运算符
		yunsuanfu2(0) = ""
		yunsuanfu3(0) = ""
		' The integer 0 assigned to Text becomes the string "0", the same display the entry clear
		' writes.
		Text2.Text = 0
		Text7.Text = 0
		Text8.Text = 0
		Text1.Text = "" '清除算式框
		' clear is False after a full clear, while each operator routine below sets it True.
		clear = False '可计算
		' The depth must be 0 before the ReDim block, because that block sizes every array from
		' _bracketDepth.
		_bracketDepth = 0
		Textcl = 0
		_decimalValue = 0
		' A full clear leaves HasHistory True and _decimalValue 0. Any code that reads these after a
		' clear sees those values.
		HasHistory = True
		_operandSymbol = "" '清除最近运算符
		dengyu = True '进入计算
		_exponentEntered = False '清除二级运算符
		_exponentText = "" '清除二级运算符
		hanshu = True '函数
		' With _bracketDepth at 0, each ReDim Preserve leaves exactly one element, index 0, and
		' drops the slots of any open bracket levels. For example, arrays sized 0 to 2 after two
		' open brackets become 0 to 0 and keep the values set above.
		ReDim Preserve _bracketOperators(_bracketDepth)
		ReDim Preserve yunsuanfu1(_bracketDepth) '运算符重新定位
		ReDim Preserve yunsuanfu2(_bracketDepth)
		ReDim Preserve yunsuanfu3(_bracketDepth)
		ReDim Preserve yunsuanshu1(_bracketDepth) '运算数重新定位
		ReDim Preserve yunsuanshu2(_bracketDepth)
		ReDim Preserve yunsuanshu3(_bracketDepth)
	End Sub
	
	''' <summary>
	''' Adds a multiplication to the pending calculation. It extends Text1 with the current operand
	''' and "*", hands the operator and Text2 to yunsuan, then resets the entry state. Nothing
	''' happens, and no error is raised, unless Option5 is checked.
	''' </summary>
	Private Sub Com_cheng_Ck()
		' Any runtime error in the body jumps to Err1. This includes a Text2 that cannot be
		' converted for the sign test and a failure inside yunsuan.
		On Error GoTo Err1
		
		If Option5.Checked = True Then
			' When shuanshi is True, Text1 is emptied and the flag dropped, so the operator starts
			' a new expression text instead of extending the old one.
			If shuanshi = True Then
				Text1.Text = ""
				shuanshi = False
			End If
			
			'右括号运算，第一级运算符改为乘号
			
			If Microsoft.VisualBasic.Right(Text1.Text, 1) = ")" Then
				' After a closing bracket, the bracket group already stands for the operand, so
				' only the operator is appended.
				Text1.Text = Text1.Text & "*"
			ElseIf _operandSymbol <> "" Then
				' A non-empty _operandSymbol is written in place of the Text2 digits.
				Text1.Text = Text1.Text & _operandSymbol & "*"
			ElseIf Text2.Text < 0 Then
				' Negative values are bracketed so the sign is not read as an operator: with Text1
				' "3+" and Text2 "-2", Text1 becomes "3+(-2)*".
				Text1.Text = Text1.Text & "(" & Text2.Text & ")" & "*"
			Else
				Text1.Text = Text1.Text & Text2.Text & "*"
			End If
			
			' The operand is passed as Text2's text, not as Textcl. Text1 is updated before this
			' call, so a failure here leaves the appended operator in Text1.
			Call yunsuan("*", Text2.Text)
			
			' This reset runs only on success. After Err1, the previous flags, including dengyu
			' and _operandSymbol, keep their values.
			clear = True
			zhengfu = False
			Textcl = 0 '显示数值清零
			_operandSymbol = "" '清除最近运算符
			dengyu = True '进入计算
			_exponentEntered = False '清除二级运算符
			_exponentText = "" '清除二级运算符
			hanshu = True '函数
		End If
		' Keeps the normal path from falling into the error message.
		Exit Sub
		
Err1: 
		MsgBox("乘法错误！", MsgBoxStyle.Exclamation)
	End Sub
	
	''' <summary>
	''' Power counterpart of Com_cheng_Ck, appending and passing "^". The four operator routines in
	''' this file share one sequence, so a change to the append or reset steps belongs in all of
	''' them.
	''' </summary>
	Private Sub Com_chengfang_Ck()
		On Error GoTo Err1
		
		If Option5.Checked = True Then
			If shuanshi = True Then
				Text1.Text = ""
				shuanshi = False
			End If
			
			'右括号运算，第一级运算符改为乘方
			
			If Microsoft.VisualBasic.Right(Text1.Text, 1) = ")" Then
				Text1.Text = Text1.Text & "^"
			ElseIf _operandSymbol <> "" Then
				Text1.Text = Text1.Text & _operandSymbol & "^"
			ElseIf Text2.Text < 0 Then
				Text1.Text = Text1.Text & "(" & Text2.Text & ")" & "^"
			Else
				Text1.Text = Text1.Text & Text2.Text & "^"
			End If
			
			' The operator goes to yunsuan as the same one-character string appended to Text1, so
			' the shown expression and the computed operator stay in step.
			Call yunsuan("^", Text2.Text)
			
			clear = True
			zhengfu = False
			Textcl = 0 '显示数值清零
			_operandSymbol = "" '清除最近运算符
			dengyu = True '进入计算
			_exponentEntered = False '清除二级运算符
			_exponentText = "" '清除二级运算符
			hanshu = True '函数
		End If
		Exit Sub
		
Err1: 
		MsgBox("乘方错误！", MsgBoxStyle.Exclamation)
	End Sub
	
	''' <summary>
	''' Division counterpart of Com_cheng_Ck, using "/" in both Text1 and the yunsuan call.
	''' </summary>
	Private Sub ApplyDivide()
		On Error GoTo Err1
		
		If Option5.Checked = True Then
			If shuanshi = True Then
				Text1.Text = ""
				shuanshi = False
			End If
			
			'右括号运算，第一极运算符改为除
			
			If Microsoft.VisualBasic.Right(Text1.Text, 1) = ")" Then
				Text1.Text = Text1.Text & "/"
			ElseIf _operandSymbol <> "" Then
				Text1.Text = Text1.Text & _operandSymbol & "/"
			ElseIf Text2.Text < 0 Then
				Text1.Text = Text1.Text & "(" & Text2.Text & ")" & "/"
			Else
				Text1.Text = Text1.Text & Text2.Text & "/"
			End If
			
			Call yunsuan("/", Text2.Text)
			
			clear = True
			zhengfu = False
			Textcl = 0 '显示数值清零
			_operandSymbol = "" '清除最近运算符
			dengyu = True '进入计算
			_exponentEntered = False '清除二级运算符
			_exponentText = "" '清除二级运算符
			hanshu = True '函数
		End If
		Exit Sub
		
Err1: 
		MsgBox("除法错误！", MsgBoxStyle.Exclamation)
	End Sub
	
	''' <summary>
	''' Same sequence with the backslash character, which is both appended to Text1 and passed to
	''' yunsuan.
	''' </summary>
	Private Sub ApplyModulo()
		On Error GoTo Err1
		
		If Option5.Checked = True Then
			If shuanshi = True Then
				Text1.Text = ""
				shuanshi = False
			End If
			
			'右括号运算，第一重运算改为取模
			
			If Microsoft.VisualBasic.Right(Text1.Text, 1) = ")" Then
				Text1.Text = Text1.Text & "\"
			ElseIf _operandSymbol <> "" Then
				Text1.Text = Text1.Text & _operandSymbol & "\"
			ElseIf Text2.Text < 0 Then
				Text1.Text = Text1.Text & "(" & Text2.Text & ")" & "\"
			Else
				Text1.Text = Text1.Text & Text2.Text & "\"
			End If
			
			Call yunsuan("\", Text2.Text)
			
			clear = True
			zhengfu = False
			Textcl = 0 '显示数值清零
			_operandSymbol = "" '清除最近运算符
			dengyu = True '进入计算
			_exponentEntered = False '清除二级运算符
			_exponentText = "" '清除二级运算符
			hanshu = True '函数
		End If
		Exit Sub
		
Err1: 
		' Only the message text differs between the error handlers of the four operator routines.
		MsgBox("取模错误！", MsgBoxStyle.Exclamation)
	End Sub
End Class
