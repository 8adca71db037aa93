' Stand-in for the Windows service manager, which these machines lack (Mono's ServiceController
' throws NotImplementedException on Linux). Only the members 009 calls. The machine's services are
' lines "name<TAB>display name<TAB>status" in a plain data file: the file the environment variable
' SERVICES_FILE names, else services.txt beside this assembly. Start and Stop write the new status.
Imports System.IO
Imports System.Threading

Namespace System.ServiceProcess

    Public Enum ServiceControllerStatus
        Stopped = 1
        StartPending = 2
        StopPending = 3
        Running = 4
        ContinuePending = 5
        PausePending = 6
        Paused = 7
    End Enum

    ''' <summary>One service of the machine, read from the data file; Refresh drops what was read.</summary>
    Public Class ServiceController

        Private _entry As String()

        Public Property MachineName As String = "."
        Public Property ServiceName As String = ""

        Private Shared ReadOnly Property DataFile As String
            Get
                Dim configured = Environment.GetEnvironmentVariable("SERVICES_FILE")
                If Not String.IsNullOrEmpty(configured) Then Return configured
                Return Path.Combine(Path.GetDirectoryName(GetType(ServiceController).Assembly.Location), "services.txt")
            End Get
        End Property

        ''' <summary>The service's line, split into name, display name and status.</summary>
        Private ReadOnly Property Entry As String()
            Get
                If _entry Is Nothing Then
                    _entry = File.ReadAllLines(DataFile).Select(Function(line) line.Split(ControlChars.Tab)).
                        FirstOrDefault(Function(fields) String.Equals(fields(0), ServiceName, StringComparison.OrdinalIgnoreCase))
                    If _entry Is Nothing Then
                        Throw New InvalidOperationException(String.Format("Service '{0}' was not found on computer '{1}'.", ServiceName, MachineName))
                    End If
                End If
                Return _entry
            End Get
        End Property

        Public ReadOnly Property DisplayName As String
            Get
                Return Entry(1)
            End Get
        End Property

        Public ReadOnly Property Status As ServiceControllerStatus
            Get
                Return CType([Enum].Parse(GetType(ServiceControllerStatus), Entry(2)), ServiceControllerStatus)
            End Get
        End Property

        Public Sub Refresh()
            _entry = Nothing
        End Sub

        Public Sub Start()
            Write(ServiceControllerStatus.Running)
        End Sub

        Public Sub [Stop]()
            Write(ServiceControllerStatus.Stopped)
        End Sub

        ''' <summary>Waits until the data file shows the status; throws when timeout has passed first.</summary>
        Public Sub WaitForStatus(desiredStatus As ServiceControllerStatus, timeout As TimeSpan)
            Dim waited = Stopwatch.StartNew()
            Refresh()
            Do Until Status = desiredStatus
                If waited.Elapsed >= timeout Then Throw New TimeoutException("Time out has expired and the operation has not been completed.")
                Thread.Sleep(250)
                Refresh()
            Loop
        End Sub

        ''' <summary>Writes the service's new status into the data file.</summary>
        Private Sub Write(status As ServiceControllerStatus)
            Dim name = Entry(0)
            Dim lines = File.ReadAllLines(DataFile).Select(
                Function(line)
                    Dim fields = line.Split(ControlChars.Tab)
                    Return If(fields(0) = name, fields(0) & ControlChars.Tab & fields(1) & ControlChars.Tab & status.ToString(), line)
                End Function).ToArray()
            File.WriteAllLines(DataFile, lines)
        End Sub
    End Class
End Namespace
