' Launches a chosen executable with the argument "recovered" and watches it on a timer, restarting
' it when it stops responding. The path is picked through the browse button and held in
' serverName, so it must be set before start, or the start fails and a message box reports it.
' Each tick refreshes the process and checks Responding: a hang goes to crash, and any exception
' goes to ended. Every event is written to the text box and appended to server_log.txt.
Imports System.IO

Public Class frmMain

    Private server As System.Diagnostics.Process
    Private serverName As String = ""
    Private startTime As String = ""

    Private Sub btnStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStart.Click
        Try
            server = Process.Start(serverName, "recovered")
            startTime = Now()
            txtOut.AppendText(server.ProcessName & vbNewLine)
            txtOut.AppendText("Process Id: " & server.Id & vbNewLine)
            txtOut.AppendText("Started: " & startTime & vbNewLine)
            log("started", Now())
            Timer1.Start()
        Catch ex As Exception
            MessageBox.Show("Server could not be started. " & ex.Message)
        End Try
    End Sub

    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        Try
            ' Any result other than Cancel is accepted as a chosen file.
            If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.Cancel Then
                serverName = OpenFileDialog1.FileName
                txtPath.Text = serverName
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try
            ' Refresh drops cached process details, so Responding is read fresh on each tick.
            server.Refresh()

            If server.Responding = False Then
                crash()
            End If

        Catch ex As Exception
            ' Any exception while reading the process, not only an exit, is reported as the server
            ' having closed, and polling stays stopped.
            ended()
        End Try
    End Sub

    Private Sub crash()
        Timer1.Stop()
        txtOut.AppendText(vbNewLine & "--------------------" & vbNewLine)
        txtOut.AppendText(server.ProcessName & " stopped resoponding at " & Now() & vbNewLine)
        txtOut.AppendText("Restarting now...")
        log("crashed", Now())
        server.Kill()
        ' Kill only asks the process to end; wait so the old instance is gone before the new one starts.
        server.WaitForExit()

        ' This Start reuses the StartInfo from the first launch, so the same file and "recovered"
        ' argument are used again.
        If server.Start = True Then
            txtOut.AppendText("success")
            txtOut.AppendText(vbNewLine & server.ProcessName & " restarted at: " & Now())
            log("restarted", Now())
        Else
            txtOut.AppendText("failed")
            txtOut.AppendText(vbNewLine & "Failed to restart server. [" & Now() & "]")
            log("failed", Now())
        End If
        txtOut.AppendText(vbNewLine & "--------------------" & vbNewLine)
        ' Polling resumes whether or not the restart succeeded.
        Timer1.Start()
    End Sub

    Private Sub ended()
        Timer1.Stop()
        txtOut.AppendText(vbNewLine & "--------------------" & vbNewLine)
        txtOut.AppendText("The server appears to have closed at " & Now())
        txtOut.AppendText(vbNewLine)
        txtOut.AppendText("Awaiting manual restart...")
        txtOut.AppendText(vbNewLine & "--------------------" & vbNewLine & vbNewLine)
        log("closed", Now())
    End Sub

    Private Sub log(ByRef status As String, ByRef time As String)
        Try
            ' The log file is reopened in append mode for each entry, relative to the current
            ' working directory.
            Dim sw As New StreamWriter("server_log.txt", True)
            sw.WriteLine("Server " & status & ": " & time)
            sw.Close()
        Catch ex As Exception
            ' Each failed write adds another marker to the window title.
            Me.Text = Me.Text & " (LOG ERROR)"
        End Try
    End Sub
End Class
