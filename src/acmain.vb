Imports System.Media
Imports System.Threading

Public Class acmain
    Public marqclr As Color
    Public marqtext As String

    Dim ringing As ctalarm 'the alarm that sounds now, or Nothing
    Dim lastcheck As Date 'the minute the alarms were last checked
    Dim waiting As New List(Of ctalarm) 'due alarms that wait for the one that sounds
    Dim mq As marquee
    Dim player As New SoundPlayer()
    Dim sounding As Boolean
    Dim quitting As Boolean

    Private Sub acmain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ToolStrip1.Renderer = New CustomRenderer
        applyprefs()
        lblclock.Text = Format(Now, "hh:mm tt")
        lastcheck = Now.Date.AddHours(Now.Hour).AddMinutes(Now.Minute)
        If My.Settings.hints Then hints.Show()
    End Sub

    ''' <summary>
    ''' Puts the preferences into force on this window.
    ''' </summary>
    Public Sub applyprefs()
        TopMost = My.Settings.ontop
        lblclock.ForeColor = My.Settings.digitcolor
        lblclock.BackColor = My.Settings.bgcolor
    End Sub

    ''' <summary>
    ''' The window manager forgets "always on top" while the window is hidden.
    ''' </summary>
    Private Sub acmain_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Visible AndAlso TopMost Then TopMost = False : TopMost = True
    End Sub

    Private Sub tmrclock_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrclock.Tick
        lblclock.Text = Format(Now, "hh:mm tt")
        If My.Forms.m_fullscreen IsNot Nothing AndAlso fullscreen.Visible Then updatefs()
        Dim minute As Date = Now.Date.AddHours(Now.Hour).AddMinutes(Now.Minute)
        If minute <> lastcheck Then
            lastcheck = minute
            checkalarms(minute)
        End If
    End Sub

    ''' <summary>
    ''' Rings the alarms and snoozed copies that are due at this minute, one at a time: one that
    ''' falls due while another sounds waits until that one is turned off or snoozed.
    ''' </summary>
    Public Sub checkalarms(ByVal minute As Date)
        For Each list In {My.Settings.acalarms, My.Settings.tempalarms}
            If list IsNot Nothing Then waiting.AddRange(list.alarms.Where(Function(a) isdue(a, minute)))
        Next
        ringnext()
    End Sub

    Private Sub ringnext()
        If ringing IsNot Nothing OrElse waiting.Count = 0 Then Exit Sub
        Dim alarm As ctalarm = waiting(0)
        waiting.RemoveAt(0)
        ring(alarm)
    End Sub

    ''' <summary>
    ''' An enabled alarm is due at its hour and minute: a repeating one on its days, given as short
    ''' day names ("Mon"), a one-time one on its date.
    ''' </summary>
    Public Shared Function isdue(ByVal alarm As ctalarm, ByVal at As Date) As Boolean
        If Not alarm.enabled OrElse alarm.time.Hour <> at.Hour OrElse alarm.time.Minute <> at.Minute Then Return False
        If alarm.repeat Then Return Array.IndexOf(alarm.days, at.DayOfWeek.ToString.Substring(0, 3)) >= 0
        Return alarm.adate.Date = at.Date
    End Function

    Private Sub ring(ByVal alarm As ctalarm)
        ringing = alarm
        playsound(alarm)
        If alarm.showmarquee Then
            marqtext = alarm.marqueetext
            marqclr = Color.FromName(alarm.marqueecolor)
            mq = New marquee
            ' Below the window (above it at the screen's foot), so that Alarm off and Snooze stay free.
            mq.StartPosition = FormStartPosition.Manual
            mq.Location = New Point(Left, If(Bottom + mq.Height <= Screen.FromControl(Me).WorkingArea.Bottom, Bottom, Top - mq.Height))
            mq.Show(Me)
            TopMost = True
        End If
        If alarm.tasks IsNot Nothing Then
            For Each task In alarm.tasks
                ' A snoozed copy runs only the tasks that are not marked for the first ring.
                If Not (alarm.snoozing And task.nosnooze) Then runtask(task)
            Next
        End If
        Show()
        WindowState = FormWindowState.Normal
        Activate()
        tsbalarmoff2.Enabled = True
        tsbsnooze.Enabled = alarm.snooze And alarm.snoozerep > 0
        If My.Forms.m_fullscreen IsNot Nothing AndAlso fullscreen.Visible Then updatefs()
    End Sub

    Private Sub runtask(ByVal task As ctalarm.taskstruct)
        Try
            If task.type = "url" Then
                Process.Start(createalarm.defaultbrowser, task.location)
            Else
                Try
                    Process.Start(task.location)
                Catch ex As ComponentModel.Win32Exception
                    ' A document that Mono cannot open itself goes to the desktop opener.
                    Process.Start(createalarm.defaultbrowser, """" & task.location & """")
                End Try
            End If
        Catch ex As Exception
            ' A task that cannot be started does not keep the alarm from sounding.
        End Try
    End Sub

    ''' <summary>
    ''' volume scales the samples, from 0 (silent) to 100 (as recorded); fadein raises the first
    ''' play from silence up to that level; autovol raises the level by 10 at each repeat of a
    ''' looping sound, up to 100.
    ''' </summary>
    Private Sub playsound(ByVal alarm As ctalarm)
        Dim wav As New IO.MemoryStream
        Using s As IO.Stream = If(alarm.soundfromfile Or alarm.recorded, IO.File.OpenRead(alarm.asound), My.Resources.ResourceManager.GetStream(alarm.asound))
            s.CopyTo(wav)
        End Using
        sounding = True
        Dim t As New Thread(Sub() soundloop(wav.ToArray, alarm.volume, alarm.fadein, alarm.autovol, alarm.loopsound))
        t.IsBackground = True
        t.Start()
    End Sub

    Private Sub soundloop(ByVal wav As Byte(), ByVal level As Integer, ByVal fadein As Boolean, ByVal autovol As Boolean, ByVal loopsound As Boolean)
        Dim first As Boolean = True
        Dim length As Double = (wav.Length - 44) * 1000 / BitConverter.ToInt32(wav, 28)
        Do
            player.Stream = New IO.MemoryStream(scalewave(wav, level, fadein And first))
            Dim started As Date = Now
            player.PlaySync()
            ' A device that takes the sound faster than it plays it still hears it at its pace.
            Thread.Sleep(CInt(Math.Max(0, length - (Now - started).TotalMilliseconds)))
            first = False
            If autovol Then level = Math.Min(100, level + 10)
        Loop While sounding And loopsound
    End Sub

    ''' <summary>
    ''' Returns a copy of a PCM wave file with its 8- or 16-bit samples scaled to level percent,
    ''' rising from silence over the whole sound when fade is set.
    ''' </summary>
    Public Shared Function scalewave(ByVal wav As Byte(), ByVal level As Integer, ByVal fade As Boolean) As Byte()
        Dim out As Byte() = CType(wav.Clone(), Byte())
        Dim bits As Integer = 16
        Dim pos As Integer = 12
        Do While pos + 8 <= out.Length
            Dim id As String = System.Text.Encoding.ASCII.GetString(out, pos, 4)
            Dim size As Integer = BitConverter.ToInt32(out, pos + 4)
            If id = "fmt " Then bits = BitConverter.ToInt16(out, pos + 22)
            If id = "data" Then
                Dim n As Integer = Math.Min(size, out.Length - pos - 8)
                Dim width As Integer = bits \ 8
                For i = 0 To n - width Step width
                    Dim f As Double = level / 100 * If(fade, i / n, 1)
                    Dim o As Integer = pos + 8 + i
                    If width = 1 Then
                        out(o) = CByte(128 + (out(o) - 128) * f)
                    Else
                        BitConverter.GetBytes(CShort(BitConverter.ToInt16(out, o) * f)).CopyTo(out, o)
                    End If
                Next
                Exit Do
            End If
            pos += 8 + size + (size And 1)
        Loop
        Return out
    End Function

    ''' <summary>
    ''' Ends the sound and the marquee of the alarm that rings.
    ''' </summary>
    Private Sub stopring()
        sounding = False
        player.Stop()
        If mq IsNot Nothing AndAlso Not mq.IsDisposed Then mq.Close()
        tsbalarmoff2.Enabled = False
        tsbsnooze.Enabled = False
    End Sub

    Private Sub tsbalarmoff2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbalarmoff2.Click
        If Not tsbalarmoff2.Enabled Then Exit Sub ' Mono's PerformClick clicks a disabled button
        If ringing.puzzle Then
            ' The puzzle can only be closed once it is solved, which enables its close button.
            Dim pz As puzzle = puzzle
            pz.pimg = If(ringing.puzzleimage = "random", randompuzzle(), ringing.puzzleimage)
            puzzback.Show()
            pz.ShowDialog(puzzback)
            If Not pz.bttnclose.Enabled Then Exit Sub
        ElseIf ringing.duck Then
            Dim dk As duck = duck
            dk.killsreq = ringing.duckkills
            dk.speed = ringing.duckspeed
            dk.preview = False
            dk.ShowDialog(Me)
            If dk.bttnlock.Text <> "Unlocked" Then Exit Sub
        End If
        alarmoff()
    End Sub

    ''' <summary>
    ''' Stops the alarm for good: a one-time alarm is disabled, and a snoozed copy is removed and
    ''' unlinked from its alarm.
    ''' </summary>
    Public Sub alarmoff()
        stopring()
        If ringing.snoozing Then
            My.Settings.tempalarms.alarms.Remove(ringing)
            For Each alarm In My.Settings.acalarms.alarms
                If alarm.tempidx = ringing.tempidx Then
                    alarm.tempidx = 0
                    If Not alarm.repeat Then alarm.enabled = False
                End If
            Next
        ElseIf Not ringing.repeat Then
            ringing.enabled = False
        End If
        ringing = Nothing
        My.Settings.Save()
        ringnext()
    End Sub

    ''' <summary>
    ''' The alarm rings again snoozedur minutes from now through a copy in tempalarms that shares
    ''' a positive tempidx with it. The copy's snoozerep counts the snoozes left.
    ''' </summary>
    Private Sub tsbsnooze_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbsnooze.Click
        If Not tsbsnooze.Enabled Then Exit Sub ' Mono's PerformClick clicks a disabled button
        stopring()
        Dim copy As ctalarm = ringing
        If Not ringing.snoozing Then
            If My.Settings.tempalarms Is Nothing Then My.Settings.tempalarms = New alist
            copy = ringing.Clone()
            copy.snoozing = True
            copy.repeat = False
            copy.enabled = True
            copy.tempidx = 1
            For Each alarm In My.Settings.acalarms.alarms.Concat(My.Settings.tempalarms.alarms)
                copy.tempidx = Math.Max(copy.tempidx, alarm.tempidx + 1)
            Next
            ringing.tempidx = copy.tempidx
            My.Settings.tempalarms.alarms.Add(copy)
        End If
        copy.snoozerep -= 1
        ' The copy rings at the start of a minute, so its time is rounded up to a whole minute.
        Dim due As Date = Now.AddMinutes(ringing.snoozedur + 1)
        copy.time = due.Date.AddHours(due.Hour).AddMinutes(due.Minute)
        copy.adate = copy.time.Date
        copy.newsnoozetime = copy.time
        ringing = Nothing
        My.Settings.Save()
        ringnext()
    End Sub

    ''' <summary>
    ''' Writes the time into the full-screen clock, with the time of the alarm that sounds, else of
    ''' the next one.
    ''' </summary>
    Public Sub updatefs()
        Dim alarm As ctalarm = If(ringing, nextalarm(Now))
        With fullscreen
            .lbldigits.Text = Format(Now, "hh:mm tt")
            .pnlalarmtime.Visible = alarm IsNot Nothing
            If alarm IsNot Nothing Then .lblalarmtime.Text = "Alarm: " & Format(alarm.time, "hh:mm tt")
            ' Centred below the digits, wherever they were fitted.
            .pnlalarmtime.Location = New Point((.ClientSize.Width - .pnlalarmtime.Width) \ 2, .lbldigits.Bottom)
        End With
    End Sub

    ''' <summary>
    ''' The alarm or snoozed copy that is due next after the given time, within a week.
    ''' </summary>
    Public Function nextalarm(ByVal after As Date) As ctalarm
        Dim best As ctalarm = Nothing
        Dim bestat As Date = Date.MaxValue
        For Each list In {My.Settings.acalarms, My.Settings.tempalarms}
            If list IsNot Nothing Then
                For Each alarm In list.alarms
                    For d = 0 To 7
                        Dim at As Date = after.Date.AddDays(d).Add(alarm.time.TimeOfDay)
                        If at > after AndAlso at < bestat AndAlso isdue(alarm, at) Then
                            best = alarm
                            bestat = at
                        End If
                    Next
                Next
            End If
        Next
        Return best
    End Function

    Public Function randompuzzle() As String
        Dim names() As String = {"pbutterfly", "pelephant", "phippo", "ppanda", "pturtle", "pdolphin"}
        Return names(New Random().Next(names.Length))
    End Function

    Private Sub tsbcreatealarm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbcreatealarm.Click
        createalarm.ShowDialog()
    End Sub

    Private Sub tsbmanagealarms_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbmanagealarms.Click
        managealarms.ShowDialog()
    End Sub

    Private Sub mnupref_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnupref.Click
        prefs.ShowDialog()
    End Sub

    Private Sub mnufs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnufs.Click
        If mnufs.Checked Then
            fullscreen.Close()
            mnufs.Checked = False
        Else
            fullscreen.BackColor = My.Settings.bgcolor
            ' Under Mono the form is maximized after Load, and its buttons take the form's black.
            AddHandler fullscreen.Resize, AddressOf fullscreen.fullscreen_Load
            fullscreen.bttnexit.BackColor = SystemColors.Control
            fullscreen.Button1.BackColor = SystemColors.Control
            fullscreen.Show()
            mnufs.Checked = True
        End If
    End Sub

    Private Sub mnuhints_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuhints.Click
        hints.Show()
    End Sub

    Private Sub mnuchangelog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuchangelog.Click
        changelog.ShowDialog()
    End Sub

    Private Sub mnudonate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnudonate.Click
        frmdonate.ShowDialog()
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Asks the update server for the newest version number and offers the new version.
    ''' </summary>
    Private Sub mnuupdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuupdate.Click
        Dim served As String
        Dim newer As Boolean
        Try
            Using client As New Net.WebClient
                served = client.DownloadString(My.Settings.updateserver & "version.txt").Trim
            End Using
            newer = isnewer(served)
        Catch ex As Exception
            MessageBox.Show("The update check failed: the update server could not be reached.", "Check for updates", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End Try
        If newer Then
            newversion.lbliversion.Text = "Installed version: " & GetType(acmain).Assembly.GetName.Version.ToString
            newversion.lblnversion.Text = "New version: " & served
            newversion.ShowDialog()
        Else
            MessageBox.Show("This is the newest version.", "Check for updates", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ''' <summary>
    ''' True when the served version number is higher than this program's.
    ''' </summary>
    Public Shared Function isnewer(ByVal served As String) As Boolean
        Return New Version(served) > GetType(acmain).Assembly.GetName.Version
    End Function

    Private Sub showmain(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnushow.Click, nicon.DoubleClick
        Show()
        WindowState = FormWindowState.Normal
        Activate()
    End Sub

    Private Sub quit(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuexit.Click, mnutrayexit.Click
        quitting = True
        Close()
    End Sub

    ''' <summary>
    ''' Closing the window hides it to the notification-area icon unless the preferences say to end
    ''' the program; ending it offers the donation dialog.
    ''' </summary>
    Private Sub acmain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Not quitting AndAlso e.CloseReason = CloseReason.UserClosing AndAlso My.Settings.hidetotray Then
            e.Cancel = True
            If My.Settings.showexitmsg Then exitdlg.ShowDialog(Me)
            Hide()
            Exit Sub
        End If
        If Not My.Settings.nodonate Then frmdonate.ShowDialog()
        nicon.Visible = False
        My.Settings.Save()
    End Sub
End Class
