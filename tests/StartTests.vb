Imports SysAlive

Public Class StartTests

    <Fact>
    Sub FirstStartListsLocalhostAndWritesDefaultsThatTheNextStartReads()
        Dim main As frmSysAlive = NewMainWindow()
        main.Show()
        Assert.Equal({"127.0.0.1"}, main.ipListBox.Items.Cast(Of String))
        Assert.True(File.Exists("settings.xml"))

        ' Clearing every applied value first means the defaults below can come back only from the
        ' file that UpdateSettings reads.
        frmSysAlive.pingTimeOutInteger = 0 : frmSysAlive.timeIntervalInteger = 0
        frmSysAlive.smtpServerAddress = Nothing : frmSysAlive.fromAddress = Nothing : frmSysAlive.toAddress = Nothing
        frmSysAlive.ccAddress = Nothing : frmSysAlive.bccAddress = Nothing
        frmSysAlive.sleepTimeString = Nothing : frmSysAlive.wakeTimeString = Nothing
        main.UpdateSettings()
        Assert.Equal({"300", "30000", "localhost", "admin@localhost", "admin@localhost", "", "", "223000", "053000"}, AppliedSettings())
        main.Close()
    End Sub

End Class
