Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading

<Assembly: Xunit.CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>What a modal dialog showed: its caption and its message (an input box's prompt).</summary>
Public Class Shown
    Public Caption As String
    Public Text As String
End Class

''' <summary>Runs a test's forms on a UI thread of their own and answers the dialogs they open.</summary>
Public Module Ui

    ''' <summary>Runs body on a new STA thread and rethrows what it threw.</summary>
    Public Sub Run(body As Action)
        Dim failure As ExceptionDispatchInfo = Nothing
        Dim thread As New Thread(Sub()
                                     Try
                                         body()
                                     Catch ex As Exception
                                         failure = ExceptionDispatchInfo.Capture(ex)
                                     End Try
                                 End Sub)
        thread.SetApartmentState(ApartmentState.STA)
        thread.Start()
        If Not thread.Join(TimeSpan.FromMinutes(2)) Then Throw New TimeoutException("the UI thread did not finish")
        If failure IsNot Nothing Then failure.Throw()
    End Sub

    ''' <summary>
    ''' Runs action and answers each modal dialog it opens with the next reply: a message box's
    ''' button text ("OK", "Yes", "No"), the text an input box gets before OK (Nothing: Cancel), the
    ''' text of another dialog's button (clicked after it has shown for half a second), or an
    ''' Action(Of Form) that answers the dialog itself. Dialogs past the replies are closed.
    ''' Returns what each dialog showed, in order.
    ''' </summary>
    Public Function Answering(action As Action, ParamArray replies() As Object) As List(Of Shown)
        Dim shown As New List(Of Shown)
        Dim pending As New Queue(Of Object)(replies)
        Dim answers As New Dictionary(Of Form, Object)
        Dim opened As New Dictionary(Of Form, DateTime)
        Dim timer As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler timer.Tick,
            Sub()
                For Each dialog In Application.OpenForms.Cast(Of Form).Where(Function(f) f.Modal AndAlso f.Visible).ToList()
                    If Not answers.ContainsKey(dialog) Then
                        answers(dialog) = If(pending.Count > 0, pending.Dequeue(), Nothing)
                        opened(dialog) = DateTime.Now
                        shown.Add(New Shown With {.Caption = dialog.Text})
                    ElseIf opened(dialog) = DateTime.MinValue Then
                        Continue For
                    End If
                    Dim reply = answers(dialog)
                    Dim message = dialog.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
                    Dim input = dialog.Controls.OfType(Of TextBox).FirstOrDefault()
                    If TypeOf reply Is Action(Of Form) Then
                        opened(dialog) = DateTime.MinValue
                        CType(reply, Action(Of Form))(dialog)
                    ElseIf message IsNot Nothing Then
                        opened(dialog) = DateTime.MinValue
                        shown.Last().Text = CStr(message.GetValue(dialog))
                        Dim button = dialog.Controls.OfType(Of Button).FirstOrDefault(Function(b) b.Text = CStr(reply))
                        If button IsNot Nothing Then button.PerformClick() Else dialog.Close()
                    ElseIf input IsNot Nothing Then
                        opened(dialog) = DateTime.MinValue
                        shown.Last().Text = dialog.Controls.OfType(Of Label).First().Text
                        If reply Is Nothing Then
                            dialog.Controls.OfType(Of Button).First(Function(b) b.Text = "Cancel").PerformClick()
                        Else
                            input.Text = CStr(reply)
                            dialog.Controls.OfType(Of Button).First(Function(b) b.Text = "OK").PerformClick()
                        End If
                    ElseIf DateTime.Now - opened(dialog) > TimeSpan.FromMilliseconds(500) Then
                        opened(dialog) = DateTime.MinValue
                        Dim button = Buttons(dialog).FirstOrDefault(Function(b) b.Text = CStr(reply))
                        If button IsNot Nothing Then button.PerformClick() Else dialog.Close()
                    End If
                Next
            End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Dispose()
        End Try
        Return shown
    End Function

    ''' <summary>The buttons on a form, at any depth.</summary>
    Public Function Buttons(parent As Control) As IEnumerable(Of Button)
        Return parent.Controls.Cast(Of Control).SelectMany(Function(c) If(TypeOf c Is Button, {CType(c, Button)}, Buttons(c)))
    End Function

    ''' <summary>Raises a control's protected On... event method, as the user's input would.</summary>
    Public Sub Raise(target As Object, method As String, e As EventArgs)
        target.GetType().GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, {e.GetType()}, Nothing).Invoke(target, {e})
    End Sub

    ''' <summary>
    ''' Copies "dog", cuts "cat" and pastes it before "dog" in box, clicking the given items, and
    ''' checks the clipboard and the text after each. ASCII text: Mono's RichTextBox puts other
    ''' characters on the clipboard's RTF wrongly.
    ''' </summary>
    Public Sub CutCopyPaste(box As RichTextBox, cut As ToolStripItem, copy As ToolStripItem, paste As ToolStripItem)
        box.Text = "dog cat"
        box.Select(0, 3)
        copy.PerformClick()
        Xunit.Assert.Equal("dog", Clipboard.GetText())
        box.Select(4, 3)
        cut.PerformClick()
        Xunit.Assert.Equal("dog ", box.Text)
        Xunit.Assert.Equal("cat", Clipboard.GetText())
        box.Select(0, 0)
        paste.PerformClick()
        Xunit.Assert.StartsWith("catdog ", box.Text)
    End Sub

    ''' <summary>Runs a command of this machine and returns what it printed.</summary>
    Public Function Output(command As String, ParamArray args() As String) As String
        Dim info As New ProcessStartInfo(command, String.Join(" ", args)) With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Using p = Process.Start(info)
            Dim printed = p.StandardOutput.ReadToEnd()
            p.WaitForExit()
            Return printed
        End Using
    End Function

    ''' <summary>Lets the form handle what is queued (layout, posted events).</summary>
    Public Sub Pump(Optional milliseconds As Integer = 100)
        Dim until = DateTime.Now.AddMilliseconds(milliseconds)
        Do
            Application.DoEvents()
            Thread.Sleep(10)
        Loop While DateTime.Now < until
    End Sub
End Module
