<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class prefs
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.chkontop = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cpdigit = New ColorPicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cpbg = New ColorPicker()
        Me.chkhints = New System.Windows.Forms.CheckBox()
        Me.chkexitmsg = New System.Windows.Forms.CheckBox()
        Me.grpclose = New System.Windows.Forms.GroupBox()
        Me.rbhide = New System.Windows.Forms.RadioButton()
        Me.rbexit = New System.Windows.Forms.RadioButton()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'chkontop
        '
        Me.chkontop.AutoSize = True
        Me.chkontop.Location = New System.Drawing.Point(12, 12)
        Me.chkontop.Text = "Always on top"
        Me.chkontop.Name = "chkontop"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 42)
        Me.Label1.Text = "Digit colour:"
        Me.Label1.Name = "Label1"
        '
        'cpdigit
        '
        Me.cpdigit.Location = New System.Drawing.Point(130, 39)
        Me.cpdigit.Size = New System.Drawing.Size(160, 21)
        Me.cpdigit.Name = "cpdigit"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 72)
        Me.Label2.Text = "Background colour:"
        Me.Label2.Name = "Label2"
        '
        'cpbg
        '
        Me.cpbg.Location = New System.Drawing.Point(130, 69)
        Me.cpbg.Size = New System.Drawing.Size(160, 21)
        Me.cpbg.Name = "cpbg"
        '
        'chkhints
        '
        Me.chkhints.AutoSize = True
        Me.chkhints.Location = New System.Drawing.Point(12, 100)
        Me.chkhints.Text = "Show hints at start"
        Me.chkhints.Name = "chkhints"
        '
        'chkexitmsg
        '
        Me.chkexitmsg.AutoSize = True
        Me.chkexitmsg.Location = New System.Drawing.Point(12, 124)
        Me.chkexitmsg.Text = "Explain what closing the window does"
        Me.chkexitmsg.Name = "chkexitmsg"
        '
        'grpclose
        '
        Me.grpclose.Location = New System.Drawing.Point(12, 150)
        Me.grpclose.Size = New System.Drawing.Size(280, 70)
        Me.grpclose.Text = "Closing the main window"
        Me.grpclose.Name = "grpclose"
        '
        'rbhide
        '
        Me.rbhide.AutoSize = True
        Me.rbhide.Location = New System.Drawing.Point(10, 20)
        Me.rbhide.Text = "Hides it to the notification area"
        Me.rbhide.Name = "rbhide"
        Me.grpclose.Controls.Add(Me.rbhide)
        '
        'rbexit
        '
        Me.rbexit.AutoSize = True
        Me.rbexit.Location = New System.Drawing.Point(10, 43)
        Me.rbexit.Text = "Ends the program"
        Me.rbexit.Name = "rbexit"
        Me.grpclose.Controls.Add(Me.rbexit)
        '
        'OK_Button
        '
        Me.OK_Button.Location = New System.Drawing.Point(136, 230)
        Me.OK_Button.Size = New System.Drawing.Size(75, 23)
        Me.OK_Button.Text = "OK"
        Me.OK_Button.Name = "OK_Button"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(217, 230)
        Me.Cancel_Button.Size = New System.Drawing.Size(75, 23)
        Me.Cancel_Button.Text = "Cancel"
        Me.Cancel_Button.Name = "Cancel_Button"
        '
        'prefs
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(304, 265)
        Me.Controls.Add(Me.chkontop)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cpdigit)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cpbg)
        Me.Controls.Add(Me.chkhints)
        Me.Controls.Add(Me.chkexitmsg)
        Me.Controls.Add(Me.grpclose)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.Cancel_Button)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "prefs"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Preferences"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents chkontop As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cpdigit As ColorPicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cpbg As ColorPicker
    Friend WithEvents chkhints As System.Windows.Forms.CheckBox
    Friend WithEvents chkexitmsg As System.Windows.Forms.CheckBox
    Friend WithEvents grpclose As System.Windows.Forms.GroupBox
    Friend WithEvents rbhide As System.Windows.Forms.RadioButton
    Friend WithEvents rbexit As System.Windows.Forms.RadioButton
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
End Class
