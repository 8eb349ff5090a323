''' <summary>
''' Drives the main clock window and its dialogs end to end, mostly inside run. Tests seed
''' My.Settings with alarms built by alarm and call checkalarms with chosen times instead of waiting
''' for the clock. Dialogs that a menu or toolbar click opens are answered by the handlers given to
''' whenshown, message box texts are collected through messages, and addresses or files that get
''' opened are read back from the log that browserlog names. Tests that change lasting settings such
''' as showexitmsg, ontop, hidetotray or nodonate set them back before they end, because every test
''' shares My.Settings.
''' </summary>
Public Class acmaintests

    <Fact>
    Sub program_opens_the_main_window_with_a_running_clock()
        run(Sub()
                Dim program As New mainns.Program
                ' The application object keeps its start form in the non-public MainForm property
                ' of its base class, read here by reflection to check that it is the acmain
                ' instance from My.Forms.
                Dim main As Form = GetType(ApplicationServices.WindowsFormsApplicationBase).GetProperty("MainForm", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(program)
                Assert.Same(My.Forms.acmain, main)
                main.Show()
                wait(1200)
                ' After about a second the label must show the current time in 12-hour form; the
                ' time two seconds earlier is also accepted, so a minute that turns over during
                ' the wait still matches.
                Assert.Contains(My.Forms.acmain.lblclock.Text, {Format(Now, "hh:mm tt"), Format(Now.AddSeconds(-2), "hh:mm tt")})
                ' With no alarm sounding, the alarm-off button stays disabled.
                Assert.False(My.Forms.acmain.tsbalarmoff2.Enabled)
                main.Dispose()
            End Sub)
    End Sub

    <Fact>
    Sub a_second_start_shows_the_running_clock_and_a_start_for_a_new_timer_runs_beside_it()
        ' Each run gets its own random folder, used as HOME and, through its tmp subfolder, as
        ' TMPDIR, so copies started by other runs cannot find these ones.
        Dim folder As String = IO.Path.Combine(IO.Path.GetTempPath, IO.Path.GetRandomFileName)
        Dim pipes As String = IO.Path.Combine(folder, "tmp")
        IO.Directory.CreateDirectory(pipes)
        Dim copies As New List(Of Process)
        ' Each copy is the program as start.sh runs it; copies find each other through a pipe in TMPDIR.
        Dim start = Function(args As String)
                        ' The program's build output is reached four folders up from the test
                        ' binaries and run under mono with the given arguments.
                        Dim info As New ProcessStartInfo("mono", """" & IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../src/bin/Debug/net48/alarmclock.exe") & """ " & args) With {.UseShellExecute = False}
                        info.EnvironmentVariables("TMPDIR") = pipes
                        info.EnvironmentVariables("HOME") = folder
                        copies.Add(Process.Start(info))
                        Return copies.Last
                    End Function
        Try
            start("")
            Dim until As Date = Now.AddSeconds(30)
            ' Any entry in the pipe folder shows that the first copy is listening; the loop polls
            ' every 100 ms for at most 30 seconds.
            Do While IO.Directory.GetFileSystemEntries(pipes).Length = 0 And Now < until
                Threading.Thread.Sleep(100)
            Loop
            ' A second plain start must end within 30 seconds instead of opening another clock. A
            ' start with newtimer must still be running after 10 seconds, and the first copy must
            ' stay up.
            Assert.True(start("").WaitForExit(30000))
            Assert.False(start("newtimer").WaitForExit(10000))
            Assert.False(copies(0).HasExited)
        Finally
            ' Every copy still alive is killed even when an assertion failed, so no program
            ' outlives the test.
            For Each copy In copies.Where(Function(c) Not c.HasExited)
                copy.Kill()
            Next
        End Try
    End Sub

    <Fact>
    Sub an_alarm_rings_at_its_time_and_day_only()
        run(Sub()
                ' The date falls on a Tuesday at 7:30. The weekly alarm repeats on Mon and Tue,
                ' and the one-off alarm is due three days later at 9:30, a Friday.
                Dim tuesday As New Date(2026, 12, 15, 7, 30, 0)
                My.Settings.acalarms = New alist With {.alarms = New List(Of ctalarm) From {
                    alarm("weekly", tuesday, "Mon", "Tue"), alarm("once", tuesday.AddDays(3).AddHours(2))}}
                Dim main = My.Forms.acmain
                ' These are three near misses. Wednesday at 7:30 is the wrong day, Tuesday at 7:31
                ' the wrong minute, and Tuesday at 9:30 is the one-off alarm's time on the wrong
                ' day, so none may ring.
                main.checkalarms(tuesday.AddDays(1))
                main.checkalarms(tuesday.AddMinutes(1))
                main.checkalarms(tuesday.AddHours(2))
                Assert.False(main.tsbalarmoff2.Enabled)
                main.checkalarms(tuesday)
                Assert.True(main.tsbalarmoff2.Enabled)
                Assert.True(main.tsbsnooze.Enabled)
                ' Turning off a repeating alarm keeps it enabled for its next day.
                main.alarmoff()
                Assert.True(My.Settings.acalarms.alarms(0).enabled)
                main.checkalarms(tuesday.AddDays(3).AddHours(2))
                Assert.True(main.tsbalarmoff2.Enabled)
                ' The one-off alarm, turned off by its button, is disabled so that it does not
                ' ring again.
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
                ' A daily alarm for today's weekday, named by its first three letters as in Mon or
                ' Tue, and due right now.
                My.Settings.acalarms = New alist With {.alarms = New List(Of ctalarm) From {alarm("daily", now, now.DayOfWeek.ToString.Substring(0, 3))}}
                Dim main = My.Forms.acmain
                main.checkalarms(now)
                ' Taken just before the snooze click, as the base that the snooze delay is
                ' measured from.
                Dim clicked As Date = Date.Now
                main.tsbsnooze.PerformClick()
                Dim original = My.Settings.acalarms.alarms(0)
                Dim copy = My.Settings.tempalarms.alarms.Single
                ' Snooze links the original and its copy through the same positive tempidx, and
                ' the copy's time is whole minutes, five to six minutes after the click. For
                ' example, a click at 7:30:40 would fit a copy at 7:36:00, which is 5 minutes 20
                ' seconds later.
                Assert.True(original.tempidx > 0)
                Assert.Equal(original.tempidx, copy.tempidx)
                Assert.Equal(0, copy.time.Second)
                Assert.InRange((copy.time - clicked).TotalMinutes, 5, 6)
                ' Snoozing silences the alarm until the copy's own time comes round.
                Assert.False(main.tsbalarmoff2.Enabled)
                main.checkalarms(copy.time)
                Assert.True(main.tsbalarmoff2.Enabled)
                main.tsbalarmoff2.PerformClick()
                ' Turning off the snoozed copy removes it from tempalarms and clears the link on
                ' the original, which stays enabled.
                Assert.Empty(My.Settings.tempalarms.alarms)
                Assert.Equal(0, original.tempidx)
                Assert.True(original.enabled)
                main.Dispose()
            End Sub)
    End Sub

    <Fact>
    Sub alarms_due_together_or_while_one_sounds_ring_in_turn()
        run(Sub()
                Dim now As Date = Date.Now
                Dim day As String = now.DayOfWeek.ToString.Substring(0, 3)
                ' Two alarms share the current minute and a third is due a minute later. Both
                ' checks run before any alarm is turned off, so all three are due while the first
                ' still sounds.
                My.Settings.acalarms = New alist With {.alarms = New List(Of ctalarm) From {
                    alarm("first", now, day), alarm("second", now, day), alarm("later", now.AddMinutes(1), day)}}
                Dim main = My.Forms.acmain
                Dim alarms = My.Settings.acalarms.alarms
                main.checkalarms(now)
                main.checkalarms(now.AddMinutes(1))
                ' field reads main's private ringing member. The order shows that alarms sound one
                ' after another in list order, and that either turning off or snoozing the current
                ' alarm moves on to the next.
                Assert.Same(alarms(0), field(main, "ringing"))
                main.tsbalarmoff2.PerformClick()
                Assert.Same(alarms(1), field(main, "ringing"))
                main.tsbsnooze.PerformClick()
                Assert.Same(alarms(2), field(main, "ringing"))
                main.tsbalarmoff2.PerformClick()
                ' Once the queue is empty nothing is ringing and the off button is disabled again.
                Assert.Null(field(main, "ringing"))
                Assert.False(main.tsbalarmoff2.Enabled)
                main.Dispose()
            End Sub)
    End Sub

    <Fact>
    Sub a_ringing_alarm_opens_its_tasks_and_shows_its_message_below_the_buttons()
        run(Sub()
                ' Each opened address or file is expected as one line in the opener's log; a text
                ' file named after the log serves as the file task.
                Dim log As String = browserlog()
                Dim document As String = log & " notes.txt"
                IO.File.WriteAllText(document, "notes")
                Dim now As Date = Date.Now
                Dim ringer = alarm("tasks", now, now.DayOfWeek.ToString.Substring(0, 3))
                ringer.showmarquee = True
                ringer.marqueetext = "Wake up"
                ringer.marqueecolor = "Blue"
                ringer.tasks.Add(New ctalarm.taskstruct With {.type = "url", .location = "http://example.org/wake"})
                ringer.tasks.Add(New ctalarm.taskstruct With {.type = "file", .location = document})
                My.Settings.acalarms = New alist With {.alarms = New List(Of ctalarm) From {ringer}}
                Dim main = My.Forms.acmain
                main.checkalarms(now)
                wait(1000)
                ' The two tasks open at once, so the opener may log them in either order.
                Assert.Equal({"http://example.org/wake", document}.OrderBy(Function(a) a), IO.File.ReadAllLines(log).OrderBy(Function(a) a))
                ' mq is main's private message window. Its label carries the alarm's text and
                ' colour, and on screen it must sit clear of the toolbar.
                Dim message As marquee = field(main, "mq")
                Assert.Equal("Wake up", message.Label1.Text)
                Assert.Equal(Color.Blue, message.Label1.ForeColor)
                Assert.False(message.Bounds.IntersectsWith(main.RectangleToScreen(main.ToolStrip1.Bounds)))
                main.tsbalarmoff2.PerformClick()
                ' Turning the alarm off stops the message's scrolling timer.
                Assert.False(message.tmrscroll.Enabled)
                main.Dispose()
            End Sub)
    End Sub

    <Fact>
    Sub full_screen_fits_the_clock_with_the_alarm_time_below_and_its_keys_act_only_while_an_alarm_sounds()
        run(Sub()
                Dim now As Date = Date.Now
                My.Settings.acalarms = New alist With {.alarms = New List(Of ctalarm) From {alarm("once", now)}}
                Dim main = My.Forms.acmain
                main.Show()
                main.mnufs.PerformClick()
                Dim big = My.Forms.fullscreen
                ' The full-screen window is sized to the primary screen so that the layout checks
                ' below measure it at that size.
                big.Bounds = Screen.PrimaryScreen.Bounds
                wait(500)
                Dim digits As Rectangle = big.lbldigits.Bounds
                ' The digits must fit inside the window, with their centre within 2 pixels of the
                ' window's centre both ways; the slack absorbs rounding from halving with integer
                ' division.
                Assert.True(big.ClientRectangle.Contains(digits))
                Assert.InRange(digits.Left + digits.Width \ 2 - big.ClientSize.Width \ 2, -2, 2)
                Assert.InRange(digits.Top + digits.Height \ 2 - big.ClientSize.Height \ 2, -2, 2)
                ' Space and Escape are sent before any alarm sounds. The checks that follow show
                ' they neither close the program, turn off the alarm nor make a snooze copy, since
                ' tempalarms is still Nothing.
                For Each key In {Keys.Space, Keys.Escape}
                    invoke(big, "OnKeyDown", New KeyEventArgs(key))
                Next
                Assert.False(main.IsDisposed)
                Assert.True(My.Settings.acalarms.alarms(0).enabled)
                Assert.Null(My.Settings.tempalarms)
                main.checkalarms(now)
                ' Once an alarm rings, the alarm-time panel shows. Its top may lie anywhere from
                ' the bottom of the digits down to the lowest point that still fits the panel in
                ' the window, and it is centred across within 2 pixels.
                Dim alarmtime As Rectangle = big.pnlalarmtime.Bounds
                Assert.True(big.pnlalarmtime.Visible)
                Assert.InRange(alarmtime.Top, digits.Bottom, big.ClientSize.Height - alarmtime.Height)
                Assert.InRange(alarmtime.Left + alarmtime.Width \ 2 - big.ClientSize.Width \ 2, -2, 2)
                ' Space while the alarm sounds snoozes it, which leaves one copy in tempalarms.
                invoke(big, "OnKeyDown", New KeyEventArgs(Keys.Space))
                Assert.Single(My.Settings.tempalarms.alarms)
                main.Dispose()
            End Sub)
    End Sub

    <Fact>
    Sub a_new_users_settings_read_back_their_default_colours_once_saved()
        run(Sub()
                ' A new user has no file in the folder that Mono's settings provider keeps.
                Dim provider As Type = GetType(Configuration.LocalFileSettingsProvider).Assembly.GetType("System.Configuration.CustomizableFileSettingsProvider")
                Dim folder As String = provider.GetField("userLocalPath", Reflection.BindingFlags.Static Or Reflection.BindingFlags.NonPublic).GetValue(Nothing)
                IO.File.Delete(IO.Path.Combine(folder, "user.config"))
                My.Settings.Reload()
                ' Changing an unrelated setting and saving writes a new file. After reloading, the
                ' colours must still come back as their defaults, Lime digits on Black.
                My.Settings.hints = False
                My.Settings.Save()
                My.Settings.Reload()
                Assert.Equal(Color.Lime, My.Settings.digitcolor)
                Assert.Equal(Color.Black, My.Settings.bgcolor)
            End Sub)
    End Sub

    <Fact>
    Sub closing_the_main_window_explains_and_hides_it()
        run(Sub()
                My.Settings.showexitmsg = True
                Dim main = My.Forms.acmain
                main.Show()
                Dim dialog = My.Forms.exitdlg
                ' The exit dialog that closing raises is answered with its do-not-show box ticked,
                ' which must clear showexitmsg.
                whenshown(dialog, Sub()
                                      dialog.chknoshow.Checked = True
                                      dialog.OK_Button.PerformClick()
                                  End Sub)
                main.Close()
                ' Closing hides the window instead of disposing it.
                Assert.False(main.Visible)
                Assert.False(main.IsDisposed)
                Assert.False(My.Settings.showexitmsg)
                ' Restored so that later tests start with the message on.
                My.Settings.showexitmsg = True
                main.Dispose()
            End Sub)
    End Sub

    <Fact>
    Sub hints_show_the_next_tip_and_store_the_startup_choice()
        run(Sub()
                ' tips.txt is read relative to the current folder, so the current folder is set to
                ' the one holding the test binaries.
                IO.Directory.SetCurrentDirectory(AppDomain.CurrentDomain.BaseDirectory)
                Dim tips As String() = IO.File.ReadAllLines("tips.txt")
                My.Settings.hints = True
                Dim hint = My.Forms.hints
                hint.Show()
                ' The first tip is found by its text. Clicking next must show the following line
                ' and wrap after the last, so with 5 tips, index 4 leads to index 0. After the
                ' wait the new label must have scrolled fully in to the left edge.
                Dim first As Integer = Array.IndexOf(tips, hint.Label1.Text)
                Assert.True(first >= 0)
                hint.bttnnext.PerformClick()
                wait(1000)
                Assert.Equal(tips((first + 1) Mod tips.Length), hint.Label2.Text)
                Assert.Equal(0, hint.Label2.Left)
                ' Unticking the startup box and then closing stores False in hints.
                hint.chkstartup.Checked = False
                hint.bttnclose.PerformClick()
                Assert.False(My.Settings.hints)
            End Sub)
    End Sub

    <Fact>
    Sub help_shows_the_changelog_and_donate_opens_its_page_and_stores_the_choice()
        run(Sub()
                Dim log As String = browserlog()
                Dim main = My.Forms.acmain
                Dim text As String = Nothing
                Dim changes = My.Forms.changelog
                whenshown(changes, Sub()
                                       ' The changelog text is captured while its window shows. It
                                       ' is then compared with the resource with carriage returns
                                       ' removed from both, so the line-ending style does not
                                       ' matter.
                                       text = changes.rtbchg.Text
                                       changes.OK_Button.PerformClick()
                                   End Sub)
                main.mnuchangelog.PerformClick()
                Assert.Equal(My.Resources.changelog.Replace(vbCr, ""), text.Replace(vbCr, ""))
                Dim donate = My.Forms.frmdonate
                ' Ticking the donate dialog's box is expected to set nodonate. The menu click must
                ' raise no message box, and the opened page is read from the log after half a
                ' second.
                whenshown(donate, Sub()
                                      donate.CheckBox1.Checked = True
                                      donate.OK_Button.PerformClick()
                                  End Sub)
                Assert.Empty(messages(Sub() main.mnudonate.PerformClick()))
                wait(500)
                Dim page As String = IO.File.ReadAllText(log).Trim
                Assert.StartsWith("http://www.donate-page.example/thanks.php?name=", page)
                Assert.Contains(" ", page) ' the whole address, spaces and all, is one argument
                Assert.True(My.Settings.nodonate)
                ' Reset so that the donate prompt is offered again in later tests.
                My.Settings.nodonate = False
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
        ' Bytes 0 to 43 are the wave header and must stay unchanged. Every later sample is 228,
        ' which is 100 above the 8-bit midpoint 128, so at 50 it becomes 128 + 100 × 50 / 100 =
        ' 178.
        Dim half As Byte() = acmain.scalewave(wav, 50, False)
        Assert.Equal(178, half(100))
        Assert.Equal(wav.Take(44), half.Take(44))
        ' With fading at 100, the first sample is pulled to silence at 128 and the last is nearly
        ' back to full level, above 226 of 228.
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
                ' The first dialog is cancelled after the same changes, which must leave ontop and
                ' digitcolor as stored.
                Dim cancelled = My.Forms.prefs
                whenshown(cancelled, Sub()
                                         cancelled.chkontop.Checked = True
                                         cancelled.cpdigit.SelectedText = "Red"
                                         cancelled.Cancel_Button.PerformClick()
                                     End Sub)
                main.mnupref.PerformClick()
                Assert.False(My.Settings.ontop)
                Assert.Equal(Color.Lime, My.Settings.digitcolor)
                ' A second dialog, confirmed with OK, must store all three choices and apply ontop
                ' and the digit colour to the main window straight away.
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
                ' Put back so that later tests keep a normal window that hides to the tray.
                My.Settings.ontop = False
                My.Settings.hidetotray = True
                main.Dispose()
            End Sub)
    End Sub

    <Fact>
    Sub check_for_updates_offers_and_downloads_only_a_newer_version()
        ' Port 0 lets the system pick a free port. The listener is stopped at once so that
        ' HttpListener can take that port.
        Dim free As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        free.Start()
        Dim server As String = "http://127.0.0.1:" & CType(free.LocalEndpoint, Net.IPEndPoint).Port & "/"
        free.Stop()
        ' The server thread captures served, so changing it later changes what version.txt returns
        ' on the next request.
        Dim served As String = "1.0.0.0"
        Dim listener As New Net.HttpListener
        listener.Prefixes.Add(server)
        listener.Start()
        Dim serve As New Threading.Thread(Sub()
                                              Try
                                                  Do
                                                      ' GetContext blocks until a request arrives; the
                                                      ' loop ends only through the HttpListenerException
                                                      ' raised once the listener is stopped.
                                                      Dim context = listener.GetContext()
                                                      Dim body() As Byte = {}
                                                      Select Case context.Request.Url.AbsolutePath
                                                          Case "/version.txt" : body = Text.Encoding.ASCII.GetBytes(served)
                                                          Case "/securedownloads/ctimerdx.exe" : body = Text.Encoding.ASCII.GetBytes("installer")
                                                          ' Any other path answers 404 with an empty body.
                                                          Case Else : context.Response.StatusCode = 404
                                                      End Select
                                                      context.Response.OutputStream.Write(body, 0, body.Length)
                                                      context.Response.Close()
                                                  Loop
                                              Catch ex As Net.HttpListenerException
                                                  ' The listener was stopped.
                                              End Try
                                          End Sub) With {.IsBackground = True}
        serve.Start()
        run(Sub()
                ' The update server setting is pointed at the local listener by name through the
                ' settings indexer.
                My.Settings("updateserver") = server
                Dim main = My.Forms.acmain
                Dim offer = My.Forms.newversion
                Dim versions() As String = Nothing
                whenshown(offer, Sub()
                                     versions = {offer.lbliversion.Text, offer.lblnversion.Text}
                                     offer.bttnupdate.PerformClick()
                                 End Sub)
                ' The downloaded installer is expected under this name in the temp folder. Any old
                ' copy is deleted first, so the later read proves a fresh download.
                Dim installer As String = IO.Path.GetTempPath.TrimEnd("/"c) & "\awesome.exe"
                IO.File.Delete(installer)
                Assert.Equal({"This is the newest version."}, messages(Sub() main.mnuupdate.PerformClick()))
                served = "2.0.0"
                Assert.Equal({"Click OK to close the program and install the new version."}, messages(Sub() main.mnuupdate.PerformClick(), "Cancel"))
                Assert.Equal({"Installed version: 1.0.0.0", "New version: 2.0.0"}, versions)
                Assert.Equal("installer", IO.File.ReadAllText(installer))
                ' With the listener stopped, the check must report that the server could not be
                ' reached.
                listener.Stop()
                Assert.Equal({"The update check failed: the update server could not be reached."}, messages(Sub() main.mnuupdate.PerformClick()))
                main.Dispose()
            End Sub)
    End Sub
End Class
