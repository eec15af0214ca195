' Evaluates one-argument math functions for the calculator and computes factorials. `other` takes
' a function name and an operand string by reference, overwrites the operand with the result, and
' then resets the yunsuanfu and yunsuanshu entries at _bracketDepth. Option1.Checked switches the
' trig functions between degree and radian handling. Any runtime error in either routine shows a
' message box instead of propagating.
Partial Friend Class CalculatorForm
    Inherits System.Windows.Forms.Form

    Public WithEvents Option1 As System.Windows.Forms.RadioButton
    Public WithEvents ScientificExponentButton As System.Windows.Forms.PictureBox
    Public WithEvents ModuloButton As System.Windows.Forms.PictureBox

    ''' <summary>
    ''' t goes in and out as text. Each Case converts it implicitly, computes in Double and stores
    ''' the result back into the caller's variable. An unmatched name leaves t unchanged but still
    ''' runs the reset.
    ''' </summary>
    Public Sub other(ByRef hanshu As String, ByRef t As String)
        ' A conversion or math error jumps to label e, which skips the state reset below.
        On Error GoTo e
        Select Case hanshu
            Case "ln"
                t = Math.Log(t)
            Case "lg"
                t = Math.Log(t) / Math.Log(10)
            Case "abs"
                t = Math.Abs(CDbl(t))
            Case "sin"
                If Option1.Checked Then
                    ' In degree mode, folds the angle into 0..360 before converting to radians, so
                    ' 370 becomes 10 and -30 becomes 330. Mod takes off the whole turns first, so a
                    ' huge angle such as 1E+20 folds at once.
                    t = t Mod 360
                    While t > 360
                        t = t - 360
                    End While
                    While t < 0
                        t = t + 360
                    End While
                    t = t / 180 * Math.PI
                End If
                t = Math.Sin(t)
                ' Results within 1E-9 of 0 or 1 snap to exactly 0 or 1, so sin of 180 degrees
                ' shows 0 rather than a tiny residue.
                If Math.Abs(CDbl(t)) < 0.000000001 Then t = 0
                If Math.Abs(t - 1) < 0.000000001 Then t = 1
            Case "cos"
                If Option1.Checked Then
                    t = t Mod 360
                    While t > 360
                        t = t - 360
                    End While
                    While t < 0
                        t = t + 360
                    End While
                    t = t / 180 * Math.PI
                End If
                t = Math.Cos(t)
                If Math.Abs(CDbl(t)) < 0.000000001 Then t = 0
                If Math.Abs(t - 1) < 0.000000001 Then t = 1
            Case "tan"
                If Option1.Checked Then
                    ' Folds into -90..90: 135 becomes -45, and 270 Mod 180 gives 90, which is
                    ' refused with a message and leaves t unchanged.
                    t = t Mod 180
                    While t > 90
                        t = t - 180
                    End While
                    While t < -90
                        t = t + 180
                    End While
                    If t = 90 Or t = -90 Then MsgBox("错误，参数超出范围！", MsgBoxStyle.Exclamation) Else t = CSng(Math.Tan(t / 180 * Math.PI))
                Else
                    t = Math.Tan(t)
                    If Math.Abs(CDbl(t)) < 0.000000001 Then t = 0
                    If Math.Abs(t - 1) < 0.000000001 Then t = 1
                End If
            Case "asin"
                ' asin is computed as Atan(x / Sqrt(1 - x²)), so 0.5 gives 0.5236 radians, or 30
                ' in degree mode. Exactly ±1 is handled separately because the denominator would
                ' be zero.
                If Math.Abs(CDbl(t)) < 1 Then
                    t = Math.Atan(t / Math.Sqrt(-t * t + 1))
                    If Option1.Checked = True Then t = CSng(t * 180 / Math.PI)
                ElseIf t = 1 Then
                    If Option1.Checked Then t = 90 Else t = 1.5707963267949
                ElseIf t = -1 Then
                    If Option1.Checked Then t = -90 Else t = -1.5707963267949
                Else
                    MsgBox("错误，参数超出范围！", MsgBoxStyle.Exclamation)
                End If
            Case "acos"
                If Math.Abs(CDbl(t)) < 1 Then
                    ' acos is computed as pi/2 minus asin, since 2 * Atan(1) equals pi/2.
                    t = Math.Atan(-t / Math.Sqrt(-t * t + 1)) + 2 * Math.Atan(1)
                    If Option1.Checked = True Then t = CSng(t * 180 / Math.PI)
                ElseIf t = 1 Then
                    t = 0
                ElseIf t = -1 Then
                    If Option1.Checked Then t = 180 Else t = Math.PI
                Else
                    MsgBox("错误，参数超出范围！", MsgBoxStyle.Exclamation)
                End If
            Case "atan"
                t = Math.Atan(t)
                If Option1.Checked = True Then t = CSng(t * 180 / Math.PI)
            Case "hsin"
                ' Hyperbolic functions are built from Exp. For example, hsin of 1 is (2.71828 -
                ' 0.36788) / 2, about 1.1752.
                t = (Math.Exp(t) - Math.Exp(-t)) / 2
            Case "hcos"
                t = (Math.Exp(t) + Math.Exp(-t)) / 2
            Case "htan"
                t = (Math.Exp(t) - Math.Exp(-t)) / (Math.Exp(t) + Math.Exp(-t))
            Case "hasn"
                t = Math.Log(t + Math.Sqrt(t ^ 2 + 1))
            Case "hacs"
                t = Math.Log(t + Math.Sqrt(t ^ 2 - 1))
            Case "hatn"
                t = Math.Log((1 + t) / (1 - t)) / 2
        End Select
        ' Clears pending operator slots and resets the operand slots at the current bracket depth:
        ' slot 1 to 0, slots 2 and 3 to 1.
        yunsuanfu1(_bracketDepth) = "" : yunsuanfu2(_bracketDepth) = "" : yunsuanfu3(_bracketDepth) = "" : yunsuanshu1(_bracketDepth) = 0 : yunsuanshu2(_bracketDepth) = 1 : yunsuanshu3(_bracketDepth) = 1
        Exit Sub
e:
        MsgBox("函数错误！", MsgBoxStyle.Exclamation)
        Exit Sub
    End Sub

    ''' <summary>
    ''' Recursion stops at 0, so an input of 3 gives 3 * 2 * 1 * 1 = 6. As a Byte, n ranges from 0
    ''' to 255. After an error the function returns the Double default of 0.
    ''' </summary>
    Public Function Jiecheng(ByRef n As Byte) As Double
        On Error GoTo Err
        If n = 0 Then Return 1
        Return n * Jiecheng(n - 1)
        Exit Function
Err:
        MsgBox("阶乘错误！", MsgBoxStyle.Exclamation)
    End Function
End Class
