' Stand-in for MSMQ (Windows Message Queuing), which these machines lack; Mono 6.8's System.Messaging
' never raises ReceiveCompleted. Only the members 010 and 011 call. Each queue is a folder under one
' base folder (the environment variable MESSAGE_QUEUE_FOLDER, else MessageQueues in the temp folder),
' so the programs on this machine share them. Each sent message is one file: its arrival time on the
' first line, then its body as the XML formatter writes it. A receiver takes the oldest file by
' renaming it, so a message goes to one receiver only.
Imports System.ComponentModel
Imports System.IO
Imports System.Text
Imports System.Threading
Imports System.Xml
Imports System.Xml.Serialization

Namespace System.Messaging

    Public Class MessageQueue
        Inherits Component

        Private ReadOnly pending As New List(Of ReceiveResult)

        Public Property Path As String = ""
        Public Property Formatter As New XmlMessageFormatter()
        Public Property MessageReadPropertyFilter As New MessagePropertyFilter()
        Public Property SynchronizingObject As ISynchronizeInvoke

        Public Event ReceiveCompleted As ReceiveCompletedEventHandler

        ''' <summary>The queue's folder, named from its path without the machine name.</summary>
        Private Shared Function FolderOf(queuePath As String) As String
            Dim baseFolder = Environment.GetEnvironmentVariable("MESSAGE_QUEUE_FOLDER")
            If String.IsNullOrEmpty(baseFolder) Then baseFolder = IO.Path.Combine(IO.Path.GetTempPath(), "MessageQueues")
            Return IO.Path.Combine(baseFolder, queuePath.Substring(queuePath.IndexOf("\"c) + 1).Replace("\"c, "_"c).ToLowerInvariant())
        End Function

        Public Shared Function Exists(queuePath As String) As Boolean
            Return Directory.Exists(FolderOf(queuePath))
        End Function

        Public Shared Function Create(queuePath As String) As MessageQueue
            Directory.CreateDirectory(FolderOf(queuePath))
            Return New MessageQueue With {.Path = queuePath}
        End Function

        Public Shared Sub Delete(queuePath As String)
            Directory.Delete(FolderOf(queuePath), True)
        End Sub

        ''' <summary>Sends a Message's body, or obj itself, written by this queue's formatter.</summary>
        Public Sub Send(obj As Object)
            Dim message = TryCast(obj, Message)
            Dim body = If(message Is Nothing, obj, message.Body)
            Dim folder = FolderOf(Path)
            Dim name = IO.Path.Combine(folder, DateTime.UtcNow.Ticks.ToString("D20") & "-" & Guid.NewGuid().ToString("N"))
            ' Written under another name first, so that no receiver reads half a message.
            File.WriteAllText(name & ".tmp", DateTime.Now.ToString("o") & vbLf & Formatter.Write(body), Encoding.UTF8)
            File.Move(name & ".tmp", name & ".msg")
        End Sub

        ''' <summary>Takes the oldest message off the queue, waiting at most timeout for one.</summary>
        Public Function Receive(timeout As TimeSpan) As Message
            Dim waited = Stopwatch.StartNew()
            Do
                Dim message = Take()
                If message IsNot Nothing Then Return message
                If waited.Elapsed >= timeout Then Throw New TimeoutException("Timeout for the requested operation has expired.")
                Thread.Sleep(100)
            Loop
        End Function

        ''' <summary>The oldest message, taken off the queue; Nothing when the queue is empty.</summary>
        Private Function Take() As Message
            For Each file In Directory.GetFiles(FolderOf(Path), "*.msg").OrderBy(Function(f) f, StringComparer.Ordinal)
                Dim taken = file & "." & Guid.NewGuid().ToString("N")
                Try
                    IO.File.Move(file, taken)
                Catch ex As IOException
                    Continue For ' another receiver took it
                End Try
                Dim text = IO.File.ReadAllText(taken, Encoding.UTF8)
                IO.File.Delete(taken)
                Dim lineEnd = text.IndexOf(vbLf)
                Dim arrived As DateTime? = Nothing
                If MessageReadPropertyFilter.ArrivedTime Then arrived = DateTime.Parse(text.Substring(0, lineEnd), Nothing, Globalization.DateTimeStyles.RoundtripKind)
                Return New Message(text.Substring(lineEnd + 1), Formatter, arrived)
            Next
            Return Nothing
        End Function

        ''' <summary>
        ''' Waits for a message on a worker, then raises ReceiveCompleted (through SynchronizingObject
        ''' when there is one); EndReceive hands the message back.
        ''' </summary>
        Public Function BeginReceive() As IAsyncResult
            Dim result As New ReceiveResult()
            SyncLock pending
                pending.Add(result)
            End SyncLock
            Dim worker As New Thread(
                Sub()
                    Do
                        SyncLock result
                            If result.IsCompleted Then Return ' closed
                            Try
                                Dim message = Take()
                                If message IsNot Nothing Then result.Finish(message, Nothing)
                            Catch ex As Exception
                                result.Finish(Nothing, ex)
                            End Try
                        End SyncLock
                        If result.IsCompleted Then
                            Completed(result)
                            Return
                        End If
                        Thread.Sleep(100)
                    Loop
                End Sub)
            worker.IsBackground = True
            worker.Start()
            Return result
        End Function

        Public Function EndReceive(asyncResult As IAsyncResult) As Message
            Dim result = CType(asyncResult, ReceiveResult)
            result.AsyncWaitHandle.WaitOne()
            If result.Failure IsNot Nothing Then Throw result.Failure
            Return result.Message
        End Function

        ''' <summary>Ends the receives still waiting: their ReceiveCompleted comes, and EndReceive throws.</summary>
        Public Sub Close()
            Dim waiting As List(Of ReceiveResult)
            SyncLock pending
                waiting = pending.ToList()
            End SyncLock
            For Each result In waiting
                Dim closed = False
                SyncLock result
                    If Not result.IsCompleted Then
                        result.Finish(Nothing, New InvalidOperationException("The queue was closed before a message arrived."))
                        closed = True
                    End If
                End SyncLock
                If closed Then Completed(result)
            Next
        End Sub

        Private Sub Completed(result As ReceiveResult)
            SyncLock pending
                pending.Remove(result)
            End SyncLock
            Dim raise As Action = Sub() RaiseEvent ReceiveCompleted(Me, New ReceiveCompletedEventArgs(result))
            If SynchronizingObject IsNot Nothing AndAlso SynchronizingObject.InvokeRequired Then
                SynchronizingObject.BeginInvoke(raise, Nothing)
            Else
                raise()
            End If
        End Sub

        Private Class ReceiveResult
            Implements IAsyncResult

            Private ReadOnly done As New ManualResetEvent(False)
            Public Message As Message
            Public Failure As Exception

            Public Sub Finish(message As Message, failure As Exception)
                Me.Message = message
                Me.Failure = failure
                done.Set()
            End Sub

            Public ReadOnly Property IsCompleted As Boolean Implements IAsyncResult.IsCompleted
                Get
                    Return done.WaitOne(0)
                End Get
            End Property

            Public ReadOnly Property AsyncWaitHandle As WaitHandle Implements IAsyncResult.AsyncWaitHandle
                Get
                    Return done
                End Get
            End Property

            Public ReadOnly Property AsyncState As Object Implements IAsyncResult.AsyncState
                Get
                    Return Nothing
                End Get
            End Property

            Public ReadOnly Property CompletedSynchronously As Boolean Implements IAsyncResult.CompletedSynchronously
                Get
                    Return False
                End Get
            End Property
        End Class
    End Class

    Public Delegate Sub ReceiveCompletedEventHandler(sender As Object, e As ReceiveCompletedEventArgs)

    Public Class ReceiveCompletedEventArgs
        Inherits EventArgs

        Public ReadOnly Property AsyncResult As IAsyncResult

        Friend Sub New(asyncResult As IAsyncResult)
            Me.AsyncResult = asyncResult
        End Sub
    End Class

    ''' <summary>A message; a received one turns its XML back into its body when Body is read.</summary>
    Public Class Message
        Private _body As Object
        Private bodyXml As String
        Private ReadOnly formatter As XmlMessageFormatter
        Private ReadOnly arrived As DateTime?

        Public Sub New()
        End Sub

        Friend Sub New(bodyXml As String, formatter As XmlMessageFormatter, arrived As DateTime?)
            Me.bodyXml = bodyXml
            Me.formatter = formatter
            Me.arrived = arrived
        End Sub

        Public Property Body As Object
            Get
                If bodyXml IsNot Nothing Then
                    _body = formatter.Read(bodyXml)
                    bodyXml = Nothing
                End If
                Return _body
            End Get
            Set(value As Object)
                _body = value
                bodyXml = Nothing
            End Set
        End Property

        Public ReadOnly Property ArrivedTime As DateTime
            Get
                If Not arrived.HasValue Then Throw New InvalidOperationException("ArrivedTime was not retrieved when receiving the message: set MessageReadPropertyFilter.ArrivedTime first.")
                Return arrived.Value
            End Get
        End Property
    End Class

    Public Class MessagePropertyFilter
        Public Property ArrivedTime As Boolean
        Public Property LookupId As Boolean
    End Class

    ''' <summary>Writes a body as XML by its type; reads it back as the first target type that fits.</summary>
    Public Class XmlMessageFormatter
        Private ReadOnly targetTypes As Type()

        Public Sub New()
            Me.New(New Type() {})
        End Sub

        Public Sub New(targetTypes As Type())
            Me.targetTypes = targetTypes
        End Sub

        Friend Function Write(body As Object) As String
            Using writer As New StringWriter()
                Dim serializer As New XmlSerializer(body.GetType())
                serializer.Serialize(writer, body)
                Return writer.ToString()
            End Using
        End Function

        Friend Function Read(xml As String) As Object
            For Each type In targetTypes
                Using reader = XmlReader.Create(New StringReader(xml))
                    Dim serializer As New XmlSerializer(type)
                    If serializer.CanDeserialize(reader) Then Return serializer.Deserialize(reader)
                End Using
            Next
            Throw New InvalidOperationException("Cannot find a formatter capable of reading this message.")
        End Function
    End Class
End Namespace
