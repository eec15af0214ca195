' Handlers for the square, square-root, random, closing-bracket, sin and hsin keys, each acting
' only while Option5 is checked. Each one appends to the expression in Text1 and puts the current
' value in Text2, first clearing Text1 if shuanshi is set. Each then resets shared state such as
' dengyu, _exponentEntered, _exponentText and Textcl. sin and hsin open a bracket level by raising
' _bracketDepth and recording their name. Com_right_Ck closes that level by passing the recorded
' name to other.
Imports System.Math

Partial Class CalculatorForm
    Inherits System.Windows.Forms.Form

    Private Sub Com_pingfang_Ck()
        On Error GoTo err
        If Option5.Checked Then
            If shuanshi Then
                Text1.Text = ""
                shuanshi = False
            End If
            ' A previous square sets the symbol to " ", so squaring again chains: Text1 "3^2"
            ' becomes "3^2 ^2" while Text2 goes from 9 to 81.
            If _operandSymbol <> "" Then
                Text1.Text = Text1.Text & (_operandSymbol & "^2")
            Else
                Text1.Text = Text1.Text & (Text2.Text & "^2")
            End If
            Textcl = 20
            ' The text is implicitly converted to Double and back, so "3" becomes "9". Non-numeric
            ' text raises an error that jumps to err.
            Text2.Text = Text2.Text ^ 2
            zhengfu = False
            ' A non-empty _operandSymbol makes the next square or root append it instead of
            ' repeating Text2.
            _operandSymbol = " "
            dengyu = True
            _exponentEntered = False
            _exponentText = ""
            hanshu = False
        End If
        Exit Sub
err:
        MsgBox("平方错误！", MsgBoxStyle.Exclamation)
    End Sub

    Private Sub InsertRandom()
        If Option5.Checked And Textcl < 19 Then
            If shuanshi Then
                Text1.Text = ""
                shuanshi = False
            End If
            ' Rnd gives a value from 0 up to but not including 1, rounded to three decimals; for
            ' example 0.70554 becomes 0.706.
            Text2.Text = Round(Rnd(), 3)
            zhengfu = True
            Textcl = 19
            dengyu = True
            _exponentEntered = False
            _exponentText = ""
        End If
    End Sub

    Private Sub Com_right_Ck()
        On Error GoTo err
        ' With no bracket open (depth 0), the key does nothing.
        If _bracketDepth > 0 And Option5.Checked = True Then
            If _operandSymbol = "" Then
                ' A negative value gets its own parentheses before the closing one: "-4" appends
                ' "(-4))".
                If Text2.Text < 0 Then
                    Text1.Text = Text1.Text & ("(" & Text2.Text & "))")
                Else
                    Text1.Text = Text1.Text & (Text2.Text & ")")
                End If
            Else
                If _operandSymbol = ")" Then
                    Text1.Text = Text1.Text & ")"
                Else
                    Text1.Text = Text1.Text & (_operandSymbol & ")")
                End If
            End If
            ' other reads the entry at the depth being closed, so that entry is cleared and the
            ' depth lowered only after the call.
            yunsuan("", Text2.Text)

            other(_bracketOperators(_bracketDepth), Text2.Text)
            _bracketOperators(_bracketDepth) = ""
            zhengfu = False
            _bracketDepth = _bracketDepth - 1
            Textcl = 20
            _operandSymbol = ")"
            dengyu = True
            _exponentEntered = False
            _exponentText = ""
            hanshu = False
        End If
        Exit Sub
err:
        MsgBox("括号错误！", MsgBoxStyle.Exclamation)
    End Sub

    Private Sub Com_sin_Ck()
        If Option5.Checked And hanshu Then
            If shuanshi Then
                Text1.Text = ""
                shuanshi = False
            End If

            ' The new bracket level starts from 0 as its current value.
            Text2.Text = 0
            _bracketDepth = _bracketDepth + 1
            ' ReDim Preserve grows all seven arrays to the new depth while keeping the lower
            ' levels, so index _bracketDepth is valid below.
            ReDim Preserve _bracketOperators(_bracketDepth), yunsuanfu1(_bracketDepth), yunsuanfu2(_bracketDepth), yunsuanfu3(_bracketDepth), yunsuanshu1(_bracketDepth), yunsuanshu2(_bracketDepth), yunsuanshu3(_bracketDepth)

            Text1.Text = Text1.Text & "sin("
            _bracketOperators(_bracketDepth) = "sin"
            dengyu = True
            _exponentEntered = False
            _exponentText = ""
            Textcl = 0
        End If
    End Sub

    ''' <summary>
    ''' Same steps as Com_sin_Ck, differing only in the text "hsin(" and the recorded name.
    ''' </summary>
    Private Sub Com_hsin_Ck()
        If Option5.Checked And hanshu Then
            If shuanshi Then
                Text1.Text = ""
                shuanshi = False
            End If
            Text2.Text = 0
            _bracketDepth = _bracketDepth + 1
            ReDim Preserve _bracketOperators(_bracketDepth), yunsuanfu1(_bracketDepth), yunsuanfu2(_bracketDepth), yunsuanfu3(_bracketDepth), yunsuanshu1(_bracketDepth), yunsuanshu2(_bracketDepth), yunsuanshu3(_bracketDepth)
            Text1.Text = Text1.Text & "hsin("
            _bracketOperators(_bracketDepth) = "hsin"
            dengyu = True
            _exponentEntered = False
            _exponentText = ""
            Textcl = 0
        End If
    End Sub

    Private Sub ApplySquareRoot()
        On Error GoTo err
        If Option5.Checked Then
            If shuanshi Then
                Text1.Text = ""
                shuanshi = False
            End If
            If _operandSymbol <> "" Then
                Text1.Text = Text1.Text & (_operandSymbol & "^(1/2)")
            Else
                Text1.Text = Text1.Text & (Text2.Text & "^(1/2)")
            End If
            ' A power of 0.5 takes the square root, so "16" becomes "4". Non-numeric text jumps to
            ' err.
            Text2.Text = Text2.Text ^ 0.5
            Textcl = 20
            zhengfu = False
            _operandSymbol = " "
            dengyu = True
            _exponentEntered = False
            _exponentText = ""
            hanshu = False
        End If
        Exit Sub
err:
        MsgBox("开方错误！", MsgBoxStyle.Exclamation)
    End Sub
End Class
