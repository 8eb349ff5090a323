<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class acmain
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
        Me.components = New System.ComponentModel.Container()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.mnufile = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnufs = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnupref = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuexit = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuhelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuhints = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuchangelog = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuupdate = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnudonate = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.tsbcreatealarm = New System.Windows.Forms.ToolStripButton()
        Me.tsbmanagealarms = New System.Windows.Forms.ToolStripButton()
        Me.tsbalarmoff2 = New System.Windows.Forms.ToolStripButton()
        Me.tsbsnooze = New System.Windows.Forms.ToolStripButton()
        Me.lblclock = New System.Windows.Forms.Label()
        Me.tmrclock = New System.Windows.Forms.Timer(Me.components)
        Me.nicon = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.cmstray = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnushow = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnutrayexit = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.cmstray.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnufile, Me.mnuhelp})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(384, 24)
        Me.MenuStrip1.TabIndex = 0
        '
        'mnufile
        '
        Me.mnufile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnufs, Me.mnupref, Me.ToolStripSeparator1, Me.mnuexit})
        Me.mnufile.Name = "mnufile"
        Me.mnufile.Text = "&File"
        '
        'mnufs
        '
        Me.mnufs.Name = "mnufs"
        Me.mnufs.Text = "&Full screen"
        '
        'mnupref
        '
        Me.mnupref.Image = Global.alarmclock.My.Resources.Resources.pref
        Me.mnupref.Name = "mnupref"
        Me.mnupref.Text = "&Preferences..."
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        '
        'mnuexit
        '
        Me.mnuexit.Name = "mnuexit"
        Me.mnuexit.Text = "E&xit"
        '
        'mnuhelp
        '
        Me.mnuhelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuhints, Me.mnuchangelog, Me.mnuupdate, Me.mnudonate})
        Me.mnuhelp.Image = Global.alarmclock.My.Resources.Resources.help
        Me.mnuhelp.Name = "mnuhelp"
        Me.mnuhelp.Text = "&Help"
        '
        'mnuhints
        '
        Me.mnuhints.Name = "mnuhints"
        Me.mnuhints.Text = "&Hints"
        '
        'mnuchangelog
        '
        Me.mnuchangelog.Name = "mnuchangelog"
        Me.mnuchangelog.Text = "&What's New"
        '
        'mnuupdate
        '
        Me.mnuupdate.Name = "mnuupdate"
        Me.mnuupdate.Text = "Check for &updates"
        '
        'mnudonate
        '
        Me.mnudonate.Name = "mnudonate"
        Me.mnudonate.Text = "&Donate..."
        '
        'ToolStrip1
        '
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbcreatealarm, Me.tsbmanagealarms, Me.tsbalarmoff2, Me.tsbsnooze})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(384, 25)
        Me.ToolStrip1.TabIndex = 1
        '
        'tsbcreatealarm
        '
        Me.tsbcreatealarm.Image = Global.alarmclock.My.Resources.Resources.cralm
        Me.tsbcreatealarm.Name = "tsbcreatealarm"
        Me.tsbcreatealarm.Text = "Create alarm"
        '
        'tsbmanagealarms
        '
        Me.tsbmanagealarms.Image = Global.alarmclock.My.Resources.Resources.mngalms
        Me.tsbmanagealarms.Name = "tsbmanagealarms"
        Me.tsbmanagealarms.Text = "Manage alarms"
        '
        'tsbalarmoff2
        '
        Me.tsbalarmoff2.Enabled = False
        Me.tsbalarmoff2.Image = Global.alarmclock.My.Resources.Resources.almoff
        Me.tsbalarmoff2.Name = "tsbalarmoff2"
        Me.tsbalarmoff2.Text = "Alarm off"
        '
        'tsbsnooze
        '
        Me.tsbsnooze.Enabled = False
        Me.tsbsnooze.Image = Global.alarmclock.My.Resources.Resources.snooze
        Me.tsbsnooze.Name = "tsbsnooze"
        Me.tsbsnooze.Text = "Snooze"
        '
        'lblclock
        '
        Me.lblclock.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblclock.Font = New System.Drawing.Font("Microsoft Sans Serif", 36.0!, System.Drawing.FontStyle.Bold)
        Me.lblclock.Name = "lblclock"
        Me.lblclock.TabIndex = 2
        Me.lblclock.Text = "00:00 AM"
        Me.lblclock.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tmrclock
        '
        Me.tmrclock.Enabled = True
        Me.tmrclock.Interval = 1000
        '
        'nicon
        '
        Me.nicon.ContextMenuStrip = Me.cmstray
        Me.nicon.Icon = Global.alarmclock.My.Resources.Resources.vtico2
        Me.nicon.Text = "Alarm clock"
        Me.nicon.Visible = True
        '
        'cmstray
        '
        Me.cmstray.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnushow, Me.mnutrayexit})
        Me.cmstray.Name = "cmstray"
        '
        'mnushow
        '
        Me.mnushow.Name = "mnushow"
        Me.mnushow.Text = "&Show"
        '
        'mnutrayexit
        '
        Me.mnutrayexit.Name = "mnutrayexit"
        Me.mnutrayexit.Text = "E&xit"
        '
        'acmain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(384, 161)
        Me.Controls.Add(Me.lblclock)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = Global.alarmclock.My.Resources.Resources.vtico2
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "acmain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Alarm Clock"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.cmstray.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents mnufile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnufs As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnupref As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuexit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuhelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuhints As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuchangelog As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuupdate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnudonate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbcreatealarm As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbmanagealarms As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbalarmoff2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbsnooze As System.Windows.Forms.ToolStripButton
    Friend WithEvents lblclock As System.Windows.Forms.Label
    Friend WithEvents tmrclock As System.Windows.Forms.Timer
    Friend WithEvents nicon As System.Windows.Forms.NotifyIcon
    Friend WithEvents cmstray As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnushow As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnutrayexit As System.Windows.Forms.ToolStripMenuItem
End Class
