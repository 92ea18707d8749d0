' Options dialog that shows the monitor's current settings, held on frmSysAlive, and saves edits
' back. On load, each text box is filled from frmSysAlive. Saving checks the required mail fields,
' copies every entry into a classConfig, writes it as XML over frmSysAlive.settingsFile, then has
' frmSysAlive reload its settings and closes. The test button runs the same save path and builds a
' classTestEmail only once savedBoolean shows a save succeeded.
Imports System.Xml.Serialization
Imports System.IO

Public Class frmOptions
    ''' <summary>
    ''' Set True only after a successful write and settings reload; testButton_Click reads it to
    ''' decide whether to send.
    ''' </summary>
    Private savedBoolean As Boolean

    Private Sub quitButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles quitButton.Click
        Me.Close()
    End Sub

    Private Sub frmOptions_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
      
            pingTextBox.Text = frmSysAlive.pingTimeOutInteger.ToString
            timerTextBox.Text = frmSysAlive.timeIntervalInteger.ToString
            serverTextBox.Text = frmSysAlive.smtpServerAddress
            fromTextBox.Text = frmSysAlive.fromAddress
            toTextBox.Text = frmSysAlive.toAddress
            ccTextBox.Text = frmSysAlive.ccAddress
            bccTextBox.Text = frmSysAlive.bccAddress
            sleepTextBox.Text = frmSysAlive.sleepTimeString
            wakeTextBox.Text = frmSysAlive.wakeTimeString
    End Sub

    Private Sub saveButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles saveButton.Click

        ' Only server, From and To are required; CC, BCC, sleep and wake may be saved blank.
        If serverTextBox.Text = String.Empty Or fromTextBox.Text = String.Empty Or toTextBox.Text = String.Empty Then
            MessageBox.Show("Mail server, From address, and To address cannot be blank. Please check your entries", "DOH!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Try

            Dim c As New classConfig
            With c
                .Ping = pingTextBox.Text
                .Tick = timerTextBox.Text
                .SMTP = serverTextBox.Text
                .From = fromTextBox.Text
                .ToAddress = toTextBox.Text
                .CC = ccTextBox.Text
                .BCC = bccTextBox.Text
                .Sleep = sleepTextBox.Text
                .Wake = wakeTextBox.Text
            End With

            Dim x As XmlSerializer = New XmlSerializer(c.GetType)
            ' False opens the file for overwrite rather than append, so each save replaces the
            ' whole XML document.
            Dim writer As TextWriter = New StreamWriter(frmSysAlive.settingsFile, False)
            x.Serialize(writer, c)
            writer.Close()

        Catch ex As InvalidCastException
            ' Any InvalidCastException raised in the Try block lands here; if it comes from the
            ' property assignments, the file is never opened.
            MessageBox.Show("Ping Time out & Timer Interval must be numeric.  Please check your entries.", "OOPS!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "General Exception Error")
            Exit Sub
        End Try

        ' Reached only when the file was written; after an error the form stays open with the entries.
        frmSysAlive.UpdateSettings()
        savedBoolean = True

        Me.Close()
    End Sub

    Private Sub testButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles testButton.Click
        Dim x As New classTestEmail
        ' Saving first writes and applies the values on screen before the test object is built;
        ' this call also closes the form. A failed save leaves the form open and sends nothing.
        Call saveButton_Click(sender, e)
        If savedBoolean Then
            ' The argument 1 is passed only after a save completed.
            x = New classTestEmail(1)
        End If
    End Sub
End Class
