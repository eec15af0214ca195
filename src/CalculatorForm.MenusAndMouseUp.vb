' Handles the calculator form's secondary interactions: restoring key images on mouse-up, copying
' and pasting between the clipboard and Text1 or Text2, showing history and memory in message
' boxes, saving Text9 to a file, and menu items that open modal dialogs. ScientificExponentButton
' and ModuloButton get a full pointer cycle here. MouseMove shows kuang and a hint in Label8,
' MouseDown shows kuang2 and runs the key's action at once, MouseUp returns to kuang, and
' MouseLeave shows NullImage. The exponent methods share the flags _exponentEntered,
' _exponentText, zhengfu, clear and dengyu with the rest of the partial class. After one marker,
' _exponentEntered stays True and blocks a second one.
Imports Microsoft.VisualBasic
Partial Class CalculatorForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared WithEvents so that the Handles clauses in this part of the class can bind to these
    ''' controls' events; without WithEvents those handler declarations would not compile.
    ''' </summary>
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents Com_sum As System.Windows.Forms.PictureBox
    Public WithEvents Comdeng As System.Windows.Forms.PictureBox
    Public WithEvents PiButton As System.Windows.Forms.PictureBox
    Public WithEvents Com_tan As System.Windows.Forms.PictureBox
    Public WithEvents Com_sin As System.Windows.Forms.PictureBox

    ''' <summary>
    ''' Each MouseUp puts back the hover image of that key's own family. Most keys use kuang,
    ''' PcButton uses CalcKeyImage, Com_sum and FractionToDecimalButton use SumKeyImage, and
    ''' Comdeng uses KeyImage. A changed key size needs the matching image here.
    ''' </summary>
    Private Sub Com_jiecheng_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Com_jiecheng.MouseUp
        Com_jiecheng.Image = My.Resources.kuang
    End Sub

    Private Sub Com_kailifang_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Com_kailifang.MouseUp
        Com_kailifang.Image = My.Resources.kuang
    End Sub

    Private Sub Com_left_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Com_left.MouseUp
        Com_left.Image = My.Resources.kuang
    End Sub

    Private Sub Com_lg_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Log10Button.MouseUp
        Log10Button.Image = My.Resources.kuang
    End Sub

    Private Sub Com_lifang_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Com_lifang.MouseUp
        Com_lifang.Image = My.Resources.kuang
    End Sub

    Private Sub Com_ln_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LnButton.MouseUp
        LnButton.Image = My.Resources.kuang
    End Sub

    Private Sub Com_pc_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PcButton.MouseUp
        PcButton.Image = My.Resources.CalcKeyImage
    End Sub

    Private Sub Com_pi_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PiButton.MouseUp
        PiButton.Image = My.Resources.kuang
    End Sub

    Private Sub Com_pingfang_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Com_pingfang.MouseUp
        Com_pingfang.Image = My.Resources.kuang
    End Sub

    Private Sub Com_ran_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles RandomButton.MouseUp
        RandomButton.Image = My.Resources.kuang
    End Sub

    Private Sub Com_right_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Com_right.MouseUp
        Com_right.Image = My.Resources.kuang
    End Sub

    Private Sub Com_sin_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Com_sin.MouseUp
        Com_sin.Image = My.Resources.kuang
    End Sub

    Private Sub Com_sqrt_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SqrtButton.MouseUp
        SqrtButton.Image = My.Resources.kuang
    End Sub

    Private Sub Com_sum_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Com_sum.MouseUp
        Com_sum.Image = My.Resources.SumKeyImage
    End Sub

    Private Sub Com_tan_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Com_tan.MouseUp
        Com_tan.Image = My.Resources.kuang
    End Sub

    Private Sub Com_undo_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Com_undo.MouseUp
        Com_undo.Image = My.Resources.kuang
    End Sub

    Private Sub Com_xiao_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles FractionToDecimalButton.MouseUp
        FractionToDecimalButton.Image = My.Resources.SumKeyImage
    End Sub

    Private Sub Com_zhengfu_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Com_zhengfu.MouseUp
        Com_zhengfu.Image = My.Resources.kuang
    End Sub

    Private Sub Comdeng_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Comdeng.MouseUp
        Comdeng.Image = My.Resources.KeyImage
    End Sub

    Private Sub Img_Ce_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Img_Ce.MouseUp
        Img_Ce.Image = My.Resources.kuang
    End Sub

    Private Sub Copys_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Copys.Click
        ' Clearing first drops any other clipboard formats, so only Text1's plain text remains.
        ' SetText rejects an empty string, which Text1_TextChanged avoids by disabling Copys while
        ' Text1 is empty.
        My.Computer.Clipboard.Clear()
        My.Computer.Clipboard.SetText(Text1.Text)
    End Sub

    Private Sub Copyj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Copyj.Click
        ' Same clear-then-set pattern as Copys_Click, but it copies Text2.
        My.Computer.Clipboard.Clear()
        My.Computer.Clipboard.SetText(Text2.Text)
    End Sub

    Private Sub Pastes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pastes.Click
        ' Pastes the raw clipboard text into Text1 with no numeric check. A clipboard without text
        ' gives an empty string, which in turn disables Copys through Text1_TextChanged.
        Text1.Text = My.Computer.Clipboard.GetText
    End Sub

    Private Sub Pastej_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pastej.Click
        ' Val keeps only the leading number, so Text2 always receives a numeric string: "3.5kg"
        ' becomes 3.5 and "abc" becomes 0.
        Text2.Text = Val(My.Computer.Clipboard.GetText)
    End Sub

    Private Sub Views_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Views.Click
        ' History must hold at least ten entries. Indexes 0 to 9 are shown as (1) to (10), one per
        ' line, and a shorter array would throw on the missing index.
        MsgBox("(1)" & History(0) & vbLf & "(2)" & History(1) & vbLf & "(3)" & History(2) & vbLf & "(4)" & History(3) & vbLf & _
                 "(5)" & History(4) & vbLf & "(6)" & History(5) & vbLf & "(7)" & History(6) & vbLf & "(8)" & History(7) & vbLf & "(9)" & History(8) & vbLf & "(10)" & History(9), MsgBoxStyle.Information)
    End Sub

    Private Sub Viewj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Viewj.Click
        ' Only reads state: the six memory fields A to F in pairs, separated by blank lines, then
        ' Answer on the last line.
        MsgBox("A=" & _memoryA & "    B=" & _memoryB & "    " & vbLf & vbLf & "C=" & _memoryC & "    D=" & _memoryD & "    " & vbLf & vbLf & "E=" & _memoryE & "    F=" & _memoryF & "    " & vbLf & vbLf & "Ans=" & Answer, MsgBoxStyle.Information)
    End Sub

    Private Sub Text9_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Text9.MouseMove
        ' Moving over Text9 puts Label8 back to its fixed heading text, replacing any key hint
        ' left by handlers such as com_ej_MouseMove.
        Label8.Text = " " & "信息栏"
    End Sub

    Private Sub HAbout_Click(ByVal Sender As Object, ByVal e As System.EventArgs) Handles HAbout.Click
        ' ShowDialog is modal, so this form waits until the box closes; the same holds for each
        ' Dialog opened by the menu handlers below.
        AboutBox1.ShowDialog()
    End Sub

    Private Sub TDwzh_Click(ByVal Sender As Object, ByVal e As System.EventArgs) Handles UnitConversionMenu.Click
        Dialog1.ShowDialog()
    End Sub

    Private Sub TJsts_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DaysBetweenMenu.Click
        Dialog2.ShowDialog()
    End Sub

    Private Sub Tshui_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tshui.Click
        Dialog3.ShowDialog()
    End Sub

    Private Sub Tli_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CalendarMenu.Click
        Dialog4.ShowDialog()
    End Sub

    Private Sub Text1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Text1.TextChanged
        ' Keeps Copys disabled while Text1 is empty, so Copys_Click is not reached with an empty
        ' string for SetText.
        If (Text1.Text = "") Then
            Copys.Enabled = False
        Else
            Copys.Enabled = True
        End If
    End Sub

    Private Sub FSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FSave.Click
        ' FileName is cleared first so that a cancelled dialog leaves it empty and the write is
        ' skipped; otherwise a cancel would reuse the previous path.
        SaveFileD.FileName = ""
        SaveFileD.ShowDialog()
        If (SaveFileD.FileName <> "") Then
            ' The append argument False overwrites an existing file with Text9's current contents.
            My.Computer.FileSystem.WriteAllText(SaveFileD.FileName, Text9.Text, False)
        End If
    End Sub

    Private Sub FExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FExit.Click
        ' Application.Exit closes every form of the application, not only this one.
        Application.Exit()
    End Sub

    Private Sub HHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HHelp.Click
        Help.ShowHelp(Me, "help.chm")
    End Sub

    Private Sub HIndex_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HIndex.Click
        Help.ShowHelp(Me, "http://calculator-home.example/")
    End Sub

    Private Sub TLixi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TLixi.Click
        Dialog5.ShowDialog()
    End Sub

    Private Sub com_ej_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ScientificExponentButton.MouseDown
        ' The action runs on MouseDown, so a press applies it even if the button is released
        ' elsewhere; MouseUp only restores the image.
        ScientificExponentButton.Image = My.Resources.kuang2
        ApplyScientificExponent()
    End Sub
    Private Sub com_ej_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ScientificExponentButton.MouseLeave
        ScientificExponentButton.Image = My.Resources.NullImage
    End Sub
    Private Sub com_ej_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ScientificExponentButton.MouseMove
        ScientificExponentButton.Image = My.Resources.kuang
        Label8.Text = " " & "采用科学计数法输入数值，如1.2345E+67表示1.2345*10^67，快捷键为`"
    End Sub
    Private Sub com_ej_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ScientificExponentButton.MouseUp
        ScientificExponentButton.Image = My.Resources.kuang
    End Sub
    Private Sub ApplyScientificExponent()
        ' All five conditions must hold: Option5 checked, Textcl at most 18, Text2's value from 1
        ' up to but not including 10, and no exponent yet. For example, "1.2345" gives Val 1.2345,
        ' passes, and becomes "1.2345E+", while "12" gives 12 and is left unchanged.
        If (Option5.Checked = True And Textcl <= 18 And Val(Text2.Text) >= 1 And Val(Text2.Text) < 10 And _exponentEntered = False) Then
            Text2.Text = Text2.Text & "E+"
            zhengfu = False
            clear = False
            ' Setting _exponentEntered blocks both this method and ApplyScientificNegativeExponent
            ' from appending another marker to the same number; _exponentText is emptied at the
            ' same time.
            _exponentEntered = True
            _exponentText = ""
            dengyu = False
        End If 'main
    End Sub
    Private Sub ApplyScientificNegativeExponent()
        ' Same guard as ApplyScientificExponent, but it appends "E-". Because the two share
        ' _exponentEntered, whichever marker is added first rules out the other.
        If (Option5.Checked = True And Textcl <= 18 And Val(Text2.Text) >= 1 And Val(Text2.Text) < 10 And _exponentEntered = False) Then
            Text2.Text = Text2.Text & "E-"
            zhengfu = False
            clear = False
            _exponentEntered = True
            _exponentText = ""
            dengyu = False
        End If 'main
    End Sub
    Private Sub Delxx_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Delxx.Click
        ' Empties Text9, so a later FSave_Click writes an empty file.
        Text9.Text = ""
    End Sub
    Private Sub Com_mo_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ModuloButton.MouseDown
        ModuloButton.Image = My.Resources.kuang2
        ' As with the exponent key, the modulo action runs on press rather than on release.
        ApplyModulo()
    End Sub
    Private Sub Com_mo_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ModuloButton.MouseLeave
        ModuloButton.Image = My.Resources.NullImage
    End Sub
    Private Sub Com_mo_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ModuloButton.MouseMove
        ModuloButton.Image = My.Resources.kuang
        Label8.Text = " " & "取模运算，求两数相除后的余数，快捷键为\"
    End Sub
    Private Sub Com_mo_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ModuloButton.MouseUp
        ModuloButton.Image = My.Resources.kuang
    End Sub
    Private Sub Ttongji_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ttongji.Click
        Dialog6.ShowDialog()
    End Sub
End Class
