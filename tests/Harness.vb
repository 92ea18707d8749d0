' What the tests share: a fresh folder and main window for each test, the answering of the modal
' windows that a click opens, and a wait that keeps the main window's timer running.
Imports SysAlive

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Friend Module Harness

    ''' <summary>Works in a new empty folder, with a new default instance of the main window, not yet shown.</summary>
    Function NewMainWindow(ParamArray hosts() As String) As frmSysAlive
        Environment.CurrentDirectory = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
        If hosts.Length > 0 Then File.WriteAllLines("hosts.txt", hosts)
        Global.SysAlive.My.MyProject.Forms.frmSysAlive = Nothing
        Return Global.SysAlive.My.MyProject.Forms.frmSysAlive
    End Function

    ''' <summary>Writes settings.xml as Options would, before the main window loads it.</summary>
    Sub WriteSettings(ping As Integer, tick As Integer, sleep As String, wake As String)
        Dim c As New classConfig With {.Ping = ping, .Tick = tick, .SMTP = "localhost",
            .From = "admin@localhost", .ToAddress = "admin@localhost", .CC = "", .BCC = "", .Sleep = sleep, .Wake = wake}
        Using w As New StreamWriter("settings.xml")
            Call New Xml.Serialization.XmlSerializer(GetType(classConfig)).Serialize(w, c)
        End Using
    End Sub

    ''' <summary>
    ''' Runs click. Each modal window that opens meanwhile has its title noted; a window of the
    ''' program is handed to answer (closed when there is none), a message box is closed.
    ''' </summary>
    Function Dialogs(click As Action, Optional answer As Action(Of Form) = Nothing) As List(Of String)
        Dim titles As New List(Of String)
        Dim seen As New HashSet(Of Form)
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick,
            Sub()
                For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray()
                    If f.Modal AndAlso seen.Add(f) Then
                        titles.Add(f.Text)
                        If answer Is Nothing OrElse f.GetType().Assembly Is GetType(Form).Assembly Then
                            f.Close()
                        Else
                            f.BeginInvoke(answer, f)
                        End If
                    End If
                Next
            End Sub
        timer.Start()
        Try
            click()
        Finally
            timer.Dispose()
        End Try
        Return titles
    End Function

    ''' <summary>The settings that frmSysAlive applies: ping timeout, interval, server, From, To, CC, BCC, sleep and wake.</summary>
    Function AppliedSettings() As String()
        Return {CStr(frmSysAlive.pingTimeOutInteger), CStr(frmSysAlive.timeIntervalInteger), frmSysAlive.smtpServerAddress, frmSysAlive.fromAddress,
                frmSysAlive.toAddress, frmSysAlive.ccAddress, frmSysAlive.bccAddress, frmSysAlive.sleepTimeString, frmSysAlive.wakeTimeString}
    End Function

    ''' <summary>Opens File > Options and hands the dialog to answer.</summary>
    Function OpenOptions(main As frmSysAlive, answer As Action(Of frmOptions)) As List(Of String)
        Return Dialogs(AddressOf main.OptionsToolStripMenuItem.PerformClick, Sub(f As frmOptions) answer(f))
    End Function

    ''' <summary>Lets the message loop run until done is true or the seconds are over.</summary>
    Function WaitFor(done As Func(Of Boolean), seconds As Double) As Boolean
        Dim until As Date = Now.AddSeconds(seconds)
        Do Until done() OrElse Now > until
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        Return done()
    End Function

End Module
