' Lets the user edit a list of hosts, loaded from frmSysAlive.hostsFile when the form opens. Add
' appends the typed text and Remove deletes the selected entry. The Done handler saves the list
' back to that file, has the main form reload it, then closes.
Imports System
Imports Microsoft.VisualBasic

Public Class frmAddRemoveHost

    Private writeHosts As System.IO.StreamWriter
    Private readHosts As System.IO.StreamReader

    Private Sub frmAddRemoveHost_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' With no file, the list starts with only the loopback address, which is saved only if
        ' Done is clicked.
        If System.IO.File.Exists(frmSysAlive.hostsFile) = False Then
            ipListBox.Items.Add("127.0.0.1")
        Else
            readHosts = New System.IO.StreamReader(frmSysAlive.hostsFile)
            ' Peek returns -1 at end of stream, so each line, blank ones included, becomes one
            ' entry.
            While readHosts.Peek > -1
                ipListBox.Items.Add(readHosts.ReadLine)
            End While
            readHosts.Close()
        End If
    End Sub
    Private Sub doneButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles quitButton.Click
        ' This constructor overwrites the file, so it ends up holding exactly the list items, one
        ' per line.
        writeHosts = New System.IO.StreamWriter(frmSysAlive.hostsFile)
        For i As Integer = 0 To ipListBox.Items.Count - 1
            writeHosts.WriteLine(ipListBox.Items.Item(i))
        Next
        writeHosts.Close()
        ' The main list is emptied before OpenHostsFile runs on the file just written.
        frmSysAlive.ipListBox.Items.Clear()
        frmSysAlive.OpenHostsFile()

        Me.Close()
    End Sub

    Private Sub removeButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles removeButton.Click
        Dim indexToRemove As Integer = ipListBox.SelectedIndex
        ' SelectedIndex is -1 when nothing is selected, so the click then removes nothing.
        If indexToRemove >= 0 Then
            ipListBox.Items.RemoveAt(indexToRemove)
        End If
        ipListBox.Refresh()
        ' Reselecting index 0 means a second click with no new selection removes the new first
        ' entry.
        If ipListBox.Items.Count > 0 Then
            ipListBox.SelectedIndex = 0
        End If

    End Sub

    Private Sub addButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles addButton.Click
        ' Only empty text is rejected; text of spaces is still added.
        If hostTextBox.Text = String.Empty Then
            MessageBox.Show("If you're finished, click Done.  If not, please type something in before clicking the Add button.", "Are you threatening me?", MessageBoxButtons.OK, MessageBoxIcon.Stop)
            hostTextBox.Focus()
        Else
            Try
                ipListBox.Items.Add(hostTextBox.Text)
                With hostTextBox
                    .Clear()
                    .Focus()
                End With
            Catch ex As Exception
                MessageBox.Show("An error occured. Please check your host entry.", "General Exception Error", MessageBoxButtons.OK, MessageBoxIcon.Stop)
                With hostTextBox
                    .Clear()
                    .Focus()
                End With
            End Try

        End If

    End Sub

End Class
