''' <summary>
''' Shows the alarms stored in My.Settings.acalarms in the ListView and lets the user add, edit,
''' clone and delete them. Add, edit and clone set fields on createalarm, show it modally, then
''' re-run the Load handler to rebuild the list from settings. A row's index is used directly as the
''' index into acalarms.alarms, which holds because rows are added in that collection's order.
''' Deleting also removes the tempalarms entry that shares the alarm's tempidx and then saves
''' settings.
''' </summary>
Public Class managealarms

    Private Sub managealarms_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        lvalarms.Items.Clear()
        If Not IsNothing(My.Settings.acalarms) Then
            For Each alarm In My.Settings.acalarms.alarms
                Dim lvi As ListViewItem = lvalarms.Items.Add("")
                lvi.Text = alarm.name
                If alarm.enabled Then
                    lvi.SubItems.Add("Yes")
                Else
                    lvi.SubItems.Add("No")
                End If
                ' A positive tempidx links the alarm to a temp alarm; the time column then shows
                ' both times in dark red, such as "7:00 AM (7:10 AM)", with one subitem added for
                ' each matching temp alarm.
                If alarm.tempidx > 0 Then
                    For Each talarm In My.Settings.tempalarms.alarms
                        If alarm.tempidx = talarm.tempidx Then
                            Dim clockval As New ListViewItem.ListViewSubItem()
                            clockval.Text = alarm.time.ToShortTimeString + " (" & talarm.time.ToShortTimeString & ")"
                            clockval.ForeColor = Color.DarkRed
                            lvi.SubItems.Add(clockval)
                        End If
                    Next
                Else
                    lvi.SubItems.Add(alarm.time.ToShortTimeString)
                End If

                If alarm.repeat Then
                    lvi.SubItems.Add("Yes")
                    Dim days As New System.Text.StringBuilder()
                    For Each day In alarm.days
                        days.Append(day + ",")
                    Next
                    ' Strips the trailing comma, so days Mon and Tue become "Mon,Tue" rather than
                    ' "Mon,Tue,".
                    days.Remove(days.ToString.LastIndexOf(","c), 1)
                    lvi.SubItems.Add(days.ToString)
                Else
                    lvi.SubItems.Add("No")
                    lvi.SubItems.Add(alarm.adate.ToShortDateString)
                End If
            Next
        End If
    End Sub

    Private Sub ToolStripButton2_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton2.Click
        If lvalarms.Items.Count = 0 Or lvalarms.SelectedIndices.Count = 0 Then
            Exit Sub
        End If
        
        ' The editing flag and editidx tell createalarm which entry of acalarms.alarms to load,
        ' relying on row order matching that collection.
        createalarm.editing = True
        createalarm.editidx = lvalarms.SelectedIndices(0)
        createalarm.ShowDialog()

        ' Rebuilds every row from settings so the changes made in the dialog appear.
        managealarms_Load(Me, New System.EventArgs())

    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs)
        Close()
    End Sub

    Private Sub ToolStripButton3_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton3.Click
        If lvalarms.Items.Count = 0 Or lvalarms.SelectedIndices.Count = 0 Then
            Exit Sub
        End If
        If MessageBox.Show("Are you sure you want to delete this alarm?", "Confirm", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If
        If Not IsNothing(My.Settings.tempalarms) Then
            If My.Settings.tempalarms.alarms.Count > 0 Then
                For Each talarm In My.Settings.tempalarms.alarms
                    ' The match is by tempidx, and Exit For stops the loop straight after Remove
                    ' so the For Each enumerator is not advanced over a changed collection.
                    If My.Settings.acalarms.alarms(lvalarms.SelectedItems(0).Index).tempidx = talarm.tempidx Then
                        My.Settings.tempalarms.alarms.Remove(talarm)
                        Exit For
                    End If
                Next
            End If
        End If
       
        ' The settings entry is removed first because both lines read the index from the
        ' still-selected list item.
        My.Settings.acalarms.alarms.RemoveAt(lvalarms.SelectedItems(0).Index)
        lvalarms.Items.RemoveAt(lvalarms.SelectedItems(0).Index)
        My.Settings.Save()
    End Sub

    Private Sub ToolStripButton1_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton1.Click
        createalarm.ShowDialog()
        managealarms_Load(Me, New System.EventArgs())
    End Sub

    Private Sub ToolStripButton4_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton4.Click
        My.Settings.Save()
        Me.Close()
    End Sub

    Private Sub lvalarms_DoubleClick(sender As System.Object, e As System.EventArgs) Handles lvalarms.DoubleClick
        If lvalarms.Items.Count = 0 Or lvalarms.SelectedIndices.Count = 0 Then
            Exit Sub
        End If

        createalarm.editing = True
        createalarm.editidx = lvalarms.SelectedIndices(0)
        createalarm.ShowDialog()

        managealarms_Load(Me, New System.EventArgs())
    End Sub

    Private Sub ToolStripButton5_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton5.Click
        If lvalarms.Items.Count = 0 Or lvalarms.SelectedIndices.Count = 0 Then
            Exit Sub
        End If

        ' Cloning reuses editidx as the source alarm for createalarm to copy.
        createalarm.cloning = True
        createalarm.editidx = lvalarms.SelectedIndices(0)
        createalarm.ShowDialog()

        managealarms_Load(Me, New System.EventArgs())
    End Sub
End Class
