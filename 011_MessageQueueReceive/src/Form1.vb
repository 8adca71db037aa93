' A Windows form that listens on a private message queue for Twitter values, appends each one to a
' text box and sends a plain-string acknowledgment to a second queue. The start button creates the
' receive queue if needed and sets it up to read Twitter bodies as XML, with arrival times. It
' then begins an asynchronous receive, and each completion handler starts the next one, which
' forms a loop. The stop button closes both queues. Button1's Enabled flag is shared state: when
' it is false, the form is listening. The delete button removes both queues.
Imports System.Messaging

''' <summary>
''' Public fields are what XmlMessageFormatter reads and writes, and the formatter lists this as its
''' only accepted body type.
''' </summary>
Public Structure Twitter
    Public SendPerson As String
    Public SendText As String
End Structure


Public Class Form1

    ' キューのパス名
    Private Const ReceivePath As String = ".\private$\MyTwitter"

    ' 受信中として応答を返すキューのパス
    Private Const ResponsePath As String = ".\private$\MyTwitterResponse"

    ''' <summary>
    ''' 受信開始ボタン押下
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1.Click
        ' Disabling first keeps a second click from starting another receive, and it marks the
        ' form as listening for the error handler.
        Me.Button1.Enabled = False

        Try
            ' MessageQueueの初期化
            If (MessageQueue.Exists(ReceivePath)) = False Then
                '  存在していなければ生成
                MessageQueue.Create(ReceivePath)
            End If
            MessageQueue1.Path = ReceivePath
            Me.MessageQueue1.Formatter = New Messaging.XmlMessageFormatter(New Type() {GetType(Twitter)})
            Me.MessageQueue1.MessageReadPropertyFilter.ArrivedTime = True

            ' メッセージを受信する
            MessageQueue1.BeginReceive()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' 送信完了通知イベント(受信完了時)
    ''' </summary>
    Private Sub MessageQueue1_ReceiveCompleted(ByVal sender As Object, ByVal e As System.Messaging.ReceiveCompletedEventArgs) Handles MessageQueue1.ReceiveCompleted
        Try
            ' Runs on the UI thread because SynchronizingObject is the form. Listening goes on
            ' through the BeginReceive right after a message is taken, so a message that cannot be
            ' read or answered does not end it; a failed receive (queue closed) does.
            Dim receiveMsg As Message = Me.MessageQueue1.EndReceive(e.AsyncResult)

            ' メッセージを受信する
            Me.MessageQueue1.BeginReceive()
            ' A body that does not deserialize as Twitter throws here and is caught below, after
            ' the next receive has already begun.
            Dim receiveTwitter As Twitter = CType(receiveMsg.Body, Twitter)
            ' Formatted in the current culture, this one string feeds both the display and the
            ' reply.
            Dim receiveTime As String = receiveMsg.ArrivedTime.ToString()

            ' 画面表示
            TextBox1.Text = _
                Me.TextBox1.Text + _
                "送信者：" + receiveTwitter.SendPerson + System.Environment.NewLine + _
                "受信日時：" + receiveTime + System.Environment.NewLine + _
                "受信内容：" + receiveTwitter.SendText + System.Environment.NewLine + _
                "------------------------------------" + System.Environment.NewLine

            ' 受信通知を送信するためのキュー
            If MessageQueue.Exists(ResponsePath) = False Then
                MessageQueue.Create(ResponsePath)
            End If
            ' XMLシリアル化するとUnicodeがエスケープされてしまうため、文字列として返信する
            MessageQueue2.Path = ResponsePath
            MessageQueue2.Send(receiveTime + "に受け取りました。")

        Catch ex As Exception
            ' Buttonが押下されてキュークローズ後の場合を排除する
            If Me.Button1.Enabled = False Then
                ' After the stop button, the pending receive fails on the closed queue, but
                ' Enabled is true by then, so no box appears.
                MessageBox.Show(ex.Message)
            End If

        End Try

    End Sub

    ''' <summary>
    ''' 受信中断ボタン押下
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button2.Click
        ' Re-enabling before Close means the receive handler's Enabled check suppresses the
        ' resulting error.
        Me.Button1.Enabled = True
        Me.MessageQueue1.Close()
        Me.MessageQueue2.Close()
    End Sub

    ''' <summary>
    ''' キュー削除ボタン押下
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button3.Click
        Try
            ' Both deletions share one Try, so if the first fails, the second is skipped.
            If MessageQueue.Exists(ReceivePath) Then MessageQueue.Delete(ReceivePath)
            If MessageQueue.Exists(ResponsePath) Then MessageQueue.Delete(ResponsePath)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

End Class
