Imports System.IO
Imports System.Messaging
Imports System.Threading
Imports Xunit
Imports Receiver = MessageQueueReceive.Form1
Imports Sender = MessageQueueSend.Form1

''' <summary>010 and 011 through their forms, on queues in a folder of this test's own.</summary>
Public Class MessageQueueTests
    Implements IDisposable

    ''' <summary>
    ''' These are the private queue the sender posts to and the queue the reply comes back on. Both
    ''' tests and forms use them.
    ''' </summary>
    Private Const SendPath As String = ".\private$\MyTwitter"
    Private Const ResponsePath As String = ".\private$\MyTwitterResponse"
    ''' <summary>
    ''' xUnit makes a new instance of the class for each test, so each test gets its own folder
    ''' name.
    ''' </summary>
    Private ReadOnly folder As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"))

    Public Sub New()
        ' This is set in the constructor so it is in place before any test body creates or opens a
        ' queue.
        Environment.SetEnvironmentVariable("MESSAGE_QUEUE_FOLDER", folder)
    End Sub

    ''' <summary>
    ''' This clears the variable and removes the folder, so queues made by one test are not there
    ''' for the next.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Environment.SetEnvironmentVariable("MESSAGE_QUEUE_FOLDER", Nothing)
        If Directory.Exists(folder) Then Directory.Delete(folder, True)
    End Sub

    ''' <summary>
    ''' This posts a MessageQueueReceive.Twitter with the default formatter, as a sender would. Only
    ''' the receiver tests use it.
    ''' </summary>
    Private Shared Sub Post(sendPerson As String, sendText As String)
        Dim queue As New MessageQueue With {.Path = SendPath}
        queue.Send(New MessageQueueReceive.Twitter With {.SendPerson = sendPerson, .SendText = sendText})
    End Sub

    <Fact>
    Public Sub SendPostsSenderAndTextClearsTheTextAndShowsTheReply()
        ' Answers the first message as a receiver does, on a thread of its own: 010 waits for it.
        Dim received As New MessageQueueSend.Twitter
        ' The thread is a background one, so a responder that never gets a message cannot keep the
        ' test process alive.
        Dim responder As New Thread(
            Sub()
                ' The queue is created if absent, because the responder may start before the form
                ' has made it.
                If Not MessageQueue.Exists(SendPath) Then MessageQueue.Create(SendPath)
                ' The formatter names MessageQueueSend.Twitter so the message body reads back as
                ' that type.
                Dim queue As New MessageQueue With {.Path = SendPath, .Formatter = New XmlMessageFormatter(New Type() {GetType(MessageQueueSend.Twitter)})}
                ' Receive waits up to ten seconds for the message the form sends.
                received = CType(queue.Receive(TimeSpan.FromSeconds(10)).Body, MessageQueueSend.Twitter)
                ' The response queue is also created if absent, in case the form has not made it
                ' yet.
                If Not MessageQueue.Exists(ResponsePath) Then MessageQueue.Create(ResponsePath)
                Dim reply As New MessageQueue With {.Path = ResponsePath}
                reply.Send("12:34に受け取りました。")
            End Sub) With {.IsBackground = True}
        responder.Start()
        Ui.Run(Sub()
                   Using form As New Sender
                       form.Show()
                       form.TextBox1.Text = "山田"
                       form.TextBox2.Text = "こんにちは"
                       ' An empty result means no message box appeared during the send.
                       Dim shown = Ui.Answering(Sub() form.Button1.PerformClick())
                       Assert.Empty(shown)
                       ' The text box is cleared once the message is posted.
                       Assert.Equal("", form.TextBox2.Text)
                       ' The reply is shown in Label3 with "応答：" put in front of it.
                       Assert.Equal("応答：12:34に受け取りました。", form.Label3.Text)
                   End Using
               End Sub)
        ' Joining first makes sure the responder has finished before its result is read.
        Assert.True(responder.Join(TimeSpan.FromSeconds(10)))
        Assert.Equal("山田", received.SendPerson)
        Assert.Equal("こんにちは", received.SendText)
    End Sub

    <Fact>
    Public Sub SendWithNoReplyShowsTheTimeoutAndLeavesTheFormFree()
        Ui.Run(Sub()
                   Using form As New Sender
                       form.Show()
                       form.TextBox2.Text = "hello"
                       Dim shown = Ui.Answering(Sub() form.Button1.PerformClick(), "OK")
                       ' With no responder, the wait for a reply ends in the queue's timeout
                       ' message. The text box is cleared all the same.
                       Assert.Equal("Timeout for the requested operation has expired.", shown.Single().Text)
                       Assert.Equal("", form.TextBox2.Text)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub StartShowsEachMessageAndAnswersIt()
        Ui.Run(Sub()
                   Using form As New Receiver
                       form.Show()
                       Dim shown = Ui.Answering(
                           Sub()
                               ' This starts receiving, posts two messages, waits until the second
                               ' is shown, then stops.
                               form.Button1.PerformClick()
                               Post("Taro", "hello one")
                               Post("Hanako", "こんにちは")
                               Browsing.WaitFor(Function() form.TextBox1.Text.Contains("こんにちは"))
                               form.Button2.PerformClick()
                           End Sub)
                       Assert.Empty(shown)
                       Dim lines = form.TextBox1.Lines
                       ' Each message adds a sender line, a time line, a content line and a dashed
                       ' line. The time lines are filtered out because they vary. The final ""
                       ' comes from the trailing newline.
                       Assert.Equal({"送信者：Taro", "受信内容：hello one", "------------------------------------", "送信者：Hanako", "受信内容：こんにちは", "------------------------------------", ""},
                                    lines.Where(Function(line) Not line.StartsWith("受信日時：")).ToArray())
                       ' Substring(5) drops the five characters of "受信日時：" and keeps the time.
                       Dim times = lines.Where(Function(line) line.StartsWith("受信日時：")).Select(Function(line) line.Substring(5)).ToArray()
                       Assert.Equal(2, times.Length)
                       Dim replies As New MessageQueue With {.Path = ResponsePath, .Formatter = New XmlMessageFormatter(New Type() {GetType(String)})}
                       ' Each reply is the time shown for that message plus "に受け取りました。", and
                       ' replies arrive in the order the messages were sent.
                       Assert.Equal(times(0) & "に受け取りました。", replies.Receive(TimeSpan.FromSeconds(10)).Body)
                       Assert.Equal(times(1) & "に受け取りました。", replies.Receive(TimeSpan.FromSeconds(10)).Body)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub StopLeavesMessagesQueuedAndStartGoesOnWithNoError()
        Ui.Run(Sub()
                   Using form As New Receiver
                       form.Show()
                       Dim shown = Ui.Answering(
                           Sub()
                               form.Button1.PerformClick()
                               ' Stop enables Start again.
                               form.Button2.PerformClick()
                               Assert.True(form.Button1.Enabled)
                               ' A message posted while stopped must not be shown within half a
                               ' second of pumping.
                               Post("Taro", "while stopped")
                               Ui.Pump(500)
                               Assert.Equal("", form.TextBox1.Text)
                               ' Once restarted, the receiver picks up the message that waited in
                               ' the queue.
                               form.Button1.PerformClick()
                               Browsing.WaitFor(Function() form.TextBox1.Text.Contains("受信内容：while stopped"))
                               form.Button2.PerformClick()
                               ' Pumping after Stop lets the form finish any receive it has
                               ' pending, and the empty result shows that no error box followed.
                               Ui.Pump(300)
                           End Sub)
                       Assert.Empty(shown)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub DeleteRemovesBothQueues()
        ' Both queues exist before the click, so Button3 has something to delete.
        MessageQueue.Create(SendPath)
        MessageQueue.Create(ResponsePath)
        Ui.Run(Sub()
                   Using form As New Receiver
                       form.Show()
                       ' Deleting shows no message box.
                       Assert.Empty(Ui.Answering(Sub() form.Button3.PerformClick()))
                   End Using
               End Sub)
        Assert.False(MessageQueue.Exists(SendPath))
        Assert.False(MessageQueue.Exists(ResponsePath))
    End Sub
End Class
