<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class hints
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.bttnnext = New System.Windows.Forms.Button
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.bttnclose = New System.Windows.Forms.Button
        Me.chkstartup = New System.Windows.Forms.CheckBox
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(322, 183)
        Me.Panel1.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(14, 55)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(42, 17)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Label2"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(0, 1)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(302, 164)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Label1"
        '
        'bttnnext
        '
        Me.bttnnext.Location = New System.Drawing.Point(172, 190)
        Me.bttnnext.Name = "bttnnext"
        Me.bttnnext.Size = New System.Drawing.Size(76, 22)
        Me.bttnnext.TabIndex = 0
        Me.bttnnext.Text = "Next Hint"
        Me.bttnnext.UseVisualStyleBackColor = True
        '
        'Timer1
        '
        '
        'bttnclose
        '
        Me.bttnclose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.bttnclose.Location = New System.Drawing.Point(254, 190)
        Me.bttnclose.Name = "bttnclose"
        Me.bttnclose.Size = New System.Drawing.Size(59, 22)
        Me.bttnclose.TabIndex = 1
        Me.bttnclose.Text = "Close"
        Me.bttnclose.UseVisualStyleBackColor = True
        '
        'chkstartup
        '
        Me.chkstartup.AutoSize = True
        Me.chkstartup.Checked = True
        Me.chkstartup.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkstartup.Location = New System.Drawing.Point(9, 194)
        Me.chkstartup.Name = "chkstartup"
        Me.chkstartup.Size = New System.Drawing.Size(154, 17)
        Me.chkstartup.TabIndex = 2
        Me.chkstartup.Text = "Show when program starts."
        Me.chkstartup.UseVisualStyleBackColor = True
        '
        'hints
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(322, 220)
        Me.Controls.Add(Me.chkstartup)
        Me.Controls.Add(Me.bttnclose)
        Me.Controls.Add(Me.bttnnext)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "hints"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Helpful Hints"
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents bttnnext As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents bttnclose As System.Windows.Forms.Button
    Friend WithEvents chkstartup As System.Windows.Forms.CheckBox
End Class
