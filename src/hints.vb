Imports System.IO

Public Class hints
    Dim l1 As New Label, l2 As New Label 'Component to show tips, marque effect
    Dim tiplist As New ArrayList 'Stores the tips read from tips.txt.
    Dim tip1 As Integer 'Stores the current tip. Useful for reading next tip.
    Dim cnt As Integer

    Private Sub hints_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' If Load fails before the setting is read, the checkbox still holds its designer default
        ' of True, and that is what gets saved.
        My.Settings.hints = chkstartup.Checked
        My.Settings.Save()
    End Sub

    Private Sub hints_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim reader As New IO.StreamReader("tips.txt")

            'Read each line into the ArrayList.
            While (reader.EndOfStream = False)
                tiplist.Add(reader.ReadLine())
            End While

            reader.Close() 'Close file.
            reader.Dispose()
            'END READ

            l1 = Label1 : l2 = Label2
            Timer1.Interval = 50

            Dim r As New Random 'To set the preliminary random tip.
            Dim nextt As Integer 'Stores index to next tip.
            ' The upper bound is exclusive, so any tip can be the first. An empty tips.txt makes the
            ' lookup below throw, and the Catch then closes the form.
            tip1 = r.Next(0, tiplist.Count)

            Label1.Location = New Point(0, 0)
            Label1.Size = Panel1.ClientSize
            Label1.Text = tiplist(tip1)

            'Seting the next tip.
            nextt = tip1 + 1
            If nextt > (tiplist.Count - 1) Then nextt = 0

            'Seting up second label.
            Label2.Size = Panel1.ClientSize
            ' The second label waits just off the left edge with the following tip, ready to slide
            ' in.
            Label2.Location = New Point(0 - Label2.Width, 0)
            Label2.Text = tiplist(nextt)

            tip1 = nextt 'So that when user presses b/n, next is next.

            'Show at startup?
            chkstartup.Checked = My.Settings.hints
        Catch ex As Exception 'Error thrown in try block.
            Me.Close() 'Close the form then.
        End Try
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        'Physically move the label.
        If l1.Left < Panel1.ClientSize.Width Then
            l1.Left = l1.Left + 50
        Else
            l2.Left = l2.Left + 50
        End If

        If l2.Left > 0 Then
            l2.Left = 0
            Timer1.Stop()


            'Reinitialize l1 and l2.
            tip1 = tip1 + 1
            If tip1 > (tiplist.Count - 1) Then tip1 = 0
            l1.Text = tiplist(tip1)
            l1.Left = 0 - l1.Width
            If l1 Is Label1 Then
                l1 = Label2
            Else
                l1 = Label1
            End If

            If l2 Is Label2 Then
                l2 = Label1
            Else
                l2 = Label2
            End If
        End If
    End Sub

    Private Sub bttnnext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bttnnext.Click
        Timer1.Start()
    End Sub

    Private Sub bttnclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bttnclose.Click
        Me.Close()
        Me.Dispose()
    End Sub
End Class
