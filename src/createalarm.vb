''' <summary>
''' Creates an alarm, or with editing or cloning set, opens filled from acalarms(editidx) and
''' replaces that alarm or adds a copy. The dialog disposes itself on close, so the next open is a
''' fresh one with both flags cleared.
''' </summary>
Public Class createalarm
    ''' <summary>
    ''' When set, saving replaces acalarms(editidx) and keeps its tempidx. With only cloning set,
    ''' the form is filled the same way, but saving adds a new alarm and leaves the original as it
    ''' was.
    ''' </summary>
    Public editing As Boolean
    Public cloning As Boolean
    Public editidx As Integer
    ''' <summary>
    ''' The duck and puzzle settings have no controls on this form. They start at these defaults,
    ''' showalarm overwrites them from the alarm being opened, and bttnsave_Click copies them into
    ''' the saved alarm.
    ''' </summary>
    Public kills As Integer = 1
    Public duckspeed As Integer = 0
    Public pimg As String = "random"
    ''' <summary>
    ''' Shared, so it is looked up once for all instances. It may be Nothing; acmain.runtask and
    ''' taskicon both use it.
    ''' </summary>
    Public Shared defaultbrowser As String = finddefaultbrowser()

    ''' <summary>
    ''' These short names are what alarm.days holds and what isdue compares with the first three
    ''' letters of the weekday. Each also names a "chk" &amp; name check box in grptime.
    ''' </summary>
    Dim daynames() As String = {"Mon", "Tue", "Wed", "Thu", "Fri", "Sat", "Sun"}

    ''' <summary>
    ''' The program file that opens web addresses: where Windows keeps it, else the desktop opener
    ''' xdg-open found on PATH.
    ''' </summary>
    Private Shared Function finddefaultbrowser() As String
        ' With the key absent, for example on a system without this registry key, GetValue returns
        ' the given default Nothing and the PATH search runs instead.
        Dim cmd As Object = Microsoft.Win32.Registry.GetValue("HKEY_CLASSES_ROOT\http\shell\open\command", "", Nothing)
        If cmd IsNot Nothing Then
            Dim s As String = cmd.ToString
            ' The quoted form "C:\b dir\b.exe" "%1" splits on quotes to C:\b dir\b.exe at index 1;
            ' the unquoted form b.exe %1 gives its first word, b.exe.
            Return If(s.StartsWith(""""), s.Split(""""c)(1), s.Split(" "c)(0))
        End If
        For Each folder In Environment.GetEnvironmentVariable("PATH").Split(IO.Path.PathSeparator)
            ' The first PATH folder that holds xdg-open wins.
            If IO.File.Exists(IO.Path.Combine(folder, "xdg-open")) Then Return IO.Path.Combine(folder, "xdg-open")
        Next
        Return Nothing
    End Function

    Private Sub createalarm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The built-in sounds are the wave streams of the resources, listed by name.
        For Each p In GetType(My.Resources.Resources).GetProperties(Reflection.BindingFlags.Static Or Reflection.BindingFlags.NonPublic)
            ' Only resources exposed as UnmanagedMemoryStream count as sounds; images and strings
            ' are skipped. Each listed name is later passed to ResourceManager.GetStream by
            ' playsound.
            If p.PropertyType Is GetType(IO.UnmanagedMemoryStream) Then cbosound.Items.Add(p.Name)
        Next
        cbosound.SelectedIndex = 0
        cboampm.SelectedIndex = 0
        cpmarquee.AddDigitColors()
        cpmarquee.SelectedText = "Red"
        ' Defaults are set first, so showalarm only overwrites them.
        If editing Or cloning Then showalarm(My.Settings.acalarms.alarms(editidx))
    End Sub

    Private Sub showalarm(ByVal alarm As ctalarm)
        txtname.Text = alarm.name
        chkenabled.Checked = alarm.enabled
        ' The stored hour is 0 to 23. For example, hour 0 shows as 12 AM, hour 12 as 12 PM, and
        ' hour 13 as 1 with index 1 (PM).
        nudhour.Value = If(alarm.time.Hour Mod 12 = 0, 12, alarm.time.Hour Mod 12)
        nudmin.Value = alarm.time.Minute
        cboampm.SelectedIndex = alarm.time.Hour \ 12
        chkrepeat.Checked = alarm.repeat
        For Each d In daynames
            CType(grptime.Controls("chk" & d), CheckBox).Checked = Array.IndexOf(alarm.days, d) >= 0
        Next
        ' A repeating alarm may hold a date below the picker's minimum. Assigning that date would
        ' throw, so the picker keeps its own date.
        If alarm.adate > DateTimePicker.MinimumDateTime Then dtpdate.Value = alarm.adate
        rbfile.Checked = alarm.soundfromfile
        rbrecord.Checked = alarm.recorded
        ' File and recorded sounds are stored as paths; built-in sounds are stored as resource
        ' names.
        If alarm.soundfromfile Or alarm.recorded Then txtfile.Text = alarm.asound Else cbosound.SelectedItem = alarm.asound
        chkloop.Checked = alarm.loopsound
        tbvolume.Value = alarm.volume
        chkautovol.Checked = alarm.autovol
        chkfadein.Checked = alarm.fadein
        chkmarquee.Checked = alarm.showmarquee
        txtmarquee.Text = alarm.marqueetext
        cpmarquee.SelectedText = alarm.marqueecolor
        chksnooze.Checked = alarm.snooze
        nudsnoozedur.Value = alarm.snoozedur
        nudsnoozerep.Value = alarm.snoozerep
        chkpuzzle.Checked = alarm.puzzle
        pimg = alarm.puzzleimage
        chkduck.Checked = alarm.duck
        kills = alarm.duckkills
        duckspeed = alarm.duckspeed
        If alarm.tasks IsNot Nothing Then
            For Each task In alarm.tasks
                ' Name holds the type, Tag the location and Checked the nosnooze flag.
                ' bttnsave_Click reads them back in the same way.
                Dim lvi As ListViewItem = lvtasks.Items.Add(task.name)
                lvi.Name = task.type
                lvi.Tag = task.location
                lvi.Checked = task.nosnooze
                ' A URL task shows the browser's icon.
                taskicon(lvi, If(task.type = "url", defaultbrowser, task.location))
            Next
        End If
    End Sub

    Private Sub taskicon(ByVal lvi As ListViewItem, ByVal program As String)
        If IO.File.Exists(program) Then
            imglisttasks.Images.Add(Icon.ExtractAssociatedIcon(program))
            ' Count - 1 is the index of the icon just added.
            lvi.ImageIndex = imglisttasks.Images.Count - 1
        End If
    End Sub

    Private Sub bttnsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bttnsave.Click
        Dim alarm As New ctalarm
        ' The days come out in Monday-first order, whatever order they were ticked in.
        alarm.days = daynames.Where(Function(d) CType(grptime.Controls("chk" & d), CheckBox).Checked).ToArray
        ' Only a repeating alarm needs days; a one-time alarm is matched on adate.
        If chkrepeat.Checked And alarm.days.Length = 0 Then
            MessageBox.Show("Please tick at least one day on which the alarm repeats.", "Alarm", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        alarm.name = txtname.Text
        alarm.enabled = chkenabled.Checked
        ' The hour field starts at 0 so that a typed leading zero is taken; 0 and 12 are twelve o'clock.
        alarm.time = Today.AddHours(nudhour.Value Mod 12 + 12 * cboampm.SelectedIndex).AddMinutes(nudmin.Value)
        alarm.repeat = chkrepeat.Checked
        ' The date is stored even for a repeating alarm, where isdue ignores it.
        alarm.adate = dtpdate.Value.Date
        alarm.soundfromfile = rbfile.Checked
        alarm.recorded = rbrecord.Checked
        alarm.asound = If(rbbuiltin.Checked, CStr(cbosound.SelectedItem), txtfile.Text)
        alarm.loopsound = chkloop.Checked
        alarm.volume = tbvolume.Value
        alarm.autovol = chkautovol.Checked
        alarm.fadein = chkfadein.Checked
        alarm.showmarquee = chkmarquee.Checked
        alarm.marqueetext = txtmarquee.Text
        alarm.marqueecolor = cpmarquee.SelectedText
        alarm.snooze = chksnooze.Checked
        alarm.snoozedur = nudsnoozedur.Value
        alarm.snoozerep = nudsnoozerep.Value
        alarm.puzzle = chkpuzzle.Checked
        alarm.puzzleimage = pimg
        alarm.duck = chkduck.Checked
        alarm.duckkills = kills
        alarm.duckspeed = duckspeed
        ' The list is rebuilt from the list view, so removed rows drop out of the saved alarm.
        alarm.tasks = New List(Of ctalarm.taskstruct)
        For Each lvi As ListViewItem In lvtasks.Items
            alarm.tasks.Add(New ctalarm.taskstruct With {.name = lvi.Text, .location = CStr(lvi.Tag), .type = lvi.Name, .nosnooze = lvi.Checked})
        Next

        ' Created on the first save.
        If My.Settings.acalarms Is Nothing Then My.Settings.acalarms = New alist
        If editing Then
            ' The link to a snoozed copy stays with the edited alarm.
            alarm.tempidx = My.Settings.acalarms.alarms(editidx).tempidx
            My.Settings.acalarms.alarms(editidx) = alarm
        Else
            ' A cloned alarm takes this branch too, without copying the original's tempidx, so it
            ' has no link to the original's snoozed copy.
            My.Settings.acalarms.alarms.Add(alarm)
        End If
        My.Settings.Save()
        DialogResult = Windows.Forms.DialogResult.OK
        Close()
    End Sub

    Private Sub createalarm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub bttnbrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bttnbrowse.Click
        If ofdsound.ShowDialog() = Windows.Forms.DialogResult.OK Then
            txtfile.Text = ofdsound.FileName
            rbfile.Checked = True
        End If
    End Sub

    Private Sub bttnrecord_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bttnrecord.Click
        If recordalm.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' A recording is saved as a file path and flagged by rbrecord, so playsound opens it
            ' from disk.
            txtfile.Text = recordalm.recfilename
            rbrecord.Checked = True
        End If
        ' A new recording dialog makes a new file.
        recordalm.Dispose()
    End Sub

    Private Sub bttnpuzzle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bttnpuzzle.Click
        puzzleimages.ShowDialog()
    End Sub

    Private Sub bttnduck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bttnduck.Click
        ' The duck dialog opens showing the current values: speed 0 selects fast and 1 selects
        ' slow.
        duckop.cmbokills.SelectedItem = kills.ToString
        duckop.rbttnfast.Checked = duckspeed = 0
        duckop.rbttnslow.Checked = duckspeed = 1
        duckop.ShowDialog()
    End Sub

    Private Sub bttnaddurl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bttnaddurl.Click
        addurltask.ShowDialog()
    End Sub

    Private Sub bttnaddfile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bttnaddfile.Click
        If ofdtask.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim lvi As ListViewItem = lvtasks.Items.Add(IO.Path.GetFileName(ofdtask.FileName))
            ' Any type other than "url" is started by runtask as a program or document.
            lvi.Name = "file"
            lvi.Tag = ofdtask.FileName
            taskicon(lvi, ofdtask.FileName)
        End If
    End Sub

    Private Sub bttnremove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bttnremove.Click
        For Each lvi As ListViewItem In lvtasks.SelectedItems
            lvi.Remove()
        Next
    End Sub
End Class
