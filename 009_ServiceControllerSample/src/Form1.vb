''' <summary>
''' See: http://www.atmarkit.co.jp/fdotnet/servicecontrol/servicecontrol_04/servicecontrol_04.html
''' </summary>
Public Class Form1

    ''' <summary>
    ''' Looks up the service named in TextBox1 on the local computer and shows its display name and
    ''' current status; any exception, such as an unknown service name, is shown in a message box
    ''' instead of escaping the handler.
    ''' </summary>
    Private Sub Button1_Click_1(sender As Object, e As EventArgs) Handles Button1.Click

        Try
            ' "." selects the local computer.
            ServiceController1.MachineName = "."

            ServiceController1.ServiceName = TextBox1.Text
            ' Refresh drops cached values so DisplayName and Status describe the service just
            ' named, not the one looked up before.
            ServiceController1.Refresh()

            TextBox2.Text = ServiceController1.DisplayName
            TextBox3.Text = ServiceController1.Status.ToString
        Catch ex As Exception
            MessageBox.Show(ex.Message, "状態の確認")
        End Try

    End Sub

    ''' <summary>
    ''' Repeats the lookup, then stops a running service or starts a stopped one.
    ''' </summary>
    Private Sub Button2_Click_1(sender As Object, e As EventArgs) Handles Button2.Click

        Try
            ServiceController1.MachineName = "."

            ServiceController1.ServiceName = TextBox1.Text
            ServiceController1.Refresh()

            TextBox2.Text = ServiceController1.DisplayName
            TextBox3.Text = ServiceController1.Status.ToString


            Dim message As String
            ' Only Running and Stopped are acted on; pending or paused states just report the
            ' current status.
            Select Case ServiceController1.Status
                Case ServiceProcess.ServiceControllerStatus.Running
                    ServiceController1.Stop()
                    ' Blocks the UI thread until the service reports Stopped, at most 30 seconds.
                    ServiceController1.WaitForStatus(ServiceProcess.ServiceControllerStatus.Stopped, TimeSpan.FromSeconds(30))
                    MessageBox.Show("サービスを停止しました。", "開始または停止")
                Case ServiceProcess.ServiceControllerStatus.Stopped
                    ServiceController1.Start()
                    ' Blocks the UI thread until the service reports Running, at most 30 seconds: a
                    ' service that fails to start ends in the Catch.
                    ServiceController1.WaitForStatus(ServiceProcess.ServiceControllerStatus.Running, TimeSpan.FromSeconds(30))
                    MessageBox.Show("サービスを開始しました。", "開始または停止")
                Case Else
                    message = "現在" & ServiceController1.Status.ToString() & "中です。"
                    MessageBox.Show(message, "開始または停止")
            End Select

            ' Refresh again so the text boxes show the state reached after the stop or start, not
            ' the one read before it.
            ServiceController1.Refresh()

            TextBox2.Text = ServiceController1.DisplayName
            TextBox3.Text = ServiceController1.Status.ToString

        Catch ex As Exception
            MessageBox.Show(ex.Message, "サービスの開始")
        End Try
    End Sub
End Class
