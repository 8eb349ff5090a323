Public Class acmaintests

    <Fact>
    Sub program_opens_the_main_window_with_a_running_clock()
        run(Sub()
                Dim program As New mainns.Program
                Dim main As Form = GetType(ApplicationServices.WindowsFormsApplicationBase).GetProperty("MainForm", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(program)
                Assert.Same(My.Forms.acmain, main)
                main.Show()
                wait(1200)
                Assert.Contains(My.Forms.acmain.lblclock.Text, {Format(Now, "hh:mm tt"), Format(Now.AddSeconds(-2), "hh:mm tt")})
                Assert.False(My.Forms.acmain.tsbalarmoff2.Enabled)
                main.Dispose()
            End Sub)
    End Sub

    <Fact>
    Sub an_alarm_rings_at_its_time_and_day_only()
        run(Sub()
                Dim tuesday As New Date(2026, 12, 15, 7, 30, 0)
                My.Settings.acalarms = New alist With {.alarms = New List(Of ctalarm) From {
                    alarm("weekly", tuesday, "Mon", "Tue"), alarm("once", tuesday.AddDays(3).AddHours(2))}}
                Dim main = My.Forms.acmain
                main.checkalarms(tuesday.AddDays(1))
                main.checkalarms(tuesday.AddMinutes(1))
                main.checkalarms(tuesday.AddHours(2))
                Assert.False(main.tsbalarmoff2.Enabled)
                main.checkalarms(tuesday)
                Assert.True(main.tsbalarmoff2.Enabled)
                Assert.True(main.tsbsnooze.Enabled)
                main.alarmoff()
                Assert.True(My.Settings.acalarms.alarms(0).enabled)
                main.checkalarms(tuesday.AddDays(3).AddHours(2))
                Assert.True(main.tsbalarmoff2.Enabled)
                main.tsbalarmoff2.PerformClick()
                Assert.False(main.tsbalarmoff2.Enabled)
                Assert.False(My.Settings.acalarms.alarms(1).enabled)
                main.Dispose()
            End Sub)
    End Sub

    <Fact>
    Sub snooze_makes_a_linked_copy_that_rings_later_and_is_removed_when_turned_off()
        run(Sub()
                Dim now As Date = Date.Now
                My.Settings.acalarms = New alist With {.alarms = New List(Of ctalarm) From {alarm("daily", now, now.DayOfWeek.ToString.Substring(0, 3))}}
                Dim main = My.Forms.acmain
                main.checkalarms(now)
                main.tsbsnooze.PerformClick()
                Dim original = My.Settings.acalarms.alarms(0)
                Dim copy = My.Settings.tempalarms.alarms.Single
                Assert.True(original.tempidx > 0)
                Assert.Equal(original.tempidx, copy.tempidx)
                Assert.InRange((copy.time - now).TotalMinutes, 4.9, 5.1)
                Assert.False(main.tsbalarmoff2.Enabled)
                main.checkalarms(copy.time)
                Assert.True(main.tsbalarmoff2.Enabled)
                main.tsbalarmoff2.PerformClick()
                Assert.Empty(My.Settings.tempalarms.alarms)
                Assert.Equal(0, original.tempidx)
                Assert.True(original.enabled)
                main.Dispose()
            End Sub)
    End Sub

    <Fact>
    Sub scalewave_scales_and_fades_the_samples()
        Dim stream As New IO.MemoryStream
        My.Resources.ding.CopyTo(stream)
        Dim wav As Byte() = stream.ToArray
        For i = 44 To wav.Length - 1
            wav(i) = 228
        Next
        Dim half As Byte() = acmain.scalewave(wav, 50, False)
        Assert.Equal(178, half(100))
        Assert.Equal(wav.Take(44), half.Take(44))
        Dim faded As Byte() = acmain.scalewave(wav, 100, True)
        Assert.Equal(128, faded(44))
        Assert.True(faded(wav.Length - 1) > 226)
    End Sub

    <Fact>
    Sub preferences_ok_stores_and_applies_and_cancel_keeps_them()
        run(Sub()
                My.Settings.ontop = False
                My.Settings.digitcolor = Color.Lime
                My.Settings.hidetotray = True
                Dim main = My.Forms.acmain
                main.Show()
                Dim cancelled = My.Forms.prefs
                whenshown(cancelled, Sub()
                                         cancelled.chkontop.Checked = True
                                         cancelled.cpdigit.SelectedText = "Red"
                                         cancelled.Cancel_Button.PerformClick()
                                     End Sub)
                main.mnupref.PerformClick()
                Assert.False(My.Settings.ontop)
                Assert.Equal(Color.Lime, My.Settings.digitcolor)
                Dim dialog = My.Forms.prefs
                whenshown(dialog, Sub()
                                      dialog.chkontop.Checked = True
                                      dialog.cpdigit.SelectedText = "Red"
                                      dialog.rbexit.Checked = True
                                      dialog.OK_Button.PerformClick()
                                  End Sub)
                main.mnupref.PerformClick()
                Assert.True(My.Settings.ontop)
                Assert.Equal(Color.Red, My.Settings.digitcolor)
                Assert.False(My.Settings.hidetotray)
                Assert.True(main.TopMost)
                Assert.Equal(Color.Red, main.lblclock.ForeColor)
                My.Settings.ontop = False
                My.Settings.hidetotray = True
                main.Dispose()
            End Sub)
    End Sub

    <Fact>
    Sub update_check_compares_versions()
        Assert.True(acmain.isnewer("1.0.1"))
        Assert.False(acmain.isnewer("1.0.0.0"))
        Assert.False(acmain.isnewer("0.9"))
    End Sub
End Class
