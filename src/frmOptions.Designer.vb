<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOptions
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.pingTextBox = New System.Windows.Forms.TextBox()
        Me.timerTextBox = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.quitButton = New System.Windows.Forms.Button()
        Me.saveButton = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.serverTextBox = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.fromTextBox = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.toTextBox = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.ccTextBox = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.bccTextBox = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.testButton = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.sleepTextBox = New System.Windows.Forms.TextBox()
        Me.wakeTextBox = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(68, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Ping timeout:"
        '
        'pingTextBox
        '
        Me.pingTextBox.Location = New System.Drawing.Point(86, 13)
        Me.pingTextBox.Name = "pingTextBox"
        Me.pingTextBox.Size = New System.Drawing.Size(100, 20)
        Me.pingTextBox.TabIndex = 1
        '
        'timerTextBox
        '
        Me.timerTextBox.Location = New System.Drawing.Point(86, 39)
        Me.timerTextBox.Name = "timerTextBox"
        Me.timerTextBox.Size = New System.Drawing.Size(100, 20)
        Me.timerTextBox.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 42)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(74, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Timer Interval:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(186, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(26, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "(ms)"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(186, 42)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(26, 13)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "(ms)"
        '
        'quitButton
        '
        Me.quitButton.Location = New System.Drawing.Point(10, 337)
        Me.quitButton.Name = "quitButton"
        Me.quitButton.Size = New System.Drawing.Size(100, 23)
        Me.quitButton.TabIndex = 19
        Me.quitButton.Text = "&Cancel"
        Me.quitButton.UseVisualStyleBackColor = True
        '
        'saveButton
        '
        Me.saveButton.Location = New System.Drawing.Point(113, 337)
        Me.saveButton.Name = "saveButton"
        Me.saveButton.Size = New System.Drawing.Size(100, 23)
        Me.saveButton.TabIndex = 20
        Me.saveButton.Text = "&OK"
        Me.saveButton.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 98)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(41, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Server:"
        '
        'serverTextBox
        '
        Me.serverTextBox.Location = New System.Drawing.Point(59, 95)
        Me.serverTextBox.Name = "serverTextBox"
        Me.serverTextBox.Size = New System.Drawing.Size(152, 20)
        Me.serverTextBox.TabIndex = 9
        '
        'Label6
        '
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label6.Location = New System.Drawing.Point(-1, 67)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(224, 2)
        Me.Label6.TabIndex = 6
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(80, 69)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(67, 13)
        Me.Label7.TabIndex = 7
        Me.Label7.Text = "E-Mail Setup"
        '
        'fromTextBox
        '
        Me.fromTextBox.Location = New System.Drawing.Point(59, 121)
        Me.fromTextBox.Name = "fromTextBox"
        Me.fromTextBox.Size = New System.Drawing.Size(152, 20)
        Me.fromTextBox.TabIndex = 11
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(20, 124)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(33, 13)
        Me.Label8.TabIndex = 10
        Me.Label8.Text = "From:"
        '
        'toTextBox
        '
        Me.toTextBox.Location = New System.Drawing.Point(59, 147)
        Me.toTextBox.Name = "toTextBox"
        Me.toTextBox.Size = New System.Drawing.Size(152, 20)
        Me.toTextBox.TabIndex = 13
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(30, 150)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(23, 13)
        Me.Label9.TabIndex = 12
        Me.Label9.Text = "To:"
        '
        'ccTextBox
        '
        Me.ccTextBox.Location = New System.Drawing.Point(59, 173)
        Me.ccTextBox.Name = "ccTextBox"
        Me.ccTextBox.Size = New System.Drawing.Size(152, 20)
        Me.ccTextBox.TabIndex = 15
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(29, 176)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(24, 13)
        Me.Label10.TabIndex = 14
        Me.Label10.Text = "CC:"
        '
        'bccTextBox
        '
        Me.bccTextBox.Location = New System.Drawing.Point(59, 199)
        Me.bccTextBox.Name = "bccTextBox"
        Me.bccTextBox.Size = New System.Drawing.Size(152, 20)
        Me.bccTextBox.TabIndex = 17
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(22, 202)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(31, 13)
        Me.Label11.TabIndex = 16
        Me.Label11.Text = "BCC:"
        '
        'testButton
        '
        Me.testButton.Location = New System.Drawing.Point(76, 304)
        Me.testButton.Name = "testButton"
        Me.testButton.Size = New System.Drawing.Size(78, 23)
        Me.testButton.TabIndex = 18
        Me.testButton.Text = "&Test E-Mail"
        Me.testButton.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label12.Location = New System.Drawing.Point(-1, 234)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(224, 2)
        Me.Label12.TabIndex = 21
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(9, 255)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(63, 13)
        Me.Label13.TabIndex = 22
        Me.Label13.Text = "Sleep Time:"
        '
        'sleepTextBox
        '
        Me.sleepTextBox.Location = New System.Drawing.Point(76, 252)
        Me.sleepTextBox.Name = "sleepTextBox"
        Me.sleepTextBox.Size = New System.Drawing.Size(100, 20)
        Me.sleepTextBox.TabIndex = 23
        '
        'wakeTextBox
        '
        Me.wakeTextBox.Location = New System.Drawing.Point(76, 278)
        Me.wakeTextBox.Name = "wakeTextBox"
        Me.wakeTextBox.Size = New System.Drawing.Size(100, 20)
        Me.wakeTextBox.TabIndex = 25
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(7, 281)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(65, 13)
        Me.Label14.TabIndex = 24
        Me.Label14.Text = "Wake Time:"
        '
        'frmOptions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(222, 370)
        Me.Controls.Add(Me.wakeTextBox)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.sleepTextBox)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.testButton)
        Me.Controls.Add(Me.bccTextBox)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.ccTextBox)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.toTextBox)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.fromTextBox)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.serverTextBox)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.saveButton)
        Me.Controls.Add(Me.quitButton)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.timerTextBox)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.pingTextBox)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.Name = "frmOptions"
        Me.Text = "SysAlive Options"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents pingTextBox As System.Windows.Forms.TextBox
    Friend WithEvents timerTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents quitButton As System.Windows.Forms.Button
    Friend WithEvents saveButton As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents serverTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents fromTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents toTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents ccTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents bccTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents testButton As System.Windows.Forms.Button
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents sleepTextBox As System.Windows.Forms.TextBox
    Friend WithEvents wakeTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
End Class
