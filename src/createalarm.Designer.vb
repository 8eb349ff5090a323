<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class createalarm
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
        Me.imglisttasks = New System.Windows.Forms.ImageList(Me.components)
        Me.ofdsound = New System.Windows.Forms.OpenFileDialog()
        Me.ofdtask = New System.Windows.Forms.OpenFileDialog()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtname = New System.Windows.Forms.TextBox()
        Me.chkenabled = New System.Windows.Forms.CheckBox()
        Me.grptime = New System.Windows.Forms.GroupBox()
        Me.nudhour = New nud()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.nudmin = New nud()
        Me.cboampm = New System.Windows.Forms.ComboBox()
        Me.chkrepeat = New System.Windows.Forms.CheckBox()
        Me.chkMon = New System.Windows.Forms.CheckBox()
        Me.chkTue = New System.Windows.Forms.CheckBox()
        Me.chkWed = New System.Windows.Forms.CheckBox()
        Me.chkThu = New System.Windows.Forms.CheckBox()
        Me.chkFri = New System.Windows.Forms.CheckBox()
        Me.chkSat = New System.Windows.Forms.CheckBox()
        Me.chkSun = New System.Windows.Forms.CheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.dtpdate = New System.Windows.Forms.DateTimePicker()
        Me.grpsound = New System.Windows.Forms.GroupBox()
        Me.rbbuiltin = New System.Windows.Forms.RadioButton()
        Me.cbosound = New System.Windows.Forms.ComboBox()
        Me.rbfile = New System.Windows.Forms.RadioButton()
        Me.txtfile = New System.Windows.Forms.TextBox()
        Me.bttnbrowse = New System.Windows.Forms.Button()
        Me.rbrecord = New System.Windows.Forms.RadioButton()
        Me.bttnrecord = New System.Windows.Forms.Button()
        Me.chkloop = New System.Windows.Forms.CheckBox()
        Me.chkfadein = New System.Windows.Forms.CheckBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.tbvolume = New System.Windows.Forms.TrackBar()
        Me.chkautovol = New System.Windows.Forms.CheckBox()
        Me.grpmarquee = New System.Windows.Forms.GroupBox()
        Me.chkmarquee = New System.Windows.Forms.CheckBox()
        Me.txtmarquee = New System.Windows.Forms.TextBox()
        Me.cpmarquee = New ColorPicker()
        Me.grpsnooze = New System.Windows.Forms.GroupBox()
        Me.chksnooze = New System.Windows.Forms.CheckBox()
        Me.nudsnoozedur = New System.Windows.Forms.NumericUpDown()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.nudsnoozerep = New System.Windows.Forms.NumericUpDown()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.grpoff = New System.Windows.Forms.GroupBox()
        Me.chkpuzzle = New System.Windows.Forms.CheckBox()
        Me.bttnpuzzle = New System.Windows.Forms.Button()
        Me.chkduck = New System.Windows.Forms.CheckBox()
        Me.bttnduck = New System.Windows.Forms.Button()
        Me.grptasks = New System.Windows.Forms.GroupBox()
        Me.lvtasks = New System.Windows.Forms.ListView()
        Me.bttnaddurl = New System.Windows.Forms.Button()
        Me.bttnaddfile = New System.Windows.Forms.Button()
        Me.bttnremove = New System.Windows.Forms.Button()
        Me.bttnsave = New System.Windows.Forms.Button()
        Me.bttncancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'imglisttasks
        '
        Me.imglisttasks.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.imglisttasks.ImageSize = New System.Drawing.Size(16, 16)
        '
        'ofdsound
        '
        Me.ofdsound.Filter = "Wave sounds (*.wav)|*.wav"
        '
        'ofdtask
        '
        Me.ofdtask.Filter = "All files (*.*)|*.*"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Text = "Name:"
        Me.Label1.Name = "Label1"
        '
        'txtname
        '
        Me.txtname.Location = New System.Drawing.Point(60, 12)
        Me.txtname.Size = New System.Drawing.Size(300, 20)
        Me.txtname.Name = "txtname"
        '
        'chkenabled
        '
        Me.chkenabled.AutoSize = True
        Me.chkenabled.Location = New System.Drawing.Point(380, 14)
        Me.chkenabled.Checked = True
        Me.chkenabled.Text = "Enabled"
        Me.chkenabled.Name = "chkenabled"
        '
        'grptime
        '
        Me.grptime.Location = New System.Drawing.Point(12, 44)
        Me.grptime.Size = New System.Drawing.Size(500, 100)
        Me.grptime.Text = "When"
        Me.grptime.Name = "grptime"
        '
        'nudhour
        '
        Me.nudhour.Location = New System.Drawing.Point(10, 22)
        Me.nudhour.Size = New System.Drawing.Size(45, 20)
        Me.nudhour.Maximum = New Decimal(New Integer() {12, 0, 0, 0})
        Me.nudhour.Value = New Decimal(New Integer() {7, 0, 0, 0})
        Me.nudhour.Name = "nudhour"
        Me.grptime.Controls.Add(Me.nudhour)
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(58, 25)
        Me.Label2.Text = ":"
        Me.Label2.Name = "Label2"
        Me.grptime.Controls.Add(Me.Label2)
        '
        'nudmin
        '
        Me.nudmin.Location = New System.Drawing.Point(68, 22)
        Me.nudmin.Size = New System.Drawing.Size(45, 20)
        Me.nudmin.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nudmin.Name = "nudmin"
        Me.grptime.Controls.Add(Me.nudmin)
        '
        'cboampm
        '
        Me.cboampm.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboampm.Items.AddRange(New Object() {"AM", "PM"})
        Me.cboampm.Location = New System.Drawing.Point(120, 21)
        Me.cboampm.Size = New System.Drawing.Size(50, 21)
        Me.cboampm.Name = "cboampm"
        Me.grptime.Controls.Add(Me.cboampm)
        '
        'chkrepeat
        '
        Me.chkrepeat.AutoSize = True
        Me.chkrepeat.Location = New System.Drawing.Point(10, 52)
        Me.chkrepeat.Checked = True
        Me.chkrepeat.Text = "Repeat on:"
        Me.chkrepeat.Name = "chkrepeat"
        Me.grptime.Controls.Add(Me.chkrepeat)
        '
        'chkMon
        '
        Me.chkMon.AutoSize = True
        Me.chkMon.Location = New System.Drawing.Point(95, 52)
        Me.chkMon.Text = "Mon"
        Me.chkMon.Name = "chkMon"
        Me.grptime.Controls.Add(Me.chkMon)
        '
        'chkTue
        '
        Me.chkTue.AutoSize = True
        Me.chkTue.Location = New System.Drawing.Point(150, 52)
        Me.chkTue.Text = "Tue"
        Me.chkTue.Name = "chkTue"
        Me.grptime.Controls.Add(Me.chkTue)
        '
        'chkWed
        '
        Me.chkWed.AutoSize = True
        Me.chkWed.Location = New System.Drawing.Point(205, 52)
        Me.chkWed.Text = "Wed"
        Me.chkWed.Name = "chkWed"
        Me.grptime.Controls.Add(Me.chkWed)
        '
        'chkThu
        '
        Me.chkThu.AutoSize = True
        Me.chkThu.Location = New System.Drawing.Point(260, 52)
        Me.chkThu.Text = "Thu"
        Me.chkThu.Name = "chkThu"
        Me.grptime.Controls.Add(Me.chkThu)
        '
        'chkFri
        '
        Me.chkFri.AutoSize = True
        Me.chkFri.Location = New System.Drawing.Point(315, 52)
        Me.chkFri.Text = "Fri"
        Me.chkFri.Name = "chkFri"
        Me.grptime.Controls.Add(Me.chkFri)
        '
        'chkSat
        '
        Me.chkSat.AutoSize = True
        Me.chkSat.Location = New System.Drawing.Point(370, 52)
        Me.chkSat.Text = "Sat"
        Me.chkSat.Name = "chkSat"
        Me.grptime.Controls.Add(Me.chkSat)
        '
        'chkSun
        '
        Me.chkSun.AutoSize = True
        Me.chkSun.Location = New System.Drawing.Point(425, 52)
        Me.chkSun.Text = "Sun"
        Me.chkSun.Name = "chkSun"
        Me.grptime.Controls.Add(Me.chkSun)
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(10, 77)
        Me.Label3.Text = "Once, on:"
        Me.Label3.Name = "Label3"
        Me.grptime.Controls.Add(Me.Label3)
        '
        'dtpdate
        '
        Me.dtpdate.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtpdate.Location = New System.Drawing.Point(95, 73)
        Me.dtpdate.Size = New System.Drawing.Size(110, 20)
        Me.dtpdate.Name = "dtpdate"
        Me.grptime.Controls.Add(Me.dtpdate)
        '
        'grpsound
        '
        Me.grpsound.Location = New System.Drawing.Point(12, 150)
        Me.grpsound.Size = New System.Drawing.Size(500, 130)
        Me.grpsound.Text = "Sound"
        Me.grpsound.Name = "grpsound"
        '
        'rbbuiltin
        '
        Me.rbbuiltin.AutoSize = True
        Me.rbbuiltin.Location = New System.Drawing.Point(10, 20)
        Me.rbbuiltin.Checked = True
        Me.rbbuiltin.Text = "Built-in:"
        Me.rbbuiltin.Name = "rbbuiltin"
        Me.grpsound.Controls.Add(Me.rbbuiltin)
        '
        'cbosound
        '
        Me.cbosound.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbosound.Location = New System.Drawing.Point(110, 18)
        Me.cbosound.Size = New System.Drawing.Size(150, 21)
        Me.cbosound.Name = "cbosound"
        Me.grpsound.Controls.Add(Me.cbosound)
        '
        'rbfile
        '
        Me.rbfile.AutoSize = True
        Me.rbfile.Location = New System.Drawing.Point(10, 46)
        Me.rbfile.Text = "File:"
        Me.rbfile.Name = "rbfile"
        Me.grpsound.Controls.Add(Me.rbfile)
        '
        'txtfile
        '
        Me.txtfile.ReadOnly = True
        Me.txtfile.Location = New System.Drawing.Point(110, 44)
        Me.txtfile.Size = New System.Drawing.Size(285, 20)
        Me.txtfile.Name = "txtfile"
        Me.grpsound.Controls.Add(Me.txtfile)
        '
        'bttnbrowse
        '
        Me.bttnbrowse.Location = New System.Drawing.Point(400, 42)
        Me.bttnbrowse.Size = New System.Drawing.Size(80, 23)
        Me.bttnbrowse.Text = "Browse..."
        Me.bttnbrowse.Name = "bttnbrowse"
        Me.grpsound.Controls.Add(Me.bttnbrowse)
        '
        'rbrecord
        '
        Me.rbrecord.AutoSize = True
        Me.rbrecord.Location = New System.Drawing.Point(10, 72)
        Me.rbrecord.Text = "Recording"
        Me.rbrecord.Name = "rbrecord"
        Me.grpsound.Controls.Add(Me.rbrecord)
        '
        'bttnrecord
        '
        Me.bttnrecord.Location = New System.Drawing.Point(110, 69)
        Me.bttnrecord.Size = New System.Drawing.Size(80, 23)
        Me.bttnrecord.Text = "Record..."
        Me.bttnrecord.Name = "bttnrecord"
        Me.grpsound.Controls.Add(Me.bttnrecord)
        '
        'chkloop
        '
        Me.chkloop.AutoSize = True
        Me.chkloop.Location = New System.Drawing.Point(260, 20)
        Me.chkloop.Checked = True
        Me.chkloop.Text = "Loop sound"
        Me.chkloop.Name = "chkloop"
        Me.grpsound.Controls.Add(Me.chkloop)
        '
        'chkfadein
        '
        Me.chkfadein.AutoSize = True
        Me.chkfadein.Location = New System.Drawing.Point(360, 20)
        Me.chkfadein.Checked = True
        Me.chkfadein.Text = "Fade in"
        Me.chkfadein.Name = "chkfadein"
        Me.grpsound.Controls.Add(Me.chkfadein)
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(10, 102)
        Me.Label4.Text = "Volume:"
        Me.Label4.Name = "Label4"
        Me.grpsound.Controls.Add(Me.Label4)
        '
        'tbvolume
        '
        Me.tbvolume.AutoSize = False
        Me.tbvolume.Maximum = 100
        Me.tbvolume.TickFrequency = 10
        Me.tbvolume.Value = 80
        Me.tbvolume.Location = New System.Drawing.Point(110, 98)
        Me.tbvolume.Size = New System.Drawing.Size(200, 26)
        Me.tbvolume.Name = "tbvolume"
        Me.grpsound.Controls.Add(Me.tbvolume)
        '
        'chkautovol
        '
        Me.chkautovol.AutoSize = True
        Me.chkautovol.Location = New System.Drawing.Point(310, 100)
        Me.chkautovol.Checked = True
        Me.chkautovol.Text = "Rise while it repeats"
        Me.chkautovol.Name = "chkautovol"
        Me.grpsound.Controls.Add(Me.chkautovol)
        '
        'grpmarquee
        '
        Me.grpmarquee.Location = New System.Drawing.Point(12, 286)
        Me.grpmarquee.Size = New System.Drawing.Size(500, 50)
        Me.grpmarquee.Text = "Message"
        Me.grpmarquee.Name = "grpmarquee"
        '
        'chkmarquee
        '
        Me.chkmarquee.AutoSize = True
        Me.chkmarquee.Location = New System.Drawing.Point(10, 20)
        Me.chkmarquee.Text = "Show:"
        Me.chkmarquee.Name = "chkmarquee"
        Me.grpmarquee.Controls.Add(Me.chkmarquee)
        '
        'txtmarquee
        '
        Me.txtmarquee.Location = New System.Drawing.Point(95, 18)
        Me.txtmarquee.Size = New System.Drawing.Size(220, 20)
        Me.txtmarquee.Text = "TIME'S UP!"
        Me.txtmarquee.Name = "txtmarquee"
        Me.grpmarquee.Controls.Add(Me.txtmarquee)
        '
        'cpmarquee
        '
        Me.cpmarquee.Location = New System.Drawing.Point(325, 17)
        Me.cpmarquee.Size = New System.Drawing.Size(160, 21)
        Me.cpmarquee.Name = "cpmarquee"
        Me.grpmarquee.Controls.Add(Me.cpmarquee)
        '
        'grpsnooze
        '
        Me.grpsnooze.Location = New System.Drawing.Point(12, 342)
        Me.grpsnooze.Size = New System.Drawing.Size(500, 50)
        Me.grpsnooze.Text = "Snooze"
        Me.grpsnooze.Name = "grpsnooze"
        '
        'chksnooze
        '
        Me.chksnooze.AutoSize = True
        Me.chksnooze.Location = New System.Drawing.Point(10, 20)
        Me.chksnooze.Checked = True
        Me.chksnooze.Text = "Snooze for"
        Me.chksnooze.Name = "chksnooze"
        Me.grpsnooze.Controls.Add(Me.chksnooze)
        '
        'nudsnoozedur
        '
        Me.nudsnoozedur.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudsnoozedur.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.nudsnoozedur.Value = New Decimal(New Integer() {5, 0, 0, 0})
        Me.nudsnoozedur.Location = New System.Drawing.Point(95, 18)
        Me.nudsnoozedur.Size = New System.Drawing.Size(45, 20)
        Me.nudsnoozedur.Name = "nudsnoozedur"
        Me.grpsnooze.Controls.Add(Me.nudsnoozedur)
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(145, 21)
        Me.Label5.Text = "minutes, at most"
        Me.Label5.Name = "Label5"
        Me.grpsnooze.Controls.Add(Me.Label5)
        '
        'nudsnoozerep
        '
        Me.nudsnoozerep.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudsnoozerep.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.nudsnoozerep.Value = New Decimal(New Integer() {3, 0, 0, 0})
        Me.nudsnoozerep.Location = New System.Drawing.Point(240, 18)
        Me.nudsnoozerep.Size = New System.Drawing.Size(45, 20)
        Me.nudsnoozerep.Name = "nudsnoozerep"
        Me.grpsnooze.Controls.Add(Me.nudsnoozerep)
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(290, 21)
        Me.Label6.Text = "times"
        Me.Label6.Name = "Label6"
        Me.grpsnooze.Controls.Add(Me.Label6)
        '
        'grpoff
        '
        Me.grpoff.Location = New System.Drawing.Point(12, 398)
        Me.grpoff.Size = New System.Drawing.Size(500, 50)
        Me.grpoff.Text = "To turn it off"
        Me.grpoff.Name = "grpoff"
        '
        'chkpuzzle
        '
        Me.chkpuzzle.AutoSize = True
        Me.chkpuzzle.Location = New System.Drawing.Point(10, 20)
        Me.chkpuzzle.Text = "Solve a puzzle"
        Me.chkpuzzle.Name = "chkpuzzle"
        Me.grpoff.Controls.Add(Me.chkpuzzle)
        '
        'bttnpuzzle
        '
        Me.bttnpuzzle.Location = New System.Drawing.Point(120, 16)
        Me.bttnpuzzle.Size = New System.Drawing.Size(80, 23)
        Me.bttnpuzzle.Text = "Image..."
        Me.bttnpuzzle.Name = "bttnpuzzle"
        Me.grpoff.Controls.Add(Me.bttnpuzzle)
        '
        'chkduck
        '
        Me.chkduck.AutoSize = True
        Me.chkduck.Location = New System.Drawing.Point(250, 20)
        Me.chkduck.Text = "Shoot ducks"
        Me.chkduck.Name = "chkduck"
        Me.grpoff.Controls.Add(Me.chkduck)
        '
        'bttnduck
        '
        Me.bttnduck.Location = New System.Drawing.Point(360, 16)
        Me.bttnduck.Size = New System.Drawing.Size(80, 23)
        Me.bttnduck.Text = "Options..."
        Me.bttnduck.Name = "bttnduck"
        Me.grpoff.Controls.Add(Me.bttnduck)
        '
        'grptasks
        '
        Me.grptasks.Location = New System.Drawing.Point(12, 454)
        Me.grptasks.Size = New System.Drawing.Size(500, 120)
        Me.grptasks.Text = "Tasks (ticked: first ring only)"
        Me.grptasks.Name = "grptasks"
        '
        'lvtasks
        '
        Me.lvtasks.CheckBoxes = True
        Me.lvtasks.SmallImageList = Me.imglisttasks
        Me.lvtasks.View = System.Windows.Forms.View.List
        Me.lvtasks.Location = New System.Drawing.Point(10, 18)
        Me.lvtasks.Size = New System.Drawing.Size(380, 92)
        Me.lvtasks.Name = "lvtasks"
        Me.grptasks.Controls.Add(Me.lvtasks)
        '
        'bttnaddurl
        '
        Me.bttnaddurl.Location = New System.Drawing.Point(400, 18)
        Me.bttnaddurl.Size = New System.Drawing.Size(90, 23)
        Me.bttnaddurl.Text = "Add URL..."
        Me.bttnaddurl.Name = "bttnaddurl"
        Me.grptasks.Controls.Add(Me.bttnaddurl)
        '
        'bttnaddfile
        '
        Me.bttnaddfile.Location = New System.Drawing.Point(400, 47)
        Me.bttnaddfile.Size = New System.Drawing.Size(90, 23)
        Me.bttnaddfile.Text = "Add file..."
        Me.bttnaddfile.Name = "bttnaddfile"
        Me.grptasks.Controls.Add(Me.bttnaddfile)
        '
        'bttnremove
        '
        Me.bttnremove.Location = New System.Drawing.Point(400, 76)
        Me.bttnremove.Size = New System.Drawing.Size(90, 23)
        Me.bttnremove.Text = "Remove"
        Me.bttnremove.Name = "bttnremove"
        Me.grptasks.Controls.Add(Me.bttnremove)
        '
        'bttnsave
        '
        Me.bttnsave.Location = New System.Drawing.Point(356, 584)
        Me.bttnsave.Size = New System.Drawing.Size(75, 23)
        Me.bttnsave.Text = "Save"
        Me.bttnsave.Name = "bttnsave"
        '
        'bttncancel
        '
        Me.bttncancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.bttncancel.Location = New System.Drawing.Point(437, 584)
        Me.bttncancel.Size = New System.Drawing.Size(75, 23)
        Me.bttncancel.Text = "Cancel"
        Me.bttncancel.Name = "bttncancel"
        '
        'createalarm
        '
        Me.AcceptButton = Me.bttnsave
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.bttncancel
        Me.ClientSize = New System.Drawing.Size(524, 619)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtname)
        Me.Controls.Add(Me.chkenabled)
        Me.Controls.Add(Me.grptime)
        Me.Controls.Add(Me.grpsound)
        Me.Controls.Add(Me.grpmarquee)
        Me.Controls.Add(Me.grpsnooze)
        Me.Controls.Add(Me.grpoff)
        Me.Controls.Add(Me.grptasks)
        Me.Controls.Add(Me.bttnsave)
        Me.Controls.Add(Me.bttncancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "createalarm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Alarm"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents imglisttasks As System.Windows.Forms.ImageList
    Friend WithEvents ofdsound As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ofdtask As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtname As System.Windows.Forms.TextBox
    Friend WithEvents chkenabled As System.Windows.Forms.CheckBox
    Friend WithEvents grptime As System.Windows.Forms.GroupBox
    Friend WithEvents nudhour As nud
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents nudmin As nud
    Friend WithEvents cboampm As System.Windows.Forms.ComboBox
    Friend WithEvents chkrepeat As System.Windows.Forms.CheckBox
    Friend WithEvents chkMon As System.Windows.Forms.CheckBox
    Friend WithEvents chkTue As System.Windows.Forms.CheckBox
    Friend WithEvents chkWed As System.Windows.Forms.CheckBox
    Friend WithEvents chkThu As System.Windows.Forms.CheckBox
    Friend WithEvents chkFri As System.Windows.Forms.CheckBox
    Friend WithEvents chkSat As System.Windows.Forms.CheckBox
    Friend WithEvents chkSun As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents dtpdate As System.Windows.Forms.DateTimePicker
    Friend WithEvents grpsound As System.Windows.Forms.GroupBox
    Friend WithEvents rbbuiltin As System.Windows.Forms.RadioButton
    Friend WithEvents cbosound As System.Windows.Forms.ComboBox
    Friend WithEvents rbfile As System.Windows.Forms.RadioButton
    Friend WithEvents txtfile As System.Windows.Forms.TextBox
    Friend WithEvents bttnbrowse As System.Windows.Forms.Button
    Friend WithEvents rbrecord As System.Windows.Forms.RadioButton
    Friend WithEvents bttnrecord As System.Windows.Forms.Button
    Friend WithEvents chkloop As System.Windows.Forms.CheckBox
    Friend WithEvents chkfadein As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents tbvolume As System.Windows.Forms.TrackBar
    Friend WithEvents chkautovol As System.Windows.Forms.CheckBox
    Friend WithEvents grpmarquee As System.Windows.Forms.GroupBox
    Friend WithEvents chkmarquee As System.Windows.Forms.CheckBox
    Friend WithEvents txtmarquee As System.Windows.Forms.TextBox
    Friend WithEvents cpmarquee As ColorPicker
    Friend WithEvents grpsnooze As System.Windows.Forms.GroupBox
    Friend WithEvents chksnooze As System.Windows.Forms.CheckBox
    Friend WithEvents nudsnoozedur As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents nudsnoozerep As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents grpoff As System.Windows.Forms.GroupBox
    Friend WithEvents chkpuzzle As System.Windows.Forms.CheckBox
    Friend WithEvents bttnpuzzle As System.Windows.Forms.Button
    Friend WithEvents chkduck As System.Windows.Forms.CheckBox
    Friend WithEvents bttnduck As System.Windows.Forms.Button
    Friend WithEvents grptasks As System.Windows.Forms.GroupBox
    Friend WithEvents lvtasks As System.Windows.Forms.ListView
    Friend WithEvents bttnaddurl As System.Windows.Forms.Button
    Friend WithEvents bttnaddfile As System.Windows.Forms.Button
    Friend WithEvents bttnremove As System.Windows.Forms.Button
    Friend WithEvents bttnsave As System.Windows.Forms.Button
    Friend WithEvents bttncancel As System.Windows.Forms.Button
End Class
