Imports System
Imports Microsoft.VisualBasic

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddRemoveHost
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ipListBox = New System.Windows.Forms.ListBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.quitButton = New System.Windows.Forms.Button
        Me.removeButton = New System.Windows.Forms.Button
        Me.addButton = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.hostTextBox = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'ipListBox
        '
        Me.ipListBox.FormattingEnabled = True
        Me.ipListBox.Location = New System.Drawing.Point(10, 111)
        Me.ipListBox.Name = "ipListBox"
        Me.ipListBox.Size = New System.Drawing.Size(177, 95)
        Me.ipListBox.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(11, 94)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(118, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Select hosts to remove:"
        '
        'quitButton
        '
        Me.quitButton.Location = New System.Drawing.Point(112, 212)
        Me.quitButton.Name = "quitButton"
        Me.quitButton.Size = New System.Drawing.Size(75, 23)
        Me.quitButton.TabIndex = 6
        Me.quitButton.Text = "&Done"
        Me.quitButton.UseVisualStyleBackColor = True
        '
        'removeButton
        '
        Me.removeButton.Location = New System.Drawing.Point(10, 212)
        Me.removeButton.Name = "removeButton"
        Me.removeButton.Size = New System.Drawing.Size(75, 23)
        Me.removeButton.TabIndex = 5
        Me.removeButton.Text = "&Remove"
        Me.removeButton.UseVisualStyleBackColor = True
        '
        'addButton
        '
        Me.addButton.Location = New System.Drawing.Point(10, 52)
        Me.addButton.Name = "addButton"
        Me.addButton.Size = New System.Drawing.Size(75, 23)
        Me.addButton.TabIndex = 2
        Me.addButton.Text = "&Add"
        Me.addButton.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(7, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(54, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Add Host:"
        '
        'hostTextBox
        '
        Me.hostTextBox.Location = New System.Drawing.Point(10, 26)
        Me.hostTextBox.Name = "hostTextBox"
        Me.hostTextBox.Size = New System.Drawing.Size(177, 20)
        Me.hostTextBox.TabIndex = 1
        '
        'frmAddRemoveHost
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(199, 246)
        Me.Controls.Add(Me.hostTextBox)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.addButton)
        Me.Controls.Add(Me.removeButton)
        Me.Controls.Add(Me.quitButton)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ipListBox)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.Name = "frmAddRemoveHost"
        Me.Text = "Remove Hosts"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ipListBox As System.Windows.Forms.ListBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents quitButton As System.Windows.Forms.Button
    Friend WithEvents removeButton As System.Windows.Forms.Button
    Friend WithEvents addButton As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents hostTextBox As System.Windows.Forms.TextBox
End Class
