''' <summary>
''' Drives the alarm editor and the alarm manager. Each test seeds or clears My.Settings.acalarms,
''' answers createalarm and any dialog it opens through handlers given to whenshown, and checks what
''' was stored. Most tests then read what the manager lists through listed, which opens
''' managealarms, runs an optional action on it and collects each row's cell texts before closing
''' it. As the first test's expected row shows, a row holds the name, two Yes columns, the short
''' time and the days joined by commas. The refusal tests collect the message box texts and check
''' that the dialog stayed open.
''' </summary>
Public Class createalarmtests

    <Fact>
    Sub create_saves_an_alarm_that_managealarms_lists()
        run(Sub()
                Dim dialog = My.Forms.createalarm
                Dim url = My.Forms.addurltask
                whenshown(url, Sub()
                                   url.combourl.Text = "example.org/morning"
                                   url.OK_Button.PerformClick()
                               End Sub)
                whenshown(dialog, Sub()
                                      dialog.txtname.Text = "Work"
                                      dialog.nudhour.Controls(1).Text = "-1" ' typed below the minimum
                                      ' Hour 6 with the second item of the AM/PM box must be
                                      ' stored as 18:45.
                                      dialog.nudhour.Value = 6
                                      dialog.nudmin.Value = 45
                                      dialog.cboampm.SelectedIndex = 1
                                      dialog.chkMon.Checked = True
                                      dialog.chkThu.Checked = True
                                      dialog.cbosound.SelectedItem = "birds"
                                      dialog.chkmarquee.Checked = True
                                      dialog.txtmarquee.Text = "Get up"
                                      dialog.cpmarquee.SelectedText = "Blue"
                                      dialog.chkpuzzle.Checked = True
                                      ' pimg is set directly to the image name instead of going
                                      ' through the picker.
                                      dialog.pimg = "phippo"
                                      dialog.bttnaddurl.PerformClick()
                                      dialog.bttnsave.PerformClick()
                                  End Sub)
                ' The toolbar button opens the editor, and its handler fills and saves it before
                ' the click returns.
                My.Forms.acmain.tsbcreatealarm.PerformClick()
                Dim saved = My.Settings.acalarms.alarms.Single
                Assert.Equal("Work", saved.name)
                Assert.Equal(New TimeSpan(18, 45, 0), saved.time.TimeOfDay)
                Assert.Equal({"Mon", "Thu"}, saved.days)
                Assert.Equal("birds", saved.asound)
                Assert.Equal("Blue", saved.marqueecolor)
                Assert.Equal("phippo", saved.puzzleimage)
                Assert.Equal("http://example.org/morning", saved.tasks.Single.location)
                Assert.Equal("url", saved.tasks.Single.type)
                Dim rows = listed()
                ' The expected time is formatted from a date with the same clock time, so the
                ' check follows the machine's time format.
                Assert.Equal({"Work", "Yes", New Date(1, 1, 1, 18, 45, 0).ToShortTimeString, "Yes", "Mon,Thu"}, rows.Single)
            End Sub)
    End Sub

    <Fact>
    Sub edit_changes_the_alarm_in_place()
        run(Sub()
                ' There are two alarms. The manager's second row is selected, and its edit button
                ' opens the editor on that alarm, whose name the handler checks first.
                My.Settings.acalarms = New alist With {.alarms = New List(Of ctalarm) From {alarm("first", Today.AddHours(7), "Mon"), alarm("second", Today.AddHours(8), "Tue")}}
                Dim dialog = My.Forms.createalarm
                whenshown(dialog, Sub()
                                      Assert.Equal("second", dialog.txtname.Text)
                                      dialog.txtname.Text = "changed"
                                      ' Ticking Wednesday adds to the stored Tuesday, so the row
                                      ' reads Tue,Wed.
                                      dialog.chkWed.Checked = True
                                      dialog.bttnsave.PerformClick()
                                  End Sub)
                Dim rows = listed(Sub(manage)
                                      manage.lvalarms.Items(1).Selected = True
                                      manage.ToolStripButton2.PerformClick()
                                  End Sub)
                ' The edited alarm keeps its second place instead of being added at the end.
                Assert.Equal({"first", "changed"}, rows.Select(Function(r) r(0)))
                Assert.Equal("Tue,Wed", rows(1)(4))
                ' The editor's editing flag is cleared again after the save.
                Assert.False(My.Forms.createalarm.editing)
            End Sub)
    End Sub

    <Fact>
    Sub clone_adds_a_copy()
        run(Sub()
                My.Settings.acalarms = New alist With {.alarms = New List(Of ctalarm) From {alarm("first", Today.AddHours(7), "Mon")}}
                Dim dialog = My.Forms.createalarm
                ' The editor that the clone button opens is saved as it is.
                whenshown(dialog, Sub() dialog.bttnsave.PerformClick())
                Dim rows = listed(Sub(manage)
                                      manage.lvalarms.Items(0).Selected = True
                                      manage.ToolStripButton5.PerformClick()
                                  End Sub)
                Assert.Equal(2, rows.Count)
                ' The two rows match cell for cell, yet the stored alarms are distinct objects,
                ' not one alarm stored twice.
                Assert.Equal(rows(0), rows(1))
                Assert.NotSame(My.Settings.acalarms.alarms(0), My.Settings.acalarms.alarms(1))
            End Sub)
    End Sub

    <Fact>
    Sub delete_asks_first_and_removes_the_alarm_with_its_snoozed_copy()
        run(Sub()
                Dim first = alarm("first", Today.AddHours(7), "Mon")
                Dim copy = alarm("first", Today.AddHours(7))
                ' The alarm and its copy share tempidx 1, the same link that a snooze makes
                ' between an alarm and its copy in tempalarms.
                first.tempidx = 1
                copy.tempidx = 1
                My.Settings.acalarms = New alist With {.alarms = New List(Of ctalarm) From {first, alarm("second", Today.AddHours(8), "Tue")}}
                My.Settings.tempalarms = New alist With {.alarms = New List(Of ctalarm) From {copy}}
                Dim asked As New List(Of String)
                Dim rows = listed(Sub(manage)
                                      manage.lvalarms.Items(0).Selected = True
                                      ' Answering No keeps both the alarm and its copy. Answering
                                      ' Yes removes the first alarm and, through the shared
                                      ' tempidx, its copy too, leaving only second.
                                      asked.AddRange(messages(Sub() manage.ToolStripButton3.PerformClick(), "No"))
                                      Assert.Equal(2, manage.lvalarms.Items.Count)
                                      Assert.Single(My.Settings.tempalarms.alarms)
                                      asked.AddRange(messages(Sub() manage.ToolStripButton3.PerformClick(), "Yes"))
                                  End Sub)
                ' One question is asked for each click.
                Assert.Equal(2, asked.Count)
                Assert.Equal({"second"}, rows.Select(Function(r) r(0)))
                Assert.Equal({"second"}, My.Settings.acalarms.alarms.Select(Function(a) a.name))
                Assert.Empty(My.Settings.tempalarms.alarms)
            End Sub)
    End Sub

    <Fact>
    Sub a_repeating_alarm_with_no_day_is_refused()
        run(Sub()
                Dim dialog = My.Forms.createalarm
                Dim shown As List(Of String) = Nothing
                whenshown(dialog, Sub()
                                      ' No day is ticked, so save must show one message and leave
                                      ' the editor open; cancel then closes it.
                                      shown = messages(Sub() dialog.bttnsave.PerformClick())
                                      Assert.True(dialog.Visible)
                                      dialog.bttncancel.PerformClick()
                                  End Sub)
                dialog.ShowDialog()
                Assert.Equal("Please tick at least one day on which the alarm repeats.", shown.Single)
                ' Nothing was saved, so the alarm list is still Nothing rather than an empty list.
                Assert.Null(My.Settings.acalarms)
            End Sub)
    End Sub

    <Fact>
    Sub an_empty_address_is_refused()
        run(Sub()
                Dim dialog = My.Forms.createalarm
                Dim url = My.Forms.addurltask
                Dim shown As List(Of String) = Nothing
                whenshown(url, Sub()
                                   ' An address of one space is refused with a message, and the
                                   ' dialog stays open until it is cancelled.
                                   url.combourl.Text = " "
                                   shown = messages(Sub() url.OK_Button.PerformClick())
                                   Assert.True(url.Visible)
                                   url.Cancel_Button.PerformClick()
                               End Sub)
                whenshown(dialog, Sub()
                                      dialog.bttnaddurl.PerformClick()
                                      ' The refused address added no task row.
                                      Assert.Equal(0, dialog.lvtasks.Items.Count)
                                      dialog.bttncancel.PerformClick()
                                  End Sub)
                dialog.ShowDialog()
                Assert.Equal("Please enter a url.", shown.Single)
            End Sub)
    End Sub

    <Fact>
    Sub duck_options_are_saved_with_the_alarm()
        run(Sub()
                Dim dialog = My.Forms.createalarm
                Dim options = My.Forms.duckop
                whenshown(options, Sub()
                                       ' Three kills and the slow speed are expected to be stored
                                       ' as the numbers 3 and 1.
                                       options.cmbokills.SelectedItem = "3"
                                       options.rbttnslow.Checked = True
                                       options.bttnOK.PerformClick()
                                   End Sub)
                whenshown(dialog, Sub()
                                      dialog.chkduck.Checked = True
                                      ' The duck options dialog opens from this button; Friday is
                                      ' ticked so the save passes the rule that a repeating alarm
                                      ' needs a day.
                                      dialog.bttnduck.PerformClick()
                                      dialog.chkFri.Checked = True
                                      dialog.bttnsave.PerformClick()
                                  End Sub)
                dialog.ShowDialog()
                Dim saved = My.Settings.acalarms.alarms.Single
                Assert.True(saved.duck)
                Assert.Equal(3, saved.duckkills)
                Assert.Equal(1, saved.duckspeed)
            End Sub)
    End Sub

    <Fact>
    Sub the_picked_puzzle_image_or_random_is_kept()
        run(Sub()
                Dim dialog = My.Forms.createalarm
                Dim picked As New List(Of String)
                whenshown(dialog, Sub()
                                      ' The image picker is opened twice: once the elephant button
                                      ' is picked through the events of a real click, and once
                                      ' random is ticked.
                                      For Each random In {False, True}
                                          Dim images = My.Forms.puzzleimages
                                          whenshown(images, Sub()
                                                                If random Then
                                                                    images.chkrandom.Checked = True
                                                                Else
                                                                    Dim elephant As RadioButton = images.GroupBox1.Controls("pelephant")
                                                                    ' Both events that a mouse click raises are sent,
                                                                    ' OnClick and then OnMouseClick.
                                                                    invoke(elephant, "OnClick", EventArgs.Empty)
                                                                    invoke(elephant, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
                                                                End If
                                                                images.Button1.PerformClick()
                                                            End Sub)
                                          dialog.bttnpuzzle.PerformClick()
                                          ' The editor keeps the picked button's name, or random.
                                          picked.Add(dialog.pimg)
                                      Next
                                      dialog.bttncancel.PerformClick()
                                  End Sub)
                dialog.ShowDialog()
                Assert.Equal({"pelephant", "random"}, picked)
            End Sub)
    End Sub

    <Fact>
    Sub a_recording_is_saved_as_a_playable_wave_and_becomes_the_sound()
        run(Sub()
                Dim dialog = My.Forms.createalarm
                Dim recorder = My.Forms.recordalm
                Dim file As String = Nothing
                whenshown(recorder, Sub()
                                        recorder.brecord.PerformClick()
                                        ' A second click on record, as the mouse makes it, while it records.
                                        Dim at As Point = recorder.brecord.Bounds.Location + New Size(5, 5)
                                        For Each name In {"OnMouseMove", "OnMouseDown", "OnMouseUp"}
                                            ' The events go to the tool strip at the record
                                            ' button's point, where a real click would reach it.
                                            invoke(recorder.ToolStripct, name, New MouseEventArgs(MouseButtons.Left, 1, at.X, at.Y, 0))
                                        Next
                                        ' Half a second of recording happens before stop.
                                        wait(500)
                                        recorder.bstop.PerformClick()
                                        Assert.Equal("Recording saved.", recorder.Label1.Text)
                                        ' The file's path is kept to check that the editor picks
                                        ' it up and to load it afterwards.
                                        file = recorder.recfilename
                                        recorder.bok.PerformClick()
                                    End Sub)
                whenshown(dialog, Sub()
                                      dialog.bttnrecord.PerformClick()
                                      ' Returning from the recorder selects the recording option
                                      ' and puts its file in the editor.
                                      Assert.True(dialog.rbrecord.Checked)
                                      Assert.Equal(file, dialog.txtfile.Text)
                                      dialog.bttncancel.PerformClick()
                                  End Sub)
                dialog.ShowDialog()
                Dim player As New Media.SoundPlayer(file)
                ' SoundPlayer.Load throws unless the file is a wave it can read.
                player.Load()
                ' The size must be 44 header bytes plus 3000 to 8000 bytes of samples; the path is
                ' given with forward slashes for a file system that separates folders that way.
                Assert.InRange(New IO.FileInfo(file.Replace("\", "/")).Length, 44 + 3000, 44 + 8000)
            End Sub)
    End Sub

    ''' <summary>
    ''' The rows that managealarms shows, after the action on it.
    ''' </summary>
    Private Function listed(Optional ByVal action As Action(Of managealarms) = Nothing) As List(Of String())
        Dim manage = My.Forms.managealarms
        Dim rows As New List(Of String())
        whenshown(manage, Sub()
                              ' The action runs while the manager is open, before its rows are
                              ' read.
                              If action IsNot Nothing Then action(manage)
                              For Each item As ListViewItem In manage.lvalarms.Items
                                  ' Each row becomes the texts of all its cells, the first being
                                  ' the item's own text.
                                  rows.Add(item.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text).ToArray)
                              Next
                              ' This button is clicked last, after the rows are read, so the
                              ' manager closes and the ShowDialog below returns with rows filled.
                              manage.ToolStripButton4.PerformClick()
                          End Sub)
        manage.ShowDialog()
        Return rows
    End Function
End Class
