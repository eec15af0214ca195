''' <summary>
''' Computes a banded income tax on the part of a salary above a threshold and, on OK, hands the
''' result to CalculatorForm. Button1 reads TextBox1 and TextBox2 and fills TextBox3. The bian flag
''' marks whether the inputs have changed since that calculation, so OK copies only a current
''' result.
''' </summary>
Public Class Dialog3

    ''' <summary>
    ''' bian starts True, so OK copies nothing before a first calculation.
    ''' </summary>
    Dim qi As Double, xin As Double, bian As Boolean = True

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        If TextBox3.Text <> "" And bian = False Then
            CalculatorForm.Text2.Text = TextBox3.Text
            CalculatorForm.Text9.Text = "您的工资额为 " & TextBox2.Text & "元， 应交纳个人所得税 " & TextBox3.Text & "元" & vbCrLf & CalculatorForm.Text9.Text
        End If
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        On Error GoTo L0
        ' Writing back the Val results fires the TextChanged handlers, so bian must be cleared
        ' only at the end.
        TextBox1.Text = Val(TextBox1.Text)
        TextBox2.Text = Val(TextBox2.Text)
        qi = TextBox1.Text
        xin = TextBox2.Text
        If xin <= qi Then
            TextBox3.Text = 0
        ElseIf xin <= qi + 500 Then
            TextBox3.Text = (xin - qi) * 0.05
        ElseIf xin <= qi + 2000 Then
            TextBox3.Text = (xin - qi - 500) * 0.1 + 25
        ElseIf xin <= qi + 5000 Then
            TextBox3.Text = (xin - qi - 2000) * 0.15 + 175
        ElseIf xin <= qi + 20000 Then
            TextBox3.Text = (xin - qi - 5000) * 0.2 + 625
        ElseIf xin <= qi + 40000 Then
            TextBox3.Text = (xin - qi - 20000) * 0.25 + 3625
        ElseIf xin <= qi + 60000 Then
            TextBox3.Text = (xin - qi - 40000) * 0.3 + 8625
        ElseIf xin <= qi + 80000 Then
            TextBox3.Text = (xin - qi - 60000) * 0.35 + 14625
        ElseIf xin <= qi + 100000 Then
            TextBox3.Text = (xin - qi - 80000) * 0.4 + 21625
        Else
            TextBox3.Text = (xin - qi - 100000) * 0.45 + 29625
        End If
        bian = False
        Exit Sub
' Any error in the conversions lands here without clearing bian.
L0:     MsgBox("请填入纯数字！", MsgBoxStyle.Exclamation)
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        bian = True
    End Sub

    Private Sub TextBox2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox2.TextChanged
        bian = True
    End Sub

End Class
