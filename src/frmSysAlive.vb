' Watches a list of hosts by pinging each one on a timer and reports outages and recoveries by
' constructing email objects with the host address. Load runs UpdateSettings first, which fills
' the shared settings fields from settings.xml or writes defaults to it. OpenHostsFile then fills
' the list box from hosts.txt and sizes the per-host miss counters to match. Each tick walks the
' list in order and keeps each host's counter at the same index as its list entry. SaveHostsFile
' writes the list back one address per line.
Imports System.IO
Imports System.Xml.Serialization
Public Class frmSysAlive
    ''' <summary>
    ''' Shared so other forms can read them. They are filled by UpdateSettings, and
    ''' timeIntervalInteger is in milliseconds because it feeds Timer.Interval.
    ''' </summary>
    Public Shared timeIntervalInteger As Integer
    Public Shared pingTimeOutInteger As Integer
    Public Shared smtpServerAddress As String
    Public Shared fromAddress As String
    Public Shared toAddress As String
    Public Shared ccAddress As String
    Public Shared bccAddress As String
    Public Shared sleepTimeString As String
    Public Shared wakeTimeString As String
    Public ReadOnly settingsFile As String = "settings.xml"
    Public ReadOnly hostsFile As String = "hosts.txt"
    ''' <summary>
    ''' Holds one consecutive-miss count per ipListBox entry at the same index, so its length must
    ''' equal the list's item count.
    ''' </summary>
    Private deadPingCountInteger() As Integer = {}
    Private writeHosts As StreamWriter
    Private readHosts As StreamReader

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub Timer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer.Tick
        Dim counter As Integer = 0
        Dim ipAddress As String
        Dim pingReply As Boolean
        Dim deadSendMessage As New classDeadEmail
        Dim aliveSendMessage As New classAliveEmail
        ' An empty list gives -1 here, and the loop body never runs.
        Dim top As Integer = ipListBox.Items.Count() - 1
        ' Reapplying the interval on every tick lets a changed timeIntervalInteger take effect
        ' from the next tick.
        Timer.Interval = timeIntervalInteger
        For counter = 0 To top
            ipAddress = ipListBox.Items(counter)
            Try
                Try
                    pingReply = My.Computer.Network.Ping(ipAddress, pingTimeOutInteger)
                Catch ex As Exception
                    ' A host that cannot be resolved, or a blank one, counts as a missed ping.
                    pingReply = False
                End Try
                If pingReply Then
                    ' A count above 9 means the down mail was due for this outage, so a recovery
                    ' mail is considered. A count of 1 to 9 just resets silently.
                    If deadPingCountInteger(counter) > 9 Then
                        ' HHmmss strings compare in clock order, so Or covers the night window
                        ' from the sleep time through the wake time across midnight (22:30:00 to
                        ' 05:30:00 by default); a recovery then resets the count without mail.
                        If Format(Now, "HHmmss") >= sleepTimeString Or Format(Now, "HHmmss") <= wakeTimeString Then
                            deadPingCountInteger(counter) = 0
                        Else
                            aliveSendMessage = New classAliveEmail(ipAddress)
                            deadPingCountInteger(counter) = 0
                        End If
                    Else
                        deadPingCountInteger(counter) = 0
                    End If
                Else
                    ' The count keeps rising past 10, so the equality test below is true on only
                    ' one tick per outage.
                    deadPingCountInteger(counter) += 1
                End If
                ' With the default 30000 ms interval, ten straight misses take ten ticks, five
                ' minutes of ticks. If the tenth miss falls in the night window, no down mail is
                ' made for that outage, but a daytime recovery still makes the recovery mail.
                If deadPingCountInteger(counter) = 10 Then
                    If Format(Now, "HHmmss") >= sleepTimeString Or Format(Now, "HHmmss") <= wakeTimeString Then
                        ' No mail at night; the hosts after this one are still pinged.
                        Continue For
                    End If
                    deadSendMessage = New classDeadEmail(ipAddress)
                End If
            Catch ex As Exception
            End Try
        Next

    End Sub

    Private Sub enableCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles enableCheckBox.CheckedChanged
        ' The interval is set before the timer can be enabled, so the first tick uses the
        ' configured period.
        Timer.Interval = timeIntervalInteger
        If enableCheckBox.Checked = True Then
            If ipListBox.Items.Count = 0 Then
                ' Unchecking raises CheckedChanged again, and that run takes the Else branch
                ' below.
                enableCheckBox.Checked = False
                Timer.Enabled = False
                MessageBox.Show("Sorry, you must go to File | Add Host to add hosts to be monitored", _
                                "No hosts to monitor", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                Timer.Enabled = True
            End If
        Else
            Timer.Enabled = False
        End If
    End Sub

    Private Sub exitButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles exitButton.Click, fileExitMenuItem.Click
        Me.Close()
    End Sub

    Private Sub AboutToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem1.Click
        Dim aboutWin As New frmAbout
        aboutWin.ShowDialog()
    End Sub

    Private Sub OptionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptionsToolStripMenuItem.Click
        Dim optionsWin As New frmOptions
        optionsWin.ShowDialog()
    End Sub

    Private Sub frmSysAlive_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Settings must load before hosts and before any tick, because Tick reads the shared
        ' interval, timeout and window strings.
        UpdateSettings()
        OpenHostsFile()
    End Sub
    Public Sub UpdateSettings()
        Dim settings As New classConfig
        Dim fileSettings As FileStream
        Dim xmlSettings As New XmlSerializer(settings.GetType)
        Dim writer As TextWriter
        If File.Exists(settingsFile) Then
            fileSettings = New FileStream(settingsFile, FileMode.Open)
            Try
                ' If Deserialize throws, Finally still closes the stream, and the exception leaves
                ' UpdateSettings before any shared field changes.
                settings = xmlSettings.Deserialize(fileSettings)
            Finally
                fileSettings.Close()
            End Try
            pingTimeOutInteger = settings.Ping
            timeIntervalInteger = settings.Tick
            smtpServerAddress = settings.SMTP
            fromAddress = settings.From
            toAddress = settings.ToAddress
            ccAddress = settings.CC
            bccAddress = settings.BCC
            sleepTimeString = settings.Sleep
            wakeTimeString = settings.Wake
        Else
            ' CreateNew is used only when the file is absent, and the defaults below are written
            ' to it so the next start reads them back. Sleep and Wake are HHmmss strings that Tick
            ' compares as text.
            fileSettings = New FileStream(settingsFile, FileMode.CreateNew)
            pingTimeOutInteger = 300
            timeIntervalInteger = 30000
            smtpServerAddress = "localhost"
            fromAddress = "admin@localhost"
            toAddress = "admin@localhost"
            ccAddress = ""
            bccAddress = ""
            sleepTimeString = "223000"
            wakeTimeString = "053000"
            With settings
                .Ping = pingTimeOutInteger
                .Tick = timeIntervalInteger
                .SMTP = smtpServerAddress
                .From = fromAddress
                .ToAddress = toAddress
                .CC = ccAddress
                .BCC = bccAddress
                .Sleep = sleepTimeString
                .Wake = wakeTimeString
            End With
            writer = New StreamWriter(fileSettings)
            xmlSettings.Serialize(writer, settings)
            writer.Close()
            fileSettings.Close()
        End If
    End Sub

    Private Sub fileAddHostMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fileAddHostMenuItem.Click, addRemoveHostToolStripMenuItem.Click
        Dim addRemoveHostWindow As New frmAddRemoveHost
        addRemoveHostWindow.ShowDialog()
    End Sub
    Public Sub SaveHostsFile()
        ' Opening the file this way replaces its contents, so the file mirrors the list's current
        ' order exactly.
        writeHosts = New StreamWriter(hostsFile)
        Dim counter As Integer
        For counter = 0 To ipListBox.Items.Count() - 1
            writeHosts.WriteLine(ipListBox.Items(counter))
        Next
        writeHosts.Close()
    End Sub
    Public Sub OpenHostsFile()
        If Not (File.Exists(hostsFile)) Then
            ' With no hosts file, loopback is monitored, but it is only written to disk when
            ' SaveHostsFile runs.
            ipListBox.Items.Add("127.0.0.1")
        Else
            readHosts = New StreamReader(hostsFile)
            ' Reading stops when Peek returns -1 at end of file. Blank lines become list entries
            ' too, and Tick counts them as misses.
            Do While readHosts.Peek > -1
                ipListBox.Items.Add(readHosts.ReadLine)
            Loop
            readHosts.Close()
        End If
        ' ReDim without Preserve zeroes every counter, leaving one slot per entry from index 0 to
        ' count minus 1.
        ReDim deadPingCountInteger(0 To ipListBox.Items.Count() - 1)
    End Sub
End Class
