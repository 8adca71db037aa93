' On a button click, packs two text box values into a Twitter structure and sends it to a private
' local queue, creating that queue first if it is absent. It then clears the message box, makes
' sure a response queue exists, and blocks waiting for a string reply that it shows in a label.
' The whole exchange runs on the UI thread, and any failure, including the reply timeout, ends in
' a message box.
Imports System.Messaging

Public Structure Twitter

    ''' <summary>
    ''' 送信者
    ''' </summary>
    Public SendPerson As String

    ''' <summary>
    ''' 送信テキスト
    ''' </summary>
    Public SendText As String

End Structure

Public Class Form1

    ''' <summary>
    ''' The leading dot names the local machine, and private$ marks a private queue.
    ''' </summary>
    Private Const SendPath As String = ".\private$\MyTwitter"

    Private Const ResponsePath As String = ".\private$\MyTwitterResponse"

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            If Not MessageQueue.Exists(SendPath) Then    '送信先キューが存在するか確認
                MessageQueue.Create(SendPath)            '送信元キュー設定
            End If
            Me.MessageQueue1.Path = SendPath

            'メッセージ作成
            Dim sendMsg As New Message
            Dim twitterMsg As New Twitter
            twitterMsg.SendPerson = Me.TextBox1.Text
            twitterMsg.SendText = Me.TextBox2.Text
            ' The structure is serialized into the message when Send runs, using MessageQueue1's
            ' formatter.
            sendMsg.Body = twitterMsg
            'メッセージ送信
            Me.MessageQueue1.Send(sendMsg)

            '送信内容クリア
            Me.TextBox2.Text = ""

            If Not MessageQueue.Exists(ResponsePath) Then    '応答先キューが存在するか確認
                MessageQueue.Create(ResponsePath)            '応答元キュー設定
            End If
            ' Receive below waits at most 10 seconds for the reply; past that it throws and the
            ' Catch shows it.
            Me.MessageQueue2.Path = ResponsePath
            ' The reply body can only be read back as a String because the formatter lists String
            ' as its expected type.
            Me.MessageQueue2.Formatter = New XmlMessageFormatter(New Type() {GetType(String)})

            '応答を受信する
            Dim receiptMsg As Message = Me.MessageQueue2.Receive(TimeSpan.FromSeconds(10))
            Me.Label3.Text = "応答：" + CStr(receiptMsg.Body)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

End Class
