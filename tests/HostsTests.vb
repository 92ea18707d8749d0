Imports SysAlive

Public Class HostsTests

    <Fact>
    Sub AddTwoRemoveOneThenDoneKeepsTheRestInFileAndList()
        Dim main As frmSysAlive = NewMainWindow()
        main.Show()
        Dialogs(Sub() main.fileAddHostMenuItem.PerformClick(),
                Sub(f As frmAddRemoveHost)
                    f.hostTextBox.Text = "alpha.test" : f.addButton.PerformClick()
                    f.hostTextBox.Text = "beta.test" : f.addButton.PerformClick()
                    f.ipListBox.SelectedIndex = 0 : f.removeButton.PerformClick()
                    f.quitButton.PerformClick()
                End Sub)
        ' Done must have written the file, and the main window's list must show the same two
        ' entries.
        Assert.Equal({"alpha.test", "beta.test"}, File.ReadAllLines("hosts.txt"))
        Assert.Equal({"alpha.test", "beta.test"}, main.ipListBox.Items.Cast(Of String))
        main.Close()
    End Sub

    <Fact>
    Sub AddWithAnEmptyBoxIsRefused()
        Dim main As frmSysAlive = NewMainWindow()
        main.Show()
        ' Add with the box left empty must raise the titled box, and Quit must leave hosts.txt at
        ' its first-start content.
        Dim titles = Dialogs(Sub() main.addRemoveHostToolStripMenuItem.PerformClick(),
                             Sub(f As frmAddRemoveHost)
                                 f.addButton.PerformClick()
                                 f.quitButton.PerformClick()
                             End Sub)
        Assert.Contains("Are you threatening me?", titles)
        Assert.Equal({"127.0.0.1"}, File.ReadAllLines("hosts.txt"))
        main.Close()
    End Sub

End Class
