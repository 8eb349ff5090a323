''' <summary>
''' Asks for a donation. OK sets the result to OK, then tries to open the donation page by starting
''' createalarm.defaultbrowser with the quoted page address as its argument. If starting it throws,
''' a message box shows the address for the user to visit instead, and the form still closes. Cancel
''' only sets its result and closes. Closing the form by any route saves CheckBox1 to the nodonate
''' setting, so the opt-out is stored whichever button was pressed.
''' </summary>
Public Class frmdonate

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = DialogResult.OK

        Try
            Process.Start(createalarm.defaultbrowser, """http://www.donate-page.example/thanks.php?name=Cool Timer Deluxe Classic""")

        Catch ex As Exception
            MsgBox("Could not open your Web browser. To visit the site please go to ""http://www.donate-page.example/thanks.php?name=Cool Timer Deluxe Classic.""", MsgBoxStyle.Exclamation, "Error")

        End Try
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub
    Private Sub frmdonate_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        My.Settings.nodonate = CheckBox1.Checked
    End Sub
End Class
