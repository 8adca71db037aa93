Imports System.IO
Imports Xunit
Imports ServiceControllerSample

Public Class ServiceControllerSampleTests
    Implements IDisposable

    ''' <summary>A copy of the stand-in's shipped service list, which Start and Stop rewrite.</summary>
    Private ReadOnly services As String = Path.GetTempFileName()

    ''' <summary>
    ''' The copy overwrites the empty file that GetTempFileName already made. SERVICES_FILE then
    ''' points at that copy, so each test starts from the shipped states and changes from Start or
    ''' Stop are not carried into the next test.
    ''' </summary>
    Public Sub New()
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "services.txt"), services, True)
        Environment.SetEnvironmentVariable("SERVICES_FILE", services)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Clearing the variable and deleting the copy leaves the shipped list untouched.
        Environment.SetEnvironmentVariable("SERVICES_FILE", Nothing)
        File.Delete(services)
    End Sub

    <Fact>
    Public Sub CheckShowsDisplayNameAndStatus()
        Ui.Run(Sub()
                   Using form As New Form1
                       form.Show()
                       form.TextBox1.Text = "W32Time"
                       form.Button1.PerformClick()
                       ' TextBox2 holds the display name and TextBox3 the status.
                       Assert.Equal({"Windows Time", "Running"}, {form.TextBox2.Text, form.TextBox3.Text})
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub CheckOfAnUnknownNameShowsTheError()
        Ui.Run(Sub()
                   Using form As New Form1
                       form.Show()
                       form.TextBox1.Text = "NoSuchService"
                       ' An unknown name gives exactly one message, with the caption 状態の確認.
                       Dim shown = Ui.Answering(Sub() form.Button1.PerformClick(), "OK")
                       Assert.Equal("状態の確認", shown.Single().Caption)
                       ' The message is the service error text, naming the service and the local
                       ' computer '.'.
                       Assert.Equal("Service 'NoSuchService' was not found on computer '.'.", shown.Single().Text)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub StartOrStopStopsARunningServiceAndStartsAStoppedOne()
        Ui.Run(Sub()
                   Using form As New Form1
                       form.Show()
                       form.TextBox1.Text = "W32Time"
                       ' A running service is stopped, and a message confirms it.
                       Dim shown = Ui.Answering(Sub() form.Button2.PerformClick(), "OK")
                       Assert.Equal("サービスを停止しました。", shown.Single().Text)
                       Assert.Equal("Stopped", form.TextBox3.Text)
                       ' The second click finds the service stopped and starts it. This depends on
                       ' the first click's change having been written to the list.
                       shown = Ui.Answering(Sub() form.Button2.PerformClick(), "OK")
                       Assert.Equal("サービスを開始しました。", shown.Single().Text)
                       Assert.Equal("Running", form.TextBox3.Text)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub StartOrStopOnlyReportsAServiceInAnotherState()
        Ui.Run(Sub()
                   Using form As New Form1
                       form.Show()
                       ' Themes is listed as Paused.
                       form.TextBox1.Text = "Themes"
                       Dim shown = Ui.Answering(Sub() form.Button2.PerformClick(), "OK")
                       ' A service that is neither running nor stopped is only reported by its
                       ' state, and the state stays Paused.
                       Assert.Equal("現在Paused中です。", shown.Single().Text)
                       Assert.Equal("Paused", form.TextBox3.Text)
                   End Using
               End Sub)
    End Sub
End Class
