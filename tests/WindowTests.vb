Imports SysAlive

Public Class WindowTests

    <Fact>
    Sub HelpAboutOpensTheAboutWindow()
        Dim main As frmSysAlive = NewMainWindow()
        main.Show()
        Assert.Equal({"About SysAlive"}, Dialogs(Sub() main.AboutToolStripMenuItem1.PerformClick()))
        main.Close()
    End Sub

    <Fact>
    Sub ExitButtonAndFileExitCloseTheMainWindow()
        ' Each pass builds a fresh window, because the first pass disposes its own.
        For Each fromMenu As Boolean In {False, True}
            Dim main As frmSysAlive = NewMainWindow()
            main.Show()
            If fromMenu Then main.fileExitMenuItem.PerformClick() Else main.exitButton.PerformClick()
            ' A shown, non-modal form is disposed when it closes, so IsDisposed proves the window
            ' closed.
            Assert.True(main.IsDisposed)
        Next
    End Sub

End Class
