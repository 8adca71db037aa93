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
    ''' button text ("OK", "Yes", "No"), or the text an input box gets before OK (Nothing: Cancel).
    ''' Dialogs past the replies are closed. Returns what each dialog showed, in order.
    ''' </summary>
    Public Function Answering(action As Action, ParamArray replies() As String) As List(Of Shown)
        Dim shown As New List(Of Shown)
        Dim pending As New Queue(Of String)(replies)
        Dim answered As New HashSet(Of Form)
        Dim timer As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler timer.Tick,
            Sub()
                For Each dialog In Application.OpenForms.Cast(Of Form).Where(Function(f) f.Modal AndAlso f.Visible AndAlso Not answered.Contains(f)).ToList()
                    answered.Add(dialog)
                    Dim reply As String = If(pending.Count > 0, pending.Dequeue(), Nothing)
                    Dim message = dialog.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
                    Dim input = dialog.Controls.OfType(Of TextBox).FirstOrDefault()
                    If message IsNot Nothing Then
                        shown.Add(New Shown With {.Caption = dialog.Text, .Text = CStr(message.GetValue(dialog))})
                        Dim button = dialog.Controls.OfType(Of Button).FirstOrDefault(Function(b) b.Text = reply)
                        If button IsNot Nothing Then button.PerformClick() Else dialog.Close()
                    ElseIf input IsNot Nothing Then
                        shown.Add(New Shown With {.Caption = dialog.Text, .Text = dialog.Controls.OfType(Of Label).First().Text})
                        If reply Is Nothing Then
                            dialog.Controls.OfType(Of Button).First(Function(b) b.Text = "Cancel").PerformClick()
                        Else
                            input.Text = reply
                            dialog.Controls.OfType(Of Button).First(Function(b) b.Text = "OK").PerformClick()
                        End If
                    Else
                        shown.Add(New Shown With {.Caption = dialog.Text})
                        dialog.DialogResult = If(reply = "OK", DialogResult.OK, DialogResult.Cancel)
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

    ''' <summary>Raises a control's protected On... event method, as the user's input would.</summary>
    Public Sub Raise(target As Object, method As String, e As EventArgs)
        Dim t = target.GetType()
        Do Until t.GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.DeclaredOnly) IsNot Nothing
            t = t.BaseType
        Loop
        t.GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.DeclaredOnly).Invoke(target, New Object() {e})
    End Sub

    ''' <summary>Lets the form handle what is queued (layout, posted events).</summary>
    Public Sub Pump(Optional milliseconds As Integer = 100)
        Dim until = DateTime.Now.AddMilliseconds(milliseconds)
        Do
            Application.DoEvents()
            Thread.Sleep(10)
        Loop While DateTime.Now < until
    End Sub
End Module
