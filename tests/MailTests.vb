Imports SysAlive
Imports netDumbster.smtp

Public Class MailTests

    <Fact>
    Sub TestEmailReachesToCcAndBcc()
        Dim main As frmSysAlive = NewMainWindow()
        main.Show()
        ' The Options test button sends through the first-start server setting localhost, so a
        ' netDumbster server on port 25 catches the mail; Using stops it before the window closes.
        Using server As SimpleSmtpServer = SimpleSmtpServer.Start(25)
            Dim titles = OpenOptions(main,
                           Sub(f As frmOptions)
                               f.toTextBox.Text = "to@localhost" : f.ccTextBox.Text = "cc@localhost" : f.bccTextBox.Text = "bcc@localhost"
                               f.testButton.PerformClick()
                           End Sub)
            Assert.Contains("Test OK!", titles)
            Dim mail As SmtpMessage = Assert.Single(server.ReceivedEmail)
            Assert.Equal("YES! Your configuration is golden!", mail.Subject)
            ' One message must carry all three recipients, in To, CC and BCC order.
            Assert.Equal({"to@localhost", "cc@localhost", "bcc@localhost"},
                         mail.ToAddresses.Concat(mail.CcAddresses).Concat(mail.BccAddresses).Select(Function(a) a.Address))
        End Using
        main.Close()
    End Sub

    <Fact>
    Sub TestEmailWithABadlyFormedAddressSendsNothing()
        Dim main As frmSysAlive = NewMainWindow()
        main.Show()
        Using server As SimpleSmtpServer = SimpleSmtpServer.Start(25)
            Dim titles = OpenOptions(main,
                           Sub(f As frmOptions)
                               ' To and BCC keep their first-start values; only CC is malformed.
                               f.ccTextBox.Text = "not an address"
                               f.testButton.PerformClick()
                           End Sub)
            ' Exactly the Options window and one Error box may open, so no Test OK! box is
            ' allowed.
            Assert.Equal({"SysAlive Options", "Error"}, titles)
            ' The bad CC must stop the whole send, not just drop that one recipient.
            Assert.Equal(0, server.ReceivedEmailCount)
        End Using
        main.Close()
    End Sub

End Class
