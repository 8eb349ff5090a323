<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class recordalm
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(recordalm))
        Me.ToolStripct = New System.Windows.Forms.ToolStrip()
        Me.brecord = New System.Windows.Forms.ToolStripButton()
        Me.bplay = New System.Windows.Forms.ToolStripButton()
        Me.bstop = New System.Windows.Forms.ToolStripButton()
        Me.bok = New System.Windows.Forms.ToolStripButton()
        Me.bcancel = New System.Windows.Forms.ToolStripButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Label2 = New System.Windows.Forms.Label()
        Me.pb = New System.Windows.Forms.ProgressBar()
        Me.ToolStripct.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStripct
        '
        Me.ToolStripct.AutoSize = False
        Me.ToolStripct.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripct.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStripct.GripMargin = New System.Windows.Forms.Padding(0)
        Me.ToolStripct.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStripct.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.brecord, Me.bplay, Me.bstop, Me.bok, Me.bcancel})
        Me.ToolStripct.Location = New System.Drawing.Point(9, 54)
        Me.ToolStripct.Name = "ToolStripct"
        Me.ToolStripct.Padding = New System.Windows.Forms.Padding(0)
        Me.ToolStripct.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStripct.Size = New System.Drawing.Size(232, 39)
        Me.ToolStripct.TabIndex = 1
        Me.ToolStripct.TabStop = True
        Me.ToolStripct.Text = "ToolStrip1"
        '
        'brecord
        '
        Me.brecord.BackColor = System.Drawing.Color.Transparent
        Me.brecord.CheckOnClick = True
        Me.brecord.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.brecord.Image = CType(resources.GetObject("brecord.Image"), System.Drawing.Image)
        Me.brecord.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.brecord.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.brecord.Name = "brecord"
        Me.brecord.Size = New System.Drawing.Size(36, 36)
        Me.brecord.Text = "tsbstart"
        Me.brecord.ToolTipText = "Start recording"
        '
        'bplay
        '
        Me.bplay.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.bplay.Enabled = False
        Me.bplay.Image = CType(resources.GetObject("bplay.Image"), System.Drawing.Image)
        Me.bplay.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.bplay.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bplay.Name = "bplay"
        Me.bplay.Size = New System.Drawing.Size(36, 36)
        Me.bplay.Text = "tsbpause"
        Me.bplay.ToolTipText = "Play recorded sound"
        '
        'bstop
        '
        Me.bstop.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.bstop.Enabled = False
        Me.bstop.Image = CType(resources.GetObject("bstop.Image"), System.Drawing.Image)
        Me.bstop.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.bstop.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bstop.Name = "bstop"
        Me.bstop.Size = New System.Drawing.Size(36, 36)
        Me.bstop.Text = "ToolStripButton1"
        Me.bstop.ToolTipText = "Stop recording"
        '
        'bok
        '
        Me.bok.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.bok.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.bok.Enabled = False
        Me.bok.Image = CType(resources.GetObject("bok.Image"), System.Drawing.Image)
        Me.bok.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.bok.ImageTransparentColor = System.Drawing.SystemColors.ButtonFace
        Me.bok.Name = "bok"
        Me.bok.Size = New System.Drawing.Size(36, 36)
        Me.bok.Text = "tsbstop"
        Me.bok.ToolTipText = "Close and use recorded sound for alarm"
        '
        'bcancel
        '
        Me.bcancel.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.bcancel.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.bcancel.Image = CType(resources.GetObject("bcancel.Image"), System.Drawing.Image)
        Me.bcancel.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.bcancel.ImageTransparentColor = System.Drawing.SystemColors.ButtonFace
        Me.bcancel.Name = "bcancel"
        Me.bcancel.Size = New System.Drawing.Size(36, 36)
        Me.bcancel.Text = "tsbstop"
        Me.bcancel.ToolTipText = "Cancel"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 102)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(24, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Idle"
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(12, 13)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(226, 36)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Click the circle to start recording. Click the square when you are finished."
        '
        'pb
        '
        Me.pb.Location = New System.Drawing.Point(85, 101)
        Me.pb.MarqueeAnimationSpeed = 50
        Me.pb.Name = "pb"
        Me.pb.Size = New System.Drawing.Size(154, 16)
        Me.pb.Style = System.Windows.Forms.ProgressBarStyle.Marquee
        Me.pb.TabIndex = 4
        Me.pb.Visible = False
        '
        'recordalm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(250, 126)
        Me.Controls.Add(Me.pb)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ToolStripct)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "recordalm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Record Alarm..."
        Me.ToolStripct.ResumeLayout(False)
        Me.ToolStripct.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStripct As System.Windows.Forms.ToolStrip
    Friend WithEvents brecord As System.Windows.Forms.ToolStripButton
    Friend WithEvents bplay As System.Windows.Forms.ToolStripButton
    Friend WithEvents bok As System.Windows.Forms.ToolStripButton
    Friend WithEvents bstop As System.Windows.Forms.ToolStripButton
    Friend WithEvents bcancel As System.Windows.Forms.ToolStripButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents pb As System.Windows.Forms.ProgressBar
End Class
