Imports System.Messaging
Imports System.Threading
Imports Xunit
Imports Receiver = MessageQueueReceive.Form1
Imports Sender = MessageQueueSend.Form1

''' <summary>
''' 010 and 011 on RabbitMQ through Mono's System.Messaging provider, which stands in for MSMQ.
''' </summary>
Public Class MessageQueueTests

    Private Const SendPath As String = ".\private$\MyTwitter"
    Private Const ResponsePath As String = ".\private$\MyTwitterResponse"

    <Fact>
    Public Sub SendPostsSenderAndTextClearsTheTextAndShowsTheReply()
        If Not MessageQueue.Exists(SendPath) Then MessageQueue.Create(SendPath)
        If Not MessageQueue.Exists(ResponsePath) Then MessageQueue.Create(ResponsePath)
        ' Answers the first message as a receiver does, on a thread of its own: 010 waits for it.
        Dim received As New MessageQueueSend.Twitter
        Dim responder As New Thread(
            Sub()
                Using queue As New MessageQueue(SendPath)
                    queue.Formatter = New XmlMessageFormatter(New Type() {GetType(MessageQueueSend.Twitter)})
                    received = CType(queue.Receive(TimeSpan.FromSeconds(30)).Body, MessageQueueSend.Twitter)
                End Using
                Using queue As New MessageQueue(ResponsePath)
                    queue.Send("12:34に受け取りました。")
                End Using
            End Sub)
        responder.Start()
        Ui.Run(Sub()
                   Using form As New Sender
                       form.Show()
                       form.TextBox1.Text = "山田"
                       form.TextBox2.Text = "こんにちは"
                       Dim shown = Ui.Answering(Sub() form.Button1.PerformClick())
                       Assert.Empty(shown)
                       Assert.Equal("", form.TextBox2.Text)
                       Assert.Equal("応答：12:34に受け取りました。", form.Label3.Text)
                   End Using
               End Sub)
        responder.Join()
        Assert.Equal("山田", received.SendPerson)
        Assert.Equal("こんにちは", received.SendText)
    End Sub

    <Fact>
    Public Sub StartStopAndDeleteTheQueuesWithoutAnError()
        Ui.Run(Sub()
                   Using form As New Receiver
                       form.Show()
                       Dim shown = Ui.Answering(Sub()
                                                    form.Button1.PerformClick()
                                                    Assert.False(form.Button1.Enabled)
                                                    Assert.True(MessageQueue.Exists(SendPath))
                                                    form.Button2.PerformClick()
                                                    Assert.True(form.Button1.Enabled)
                                                    Ui.Pump(300)
                                                    If Not MessageQueue.Exists(ResponsePath) Then MessageQueue.Create(ResponsePath)
                                                    form.Button3.PerformClick()
                                                End Sub)
                       Assert.Empty(shown)
                   End Using
               End Sub)
        ' Mono's MessageQueue.Exists keeps answering True for a queue this process made, so the
        ' server is asked.
        Dim names = Ui.Output("rabbitmqctl", "-q", "list_queues", "name").Split({vbLf}, StringSplitOptions.RemoveEmptyEntries)
        Assert.DoesNotContain("private$\MyTwitter", names)
        Assert.DoesNotContain("private$\MyTwitterResponse", names)
    End Sub
End Class
