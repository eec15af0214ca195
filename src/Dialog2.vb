''' <summary>
''' Computes the interval between two picked dates in a unit chosen by radio buttons and, on OK,
''' passes it to CalculatorForm. Each radio handler sets the shown unit label and the DateDiff
''' interval code in datei. Button1 runs DateDiff and clears bian, while any later date or unit
''' change sets bian again. OK copies the result only after a fresh calculation on the current
''' inputs.
''' </summary>
Public Class Dialog2
    ''' <summary>
    ''' DateDiff interval code, set only by the radio button handlers, so it is Nothing until one of
    ''' them runs.
    ''' </summary>
    Dim datei As String
    ''' <summary>
    ''' True while the shown result may not match the current dates and unit; a change in either
    ''' picker or of the unit (Label1) sets it again, and OK copies only when it is False.
    ''' </summary>
    Dim bian As Boolean = True

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' Needs both a result and no change since Button1; otherwise OK still closes the dialog
        ' but writes nothing.
        If TextBox1.Text <> "" And bian = False Then
            CalculatorForm.Text2.Text = TextBox1.Text
            ' Prepends a line with both dates, the count and the unit to Text9's existing text, so
            ' the newest entry comes first.
            CalculatorForm.Text9.Text = "从 " & DateTimePicker1.Text & " 到 " & DateTimePicker2.Text & " 共间隔 " & TextBox1.Text & Label1.Text & vbCrLf & CalculatorForm.Text9.Text
        End If
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Counts from the first picker to the second, so an earlier second date gives a negative
        ' result.
        TextBox1.Text = DateDiff(datei, DateTimePicker1.Value, DateTimePicker2.Value)
        bian = False
    End Sub

    Private Sub RBday_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBday.CheckedChanged
        Label1.Text = "天"
        datei = "d"
    End Sub

    Private Sub RBmonth_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBmonth.CheckedChanged
        Label1.Text = "月"
        datei = "m"
    End Sub

    Private Sub RBquarter_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBquarter.CheckedChanged
        Label1.Text = "季度"
        datei = "q"
    End Sub

    Private Sub RBweek_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBweek.CheckedChanged
        Label1.Text = "周"
        datei = "w"
    End Sub

    Private Sub RByear_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RByear.CheckedChanged
        Label1.Text = "年"
        ' "yyyy" counts calendar year boundaries crossed, so 31 Dec to 1 Jan gives 1.
        datei = "yyyy"
    End Sub

    Private Sub DateTimePicker1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DateTimePicker1.TextChanged, DateTimePicker1.ValueChanged, Label1.TextChanged
        bian = True
    End Sub

    Private Sub DateTimePicker2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DateTimePicker2.TextChanged, DateTimePicker2.ValueChanged
        bian = True
    End Sub
End Class
