Imports SysAlive

Public Class OptionsTests

    <Fact>
    Sub OkWritesTheTypedValuesAndAppliesThem()
        Dim main As frmSysAlive = NewMainWindow()
        main.Show()
        ' Every field gets a value unlike the first-start defaults, so each check below can pass
        ' only if that field was really taken.
        OpenOptions(main, Sub(f)
                              f.pingTextBox.Text = "150" : f.timerTextBox.Text = "2000"
                              f.serverTextBox.Text = "mail.test" : f.fromTextBox.Text = "a@mail.test"
                              f.toTextBox.Text = "b@mail.test" : f.ccTextBox.Text = "c@mail.test" : f.bccTextBox.Text = "d@mail.test"
                              f.sleepTextBox.Text = "210000" : f.wakeTextBox.Text = "060000"
                              f.saveButton.PerformClick()
                          End Sub)
        ' Only the presence of each element is checked, not its order or the rest of the XML.
        Dim saved As String = File.ReadAllText("settings.xml")
        For Each v In {"<Ping>150</Ping>", "<Tick>2000</Tick>", "<SMTP>mail.test</SMTP>", "<From>a@mail.test</From>",
                       "<ToAddress>b@mail.test</ToAddress>", "<CC>c@mail.test</CC>", "<BCC>d@mail.test</BCC>",
                       "<Sleep>210000</Sleep>", "<Wake>060000</Wake>"}
            Assert.Contains(v, saved)
        Next
        ' The running window must hold the new values at once, in AppliedSettings order, without a
        ' restart.
        Assert.Equal({"150", "2000", "mail.test", "a@mail.test", "b@mail.test", "c@mail.test", "d@mail.test", "210000", "060000"}, AppliedSettings())
        main.Close()
    End Sub

    <Fact>
    Sub BlankMailFieldOrNonNumericTimeIsRefusedAndNothingIsWritten()
        Dim main As frmSysAlive = NewMainWindow()
        main.Show()
        ' The first start has already written settings.xml, and its text is kept to show that
        ' neither refused save changes it.
        Dim before As String = File.ReadAllText("settings.xml")
        Assert.Contains("DOH!", OpenOptions(main, Sub(f)
                                                      ' A blank From must raise DOH!; Quit then closes
                                                      ' Options, since Dialogs returns only once the
                                                      ' window is gone.
                                                      f.fromTextBox.Text = ""
                                                      f.saveButton.PerformClick()
                                                      f.quitButton.PerformClick()
                                                  End Sub))
        Dim keptOpen As Boolean
        Assert.Contains("OOPS!", OpenOptions(main, Sub(f)
                                                       ' Ping must be numeric, so abc must raise OOPS!.
                                                       f.pingTextBox.Text = "abc"
                                                       f.saveButton.PerformClick()
                                                       ' Queued behind whatever the refused save posted, so
                                                       ' the check sees whether Options and the typed abc
                                                       ' are still there after the box is dismissed; Quit
                                                       ' then ends the dialog.
                                                       f.BeginInvoke(Sub()
                                                                         keptOpen = f.Visible AndAlso f.pingTextBox.Text = "abc"
                                                                         f.quitButton.PerformClick()
                                                                     End Sub)
                                                   End Sub))
        Assert.True(keptOpen, "the entries stay on screen after OOPS!")
        Assert.Equal(before, File.ReadAllText("settings.xml"))
        main.Close()
    End Sub

End Class
