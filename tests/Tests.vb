Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports Xunit

' Both programs' forms run on the test's thread, one test at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class CrasherTests

    ''' <summary>
    ''' Assert.Throws(Of Exception) passes only when the click raises exactly System.Exception, not
    ''' a derived exception type.
    ''' </summary>
    <Fact>
    Public Sub ErrorLetsTheExceptionOut()
        Using form As New Crasher.frmMain()
            form.Show()
            Assert.Throws(Of Exception)(Sub() form.btnError.PerformClick())
        End Using
    End Sub
End Class

Public Class SeverSaverTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance of this class for each test, so every test gets a fresh form,
    ''' and Dispose cleans it up afterward.
    ''' </summary>
    Private ReadOnly form As New Crash_Checker.frmMain()

    Public Sub New()
        ' Removing the old log ensures the log assertions see only this test's run. File.Delete
        ' does not fail when the file is absent.
        File.Delete("server_log.txt")
        form.Show()
        ' Where Browse puts the chosen file; the built Crasher.exe is copied beside the tests.
        Dim serverName As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Crasher.exe")
        ' The private field is set through reflection so the test skips the Browse dialog. If the
        ' field is renamed, GetField returns Nothing and this line throws.
        GetType(Crash_Checker.frmMain).GetField("serverName", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(form, serverName)
        form.txtPath.Text = serverName
    End Sub

    Private Function Server() As Process
        ' This returns Nothing until Start has been clicked.
        Return CType(GetType(Crash_Checker.frmMain).GetField("server", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(form), Process)
    End Function

    ' Lets Timer1 tick until the log box shows text, or 20 seconds pass.
    Private Sub PumpUntil(ByVal text As String)
        Dim limit As DateTime = DateTime.Now.AddSeconds(20)
        While Not form.txtOut.Text.Contains(text) AndAlso DateTime.Now < limit
            ' DoEvents lets Timer1's ticks run on this thread. On timeout the loop just ends, and
            ' the assertions that follow report the failure.
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Timer1.Stop()
        Try
            ' Kill throws when the process has already exited or was never started. The exception
            ' is swallowed so the form is still disposed.
            Server().Kill()
        Catch ex As Exception
        End Try
        form.Dispose()
    End Sub

    <Fact>
    Public Sub StartServerLaunchesTheProgramAndWatchesIt()
        form.btnStart.PerformClick()

        Assert.Equal("recovered", Server().StartInfo.Arguments)
        Assert.Contains("Process Id: " & Server().Id, form.txtOut.Text)
        Assert.Contains("Server started: ", File.ReadAllText("server_log.txt"))
        Assert.True(form.Timer1.Enabled)
    End Sub

    <Fact>
    Public Sub ClosedServerIsReportedAndWatchingStops()
        form.btnStart.PerformClick()
        ' A second Process object for the same id kills the server from outside the form's own
        ' object.
        Using outside As Process = Process.GetProcessById(Server().Id)
            outside.Kill()
            outside.WaitForExit()
        End Using

        PumpUntil("Awaiting manual restart...")

        Assert.Contains("The server appears to have closed at", form.txtOut.Text)
        Assert.Contains("Awaiting manual restart...", form.txtOut.Text)
        Assert.Contains("Server closed: ", File.ReadAllText("server_log.txt"))
        Assert.False(form.Timer1.Enabled)
    End Sub

    <Fact>
    Public Sub ServerNotRespondingIsKilledAndRelaunched()
        form.btnStart.PerformClick()
        Dim started As Process = Server()
        ' A separate handle keeps the first process visible after the form reuses its Process
        ' object.
        Dim first As Process = Process.GetProcessById(started.Id)

        PumpUntil("restarted at")
        ' Stopping the timer keeps further ticks from changing state during the assertions.
        form.Timer1.Stop()

        Assert.True(first.HasExited)
        ' The form must reuse the same Process object, and the next line requires it to hold a new
        ' process id.
        Assert.Same(started, Server())
        Assert.NotEqual(first.Id, Server().Id)

        Dim log As String = File.ReadAllText("server_log.txt")
        Assert.Contains("Server crashed: ", log)
        Assert.Contains("Server restarted: ", log)
    End Sub
End Class
