' Stand-in for the outside SMTP server that SysAlive's mails go to (README: "Mail server stand-in").
' It listens on port 25 through the netDumbster package and prints each message as it arrives.
Imports netDumbster.smtp

Module SmtpStandIn

    Sub Main()
        Dim server As SimpleSmtpServer = SimpleSmtpServer.Start(25)
        AddHandler server.MessageReceived, AddressOf PrintMessage
        Console.WriteLine("SMTP stand-in listening on port 25; press Ctrl+C to stop.")
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
    End Sub

    Private Sub PrintMessage(ByVal sender As Object, ByVal e As MessageReceivedArgs)
        Dim m As SmtpMessage = e.Message
        Console.WriteLine("From: " & m.FromAddress.Address)
        Console.WriteLine("To: " & String.Join(", ", m.ToAddresses.Select(Function(a) a.Address)))
        Console.WriteLine("CC: " & String.Join(", ", m.CcAddresses.Select(Function(a) a.Address)))
        Console.WriteLine("Subject: " & m.Subject)
        Console.WriteLine(m.MessageParts(0).BodyData)
        Console.WriteLine(New String("-"c, 40))
    End Sub

End Module
