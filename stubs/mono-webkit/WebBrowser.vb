' Stand-in for the browser engine that Mono's WebBrowser control loads as "mono-webkit" when
' MONO_BROWSER_ENGINE=webkit; these machines have no real one. It renders nothing: it loads file://
' and http:// pages, takes each page's <title>, keeps the history for back and forward, reloads,
' and has a home page (the address in the environment variable BROWSER_HOME_PAGE, else a blank
' page). An address it cannot load completes with an empty title, as a browser's error page does.
' Members the WebBrowser control does not call for these jobs do nothing or return Nothing.
' Visual Basic cannot declare IWebBrowser's CreateNewWindow event (its delegate returns a value), so
' WebBrowser hands out a proxy that answers as IWebBrowser and passes each call on to Engine.
Imports System.IO
Imports System.Reflection
Imports System.Runtime.Remoting
Imports System.Runtime.Remoting.Activation
Imports System.Runtime.Remoting.Messaging
Imports System.Runtime.Remoting.Proxies
Imports System.Runtime.Remoting.Services
Imports System.Net
Imports System.Text
Imports System.Text.RegularExpressions
Imports System.Threading
Imports System.Windows.Forms

Namespace Mono.WebKit

    ''' <summary>What Mono's WebBrowser control creates: "New WebBrowser" gives the engine's proxy.</summary>
    <EngineProxy>
    Public Class WebBrowser
        Inherits ContextBoundObject
    End Class

    <AttributeUsage(AttributeTargets.Class)>
    Friend Class EngineProxyAttribute
        Inherits ProxyAttribute

        Public Overrides Function CreateInstance(serverType As Type) As MarshalByRefObject
            Return CType(New EngineProxy(serverType).GetTransparentProxy(), MarshalByRefObject)
        End Function
    End Class

    ''' <summary>Answers as IWebBrowser and calls Engine's member of the same name and parameters.</summary>
    Friend Class EngineProxy
        Inherits RealProxy
        Implements IRemotingTypeInfo

        Private ReadOnly engine As New Engine()

        Public Sub New(serverType As Type)
            MyBase.New(serverType)
        End Sub

        Public Property TypeName As String Implements IRemotingTypeInfo.TypeName

        Public Function CanCastTo(fromType As Type, o As Object) As Boolean Implements IRemotingTypeInfo.CanCastTo
            Return fromType Is GetType(IWebBrowser) OrElse fromType.IsAssignableFrom(GetType(WebBrowser))
        End Function

        Public Overrides Function Invoke(message As IMessage) As IMessage
            Dim construction = TryCast(message, IConstructionCallMessage)
            If construction IsNot Nothing Then
                Return EnterpriseServicesHelper.CreateConstructionReturnMessage(construction, CType(GetTransparentProxy(), MarshalByRefObject))
            End If
            Dim [call] = CType(message, IMethodCallMessage)
            Dim called = CType([call].MethodBase, MethodInfo)
            Dim member = GetType(Engine).GetMethod(called.Name, called.GetParameters().Select(Function(p) p.ParameterType).ToArray())
            If member Is Nothing Then
                ' Not called for these jobs: nothing happens.
                Dim nothingReturned = If(called.ReturnType.IsValueType AndAlso called.ReturnType IsNot GetType(Void), Activator.CreateInstance(called.ReturnType), Nothing)
                Return New ReturnMessage(nothingReturned, Nothing, 0, [call].LogicalCallContext, [call])
            End If
            Try
                Return New ReturnMessage(member.Invoke(engine, [call].Args), Nothing, 0, [call].LogicalCallContext, [call])
            Catch ex As TargetInvocationException
                Return New ReturnMessage(ex.InnerException, [call])
            End Try
        End Function
    End Class

    ''' <summary>The engine behind one WebBrowser control; it is also the control's navigation.</summary>
    Public Class Engine
        Implements INavigation

        Private owner As Control
        Private ReadOnly history As New List(Of String)
        Private position As Integer = -1
        Private loads As Integer
        Private _document As Document

        ''' <summary>Called by the control's constructor with its handle; True wires the events.</summary>
        Public Function Load(handle As IntPtr, width As Integer, height As Integer) As Boolean
            owner = Control.FromHandle(handle)
            ' Mono's control takes DocumentTitle from its Document, which it makes only when read:
            ' read it on each DocumentCompleted before the program's own handlers run.
            Dim browser = TryCast(owner, System.Windows.Forms.WebBrowser)
            If browser IsNot Nothing Then AddHandler browser.DocumentCompleted, Sub() browser.Document.ToString()
            Return True
        End Function

        Public ReadOnly Property Document As IDocument
            Get
                Return _document
            End Get
        End Property

        Public ReadOnly Property Navigation As INavigation
            Get
                Return Me
            End Get
        End Property

        Public Sub Go(url As String) Implements INavigation.Go
            ' Text without a scheme is taken as a web address; text that still is none fails to load:
            ' a blank page with an empty title, since the control needs an address it can parse.
            Dim address As Uri = Nothing
            If Not Uri.TryCreate(url, UriKind.Absolute, address) AndAlso Not url.Contains("://") Then Uri.TryCreate("http://" & url, UriKind.Absolute, address)
            Dim page = If(address Is Nothing, "about:blank", address.AbsoluteUri)
            history.RemoveRange(position + 1, history.Count - position - 1)
            history.Add(page)
            position = history.Count - 1
            Open(page)
        End Sub

        Public Function Back() As Boolean Implements INavigation.Back
            If Not CanGoBack Then Return False
            position -= 1
            Open(history(position))
            Return True
        End Function

        Public Function Forward() As Boolean Implements INavigation.Forward
            If Not CanGoForward Then Return False
            position += 1
            Open(history(position))
            Return True
        End Function

        Public ReadOnly Property CanGoBack As Boolean Implements INavigation.CanGoBack
            Get
                Return position > 0
            End Get
        End Property

        Public ReadOnly Property CanGoForward As Boolean Implements INavigation.CanGoForward
            Get
                Return position < history.Count - 1
            End Get
        End Property

        Public ReadOnly Property HistoryCount As Integer Implements INavigation.HistoryCount
            Get
                Return history.Count
            End Get
        End Property

        Public Sub Home() Implements INavigation.Home
            Dim page = Environment.GetEnvironmentVariable("BROWSER_HOME_PAGE")
            Go(If(String.IsNullOrEmpty(page), "about:blank", page))
        End Sub

        Public Sub Reload(reloadOption As ReloadOption) Implements INavigation.Reload
            If position >= 0 Then Open(history(position))
        End Sub

        Public Sub Reload() Implements INavigation.Reload
            Reload(ReloadOption.None)
        End Sub

        ''' <summary>Reads the page on a worker, then finishes the load on the UI thread.</summary>
        Private Sub Open(address As String)
            loads += 1
            Dim load = loads
            ThreadPool.QueueUserWorkItem(
                Sub()
                    Dim title = TitleOf(Read(address))
                    owner.BeginInvoke(New MethodInvoker(
                        Sub()
                            If load <> loads Then Return
                            _document = New Document(address, title)
                            RaiseEvent LoadFinished(owner, New LoadFinishedEventArgs(address))
                        End Sub))
                End Sub)
        End Sub

        ''' <summary>The page's text; "" for a blank page or an address that cannot be read.</summary>
        Private Shared Function Read(address As String) As String
            Try
                Dim uri As New Uri(address)
                If uri.IsFile Then Return File.ReadAllText(uri.LocalPath)
                If uri.Scheme = Uri.UriSchemeHttp OrElse uri.Scheme = Uri.UriSchemeHttps Then
                    Using client As New WebClient() With {.Encoding = Encoding.UTF8}
                        Return client.DownloadString(uri)
                    End Using
                End If
            Catch ex As System.Exception When TypeOf ex Is IOException OrElse TypeOf ex Is WebException OrElse TypeOf ex Is UnauthorizedAccessException
            End Try
            Return ""
        End Function

        Private Shared Function TitleOf(html As String) As String
            Dim match = Regex.Match(html, "<title[^>]*>(.*?)</title>", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
            Return If(match.Success, WebUtility.HtmlDecode(match.Groups(1).Value).Trim(), "")
        End Function

        ''' <summary>IWebBrowser's LoadFinished: the proxy passes subscriptions to its add_ and remove_.</summary>
        Public Event LoadFinished As LoadFinishedEventHandler

        ' Not called for these jobs.
        Public Sub Go(index As Integer) Implements INavigation.Go
        End Sub
        Public Sub Go(index As Integer, relative As Boolean) Implements INavigation.Go
        End Sub
        Public Sub Go(url As String, flags As LoadFlags) Implements INavigation.Go
            Go(url)
        End Sub
        Public Sub [Stop]() Implements INavigation.Stop
        End Sub
    End Class
End Namespace
