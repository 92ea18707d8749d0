Imports SysAlive
Imports netDumbster.smtp

''' <summary>
''' Pings a test host of its own: a network namespace joined to this machine by a veth pair in
''' 10.213.77.0/30, this side .1, the host .2. Taking the host's end of the link down makes it miss.
''' </summary>
Public Class MonitoringTests
    Implements IDisposable

    Const TestHost As String = "10.213.77.2"

    ''' <summary>
    ''' Runs the ip tool and waits for it; a non-zero exit fails the test with the command as its
    ''' message, so a failed setup step stops the test before any pinging.
    ''' </summary>
    Private Shared Sub Ip(command As String)
        Dim p As Process = Process.Start(New ProcessStartInfo("ip", command) With {.UseShellExecute = False})
        p.WaitForExit()
        Assert.True(p.ExitCode = 0, "ip " & command)
    End Sub

    Private Shared Sub HostLink(state As String)
        Ip("netns exec sysalive-test ip link set sa-host " & state)
    End Sub

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test gets a fresh namespace named
    ''' sysalive-test, which Dispose deletes again.
    ''' </summary>
    Public Sub New()
        Ip("netns add sysalive-test")
        ' The sa-host end is placed inside the namespace as the pair is created, while sa-local
        ' stays on this machine.
        Ip("link add sa-local type veth peer name sa-host netns sysalive-test")
        Ip("addr add 10.213.77.1/30 dev sa-local")
        Ip("link set sa-local up")
        Ip("netns exec sysalive-test ip addr add " & TestHost & "/30 dev sa-host")
        HostLink("up")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Deleting the namespace destroys sa-host and with it its veth peer sa-local, so no link
        ' needs removing here.
        Ip("netns delete sysalive-test")
    End Sub

    ''' <summary>
    ''' Settings are written before Show because the window reads settings.xml as it loads; a 100 ms
    ''' ping timeout and a 200 ms tick keep the waits short.
    ''' </summary>
    Private Shared Function StartMonitoring(sleep As String, wake As String, Optional host As String = TestHost) As frmSysAlive
        Dim main As frmSysAlive = NewMainWindow(host)
        WriteSettings(100, 200, sleep, wake)
        main.Show()
        main.enableCheckBox.Checked = True
        Return main
    End Function

    <Fact>
    Sub TenMissedPingsBringOneAlertAndAnAnswerOneYes()
        Using server As SimpleSmtpServer = SimpleSmtpServer.Start(25)
            ' Sleep 240000 with wake 000000 must leave alerts on, while 000000 for both in
            ' NoAlertInsideTheNightWindow must hold them back.
            Dim main As frmSysAlive = StartMonitoring("240000", "000000")
            HostLink("down")
            Assert.True(WaitFor(Function() server.ReceivedEmailCount = 1, 15))
            ' One more second of running message loop gives a second alert time to arrive, so the
            ' next line proves only one was sent.
            WaitFor(Function() False, 1)
            Assert.Equal({"ALERT!  " & TestHost & " is not responding!"}, server.ReceivedEmail.Select(Function(m) m.Subject))
            HostLink("up")
            Assert.True(WaitFor(Function() server.ReceivedEmailCount = 2, 15))
            ' Contains is used because the received list now holds both the alert and the answer.
            Assert.Contains("YES!  " & TestHost & " is responding!", server.ReceivedEmail.Select(Function(m) m.Subject))
            main.Close()
        End Using
    End Sub

    <Fact>
    Sub AHostThatCannotBeResolvedBringsAnAlertToo()
        Using server As SimpleSmtpServer = SimpleSmtpServer.Start(25)
            ' The .invalid name never resolves, so a failed lookup must count as a miss without
            ' touching the link.
            Dim main As frmSysAlive = StartMonitoring("240000", "000000", "nosuchhost.invalid")
            Assert.True(WaitFor(Function() server.ReceivedEmailCount = 1, 15))
            Assert.Equal("ALERT!  nosuchhost.invalid is not responding!", server.ReceivedEmail(0).Subject)
            main.Close()
        End Using
    End Sub

    <Fact>
    Sub NoAlertInsideTheNightWindow()
        Using server As SimpleSmtpServer = SimpleSmtpServer.Start(25)
            Dim main As frmSysAlive = StartMonitoring("000000", "000000")
            HostLink("down")
            ' The wait ends early only if a mail comes; otherwise eight seconds pass, and the
            ' count must still be zero.
            WaitFor(Function() server.ReceivedEmailCount > 0, 8)
            Assert.Equal(0, server.ReceivedEmailCount)
            main.Close()
        End Using
    End Sub

    <Fact>
    Sub EnabledWithNoHostsIsRefused()
        Dim main As frmSysAlive = NewMainWindow()
        File.WriteAllText("hosts.txt", "")
        main.Show()
        ' The refused box must be the only modal window, and the checkbox must spring back to
        ' unchecked.
        Assert.Equal({"No hosts to monitor"}, Dialogs(Sub() main.enableCheckBox.Checked = True))
        Assert.False(main.enableCheckBox.Checked)
        main.Close()
    End Sub

End Class
