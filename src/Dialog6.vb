''' <summary>
''' Keeps a list of numbers and shows summary statistics for them. Typed entries are normalised with
''' Val and added to ListBox1, and selected entries can be removed or the list cleared. Every change
''' calls tongji, which rereads the whole list into num and refills TextBox2 to TextBox11. OK copies
''' the statistic picked by the radio buttons into CalculatorForm.Text2.
''' </summary>
Public Class Dialog6
    Dim jun As Double
    Dim he As Double = 0
    Dim dhe As Double = 0
    Dim phe As Double = 0
    Dim ji As Double = 1
    Dim che As Double = 0
    Dim cfhe As Double = 0
    Dim num(0) As Double
    Dim ni As Integer
    Dim max As Double
    Dim min As Double
    Dim temp As String
    '统计
    Private Sub tongji()
        On Error GoTo lerr

        ' Fields outlive each call, so every total is reset before summing again, max and min too
        ' for an empty list; ji starts at 1 because it is a product.
        he = 0
        max = 0
        min = 0
        dhe = 0
        phe = 0
        che = 0
        cfhe = 0
        ji = 1

        ' ni is the last index, so ni + 1 is the count. For an empty list the loops never run, and
        ' the 0/0 divisions below give Double NaN rather than an error.
        ni = ListBox1.Items.Count - 1
        ReDim num(0 To ni)
        For i = 0 To ni
            temp = ListBox1.Items(i).ToString
            ' Val turns the stored text back into a Double.
            num(i) = Val(temp)

            '总和
            he = num(i) + he
            '和的倒数的和
            dhe = 1 / num(i) + dhe
            '平方和 
            phe = num(i) ^ 2 + phe
            '积
            ji = num(i) * ji
            '求最大最小
            If i > 0 Then
                If num(i) > max Then
                    max = num(i)
                End If
                If num(i) < min Then
                    min = num(i)
                End If
            Else
                ' The first value seeds max and min, so negative-only lists are found correctly.
                max = num(0)
                min = num(0)
            End If
        Next i

        TextBox2.Text = he
        TextBox3.Text = phe

        '平均值
        jun = he / (ni + 1)
        TextBox4.Text = jun
        '均方值
        TextBox5.Text = phe / (ni + 1)
        '调和平均值
        TextBox6.Text = (ni + 1) / dhe
        '几何平均数
        TextBox7.Text = ji ^ (1 / (ni + 1))
        TextBox10.Text = max
        TextBox11.Text = min

        ' This second pass needs jun, which is known only after the first loop.
        For j = 0 To ni
            '平均差
            che = Math.Abs(num(j) - jun) + che
            '标准差
            cfhe = (num(j) - jun) ^ 2 + cfhe
        Next j
        ' With 2 and 4 the deviations are 1 and 1, so the mean deviation is 1. The standard
        ' deviation is Sqrt(2/2) = 1, because it divides by n, not n - 1.
        TextBox8.Text = che / (ni + 1)
        TextBox9.Text = Math.Sqrt(cfhe / (ni + 1))

        Exit Sub
lerr:
        MsgBox("错误！", MsgBoxStyle.Exclamation)
    End Sub


    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        ' If no radio button is checked, Text2 is left unchanged but the dialog still closes with
        ' OK.
        If RadioButton1.Checked = True Then
            CalculatorForm.Text2.Text = TextBox2.Text
        ElseIf RadioButton2.Checked = True Then
            CalculatorForm.Text2.Text = TextBox3.Text
        ElseIf RadioButton3.Checked = True Then
            CalculatorForm.Text2.Text = TextBox4.Text
        ElseIf RadioButton4.Checked = True Then
            CalculatorForm.Text2.Text = TextBox5.Text
        ElseIf RadioButton5.Checked = True Then
            CalculatorForm.Text2.Text = TextBox6.Text
        ElseIf RadioButton6.Checked = True Then
            CalculatorForm.Text2.Text = TextBox7.Text
        ElseIf RadioButton7.Checked = True Then
            CalculatorForm.Text2.Text = TextBox8.Text
        ElseIf RadioButton8.Checked = True Then
            CalculatorForm.Text2.Text = TextBox9.Text
        ElseIf RadioButton9.Checked = True Then
            CalculatorForm.Text2.Text = TextBox10.Text
        ElseIf RadioButton10.Checked = True Then
            CalculatorForm.Text2.Text = TextBox11.Text
        End If

        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click

        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub

    Private Sub Buttonjia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Buttonjia.Click
        On Error GoTo lerr

        ' Val keeps only the leading number, so "3abc" is stored as 3 and a blank entry adds 0.
        TextBox1.Text = Val(TextBox1.Text)
        ListBox1.Items.Add(TextBox1.Text)
        TextBox1.Text = ""
        tongji()

        Exit Sub
lerr:
        MsgBox("错误！", MsgBoxStyle.Exclamation)
    End Sub

    Private Sub Buttonshan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Buttonshan.Click
        If ListBox1.Items.Count > 0 AndAlso ListBox1.SelectedIndex >= 0 Then
            ListBox1.Items.RemoveAt(ListBox1.SelectedIndex)
        End If
        ' This runs even when nothing was removed, which is harmless because tongji recomputes
        ' from scratch.
        tongji()
    End Sub

    Private Sub TextBox1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox1.KeyDown
        On Error GoTo lerr

        ' Enter does the same as Buttonjia.
        If e.KeyCode = Keys.Enter Then
            TextBox1.Text = Val(TextBox1.Text)
            ListBox1.Items.Add(TextBox1.Text)
            TextBox1.Text = ""
            tongji()
        End If

        Exit Sub
lerr:
        MsgBox("错误！", MsgBoxStyle.Exclamation)
    End Sub

    Private Sub Buttonclear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Buttonclear.Click
        ListBox1.Items.Clear()
        ' With the list empty, tongji leaves NaN in the averaging boxes.
        tongji()
    End Sub

End Class
