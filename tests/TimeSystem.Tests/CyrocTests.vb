Imports System.Threading
Imports TimeSystem.My.MyProject

''' <summary>Cyroc TCP Test: connect, the typed and the four fixed SENDAP commands, disconnect.</summary>
Public Class CyrocTests
    Implements IDisposable

    ''' <summary>
    ''' The emulator process for this test; each test gets its own because xUnit builds a new
    ''' instance of the class per test, and Dispose kills it.
    ''' </summary>
    Private ReadOnly device As Process
    ''' <summary>
    ''' A log file per instance keeps one test's received lines apart from another's; Received reads
    ''' it line by line.
    ''' </summary>
    Private ReadOnly deviceLog As String = Path.Combine(WorkFolder, "cyroc-" & Guid.NewGuid().ToString("N") & ".log")
    Private ReadOnly devicePort As String

    Public Sub New()
        Dim here = Path.GetDirectoryName(GetType(CyrocTests).Assembly.Location)
        ' WorkFolder may not exist yet, since App only creates it when starting the server, and
        ' that happens later in LogIn.
        Directory.CreateDirectory(WorkFolder)
        device = Process.Start(New ProcessStartInfo("mono", String.Format("""{0}"" --port 0 --log ""{1}""", Path.Combine(here, "Cyroc.exe"), deviceLog)) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        ' ReadLine blocks until the emulator prints its first line; the text after the last colon
        ' is the port, e.g. a line ending ":40123" gives "40123".
        devicePort = device.StandardOutput.ReadLine().Split(":"c).Last()
        ' Logs in with only this permission before the menu click opens the CyrocTest screen.
        LogIn("Time System - Cyroc Export")
        OnUi(Sub()
                 Forms.MDI.CyrocTCPTestToolStripMenuItem.PerformClick()
                 With Screen(Of TimeSystem.CyrocTest)()
                     .txtServerListeningIP.Text = "127.0.0.1"
                     .txtServerListeningPort.Text = devicePort
                     ' Connecting here means every test starts with an open connection.
                     .btnConnect.PerformClick()
                 End With
             End Sub)
    End Sub

    ''' <summary>The commands the device has received, waiting until there are at least count of them.</summary>
    Private Function Received(ByVal count As Integer) As String()
        ' Starts empty so a log not yet created counts as no commands.
        Dim lines As String() = {}
        ' Polls up to 100 times, 50 ms apart (about 5 s), and on timeout returns what is there, so
        ' the assertion shows the actual lines instead of hanging.
        For i = 1 To 100
            If File.Exists(deviceLog) Then lines = File.ReadAllLines(deviceLog)
            If lines.Length >= count Then Exit For
            Thread.Sleep(50)
        Next
        Return lines
    End Function

    <Fact>
    Public Sub SendAndTheFourFixedCommandsReachTheDeviceEachEndedByACr()
        OnUi(Sub()
                 With Screen(Of TimeSystem.CyrocTest)()
                     .txtSend.Text = "SENDAP" & vbTab & "HELLO"
                     .btnSend.PerformClick()
                     .Button1.PerformClick()
                     .Button2.PerformClick()
                     .Button3.PerformClick()
                     .Button4.PerformClick()
                 End With
             End Sub)
        ' digits(n) repeats "0123456789" n times: digits(11) is 110 characters, digits(101) 1010
        ' and digits(1001) 10010.
        Dim digits = Function(n As Integer) String.Concat(Enumerable.Repeat("0123456789", n))
        Assert.Equal({"SENDAP" & vbTab & "HELLO", "SENDAP" & vbTab & "STRING", "SENDAP" & vbTab & digits(11),
                      "SENDAP" & vbTab & digits(101), "SENDAP" & vbTab & digits(1001)}, Received(5))
    End Sub

    <Fact>
    Public Sub NothingIsSentAfterDisconnect()
        OnUi(Sub()
                 With Screen(Of TimeSystem.CyrocTest)()
                     .txtSend.Text = "FIRST"
                     .btnSend.PerformClick()
                 End With
             End Sub)
        ' Waiting for FIRST before disconnecting keeps the final check from passing just because
        ' nothing had arrived yet.
        Assert.Equal({"FIRST"}, Received(1))
        OnUi(Sub()
                 With Screen(Of TimeSystem.CyrocTest)()
                     .btnDisconnect.PerformClick()
                     .txtSend.Text = "LATE"
                     .btnSend.PerformClick()
                     ' A failed assert inside OnUi comes back as InvalidOperationException.
                     Assert.Contains(" Disconnected", .txtResponse.Text)
                 End With
             End Sub)
        ' No second line should ever come, so Received(2) waits the full timeout and must still
        ' return only FIRST.
        Assert.Equal({"FIRST"}, Received(2))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        device.Kill()
    End Sub

End Class
