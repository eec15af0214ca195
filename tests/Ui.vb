Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Each test gets the main window as the program makes it: the default instance that
''' My.MyApplication shows and that the dialogs write into. It is closed after the test.
''' </summary>
Public MustInherit Class FormTest
    Implements IDisposable

    Friend ReadOnly Form As CalculatorForm

    Protected Sub New()
        Global.奇幻计算器.My.MyProject.Forms.CalculatorForm = Nothing
        Form = Global.奇幻计算器.My.MyProject.Forms.CalculatorForm
        Form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Global.奇幻计算器.My.MyProject.Forms.CalculatorForm = Nothing
    End Sub

    ''' <summary>Presses the keys in turn with the mouse, through their own MouseDown.</summary>
    Protected Sub Press(ParamArray keys As PictureBox())
        For Each key In keys
            Raise(key, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0))
        Next
    End Sub

    ''' <summary>Types a key (with its modifiers) on the keyboard, as Check1 receives it.</summary>
    Protected Sub Type(ParamArray keys As Keys())
        For Each key In keys
            Raise(Form.Check1, "OnKeyDown", New KeyEventArgs(key))
        Next
    End Sub

    Protected Shared Sub Raise(target As Control, handler As String, args As EventArgs)
        GetType(Control).GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, {args})
    End Sub

    ''' <summary>
    ''' Runs action; when it opens a modal window (a dialog or a message box), answer is handed that
    ''' window inside its modal loop and should close it. Returns whether the answer closed it; a
    ''' window it left open is closed, so that a broken feature fails its test instead of hanging it.
    ''' </summary>
    Protected Shared Function WhileModal(action As Action, answer As Action(Of Form)) As Boolean
        Dim closed, answered As Boolean
        Dim failed As Exception = Nothing
        Dim timer As New Timer With {.Interval = 20}
        AddHandler timer.Tick, Sub()
                                   For Each open As Form In Application.OpenForms
                                       If open.Modal AndAlso open.Visible Then
                                           timer.Stop()
                                           AddHandler open.FormClosing, Sub() closed = True
                                           Try
                                               answer(open)
                                           Catch failure As Exception
                                               failed = failure
                                           End Try
                                           answered = closed
                                           If Not answered Then open.Close()
                                           Exit For
                                       End If
                                   Next
                               End Sub
        timer.Start()
        action()
        timer.Dispose()
        If failed IsNot Nothing Then Throw failed
        Return answered
    End Function

    ''' <summary>
    ''' Runs action, closes the message box it shows and returns the box's text, which Mono's
    ''' message box keeps in msgbox_text.
    ''' </summary>
    Protected Shared Function MessageOf(action As Action) As String
        Dim text As String = Nothing
        WhileModal(action, Sub(box)
                               text = box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box)
                               box.Close()
                           End Sub)
        Return text
    End Function
End Class
