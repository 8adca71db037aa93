Imports System.Net
Imports System.Text
Imports System.Threading

''' <summary>
''' Serves three small pages on this machine for the browser tests, and sets the environment the
''' browser engine stand-in needs (MONO_BROWSER_ENGINE=webkit).
''' </summary>
Public Class PageServer
    Implements IDisposable

    ''' <summary>
    ''' The listener is shared by Serve, which reads from it, and Dispose, which closes it.
    ''' </summary>
    Private ReadOnly listener As New HttpListener()
    Public ReadOnly Root As String

    Public Sub New()
        ' This variable is set when the server is built, before any browser test creates a form.
        Environment.SetEnvironmentVariable("MONO_BROWSER_ENGINE", "webkit")
        ' Random.Next leaves out its upper bound, so the port falls from 20000 to 39999.
        Dim port = New Random().Next(20000, 40000)
        ' HttpListener prefixes must end in "/", which is why Root ends with one.
        Root = "http://127.0.0.1:" & port & "/"
        listener.Prefixes.Add(Root)
        listener.Start()
        ' The thread is a background one, so it never keeps the process alive after the tests.
        Dim serving As New Thread(AddressOf Serve) With {.IsBackground = True}
        serving.Start()
    End Sub

    Private Sub Serve()
        Try
            Do
                Dim context = listener.GetContext()
                ' The page name is the path without its leading slash. For example, "/a" gives a
                ' page titled "Page a" whose body is "a".
                Dim name = context.Request.Url.AbsolutePath.TrimStart("/"c)
                Dim body = Encoding.UTF8.GetBytes("<html><head><title>Page " & name & "</title></head><body>" & name & "</body></html>")
                context.Response.ContentType = "text/html; charset=utf-8"
                context.Response.OutputStream.Write(body, 0, body.Length)
                ' Closing the response sends it and frees the context before the next GetContext.
                context.Response.Close()
            Loop
        Catch ex As HttpListenerException
        Catch ex As ObjectDisposedException
        End Try
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Closing makes the pending GetContext throw, and Serve catches that to end its loop.
        listener.Close()
    End Sub
End Class
