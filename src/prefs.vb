''' <summary>
''' OK saves the preferences and applies them to the main window at once; the full-screen clock
''' reads them when it next opens. Cancel leaves them as they were.
''' </summary>
Public Class prefs

    Private Sub prefs_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cpdigit.AddDigitColors()
        cpbg.AddBGColors()
        chkontop.Checked = My.Settings.ontop
        cpdigit.SelectedText = My.Settings.digitcolor.Name
        cpbg.SelectedText = My.Settings.bgcolor.Name
        chkhints.Checked = My.Settings.hints
        chkexitmsg.Checked = My.Settings.showexitmsg
        rbhide.Checked = My.Settings.hidetotray
        rbexit.Checked = Not My.Settings.hidetotray
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        My.Settings.ontop = chkontop.Checked
        My.Settings.digitcolor = cpdigit.SelectedValue
        My.Settings.bgcolor = cpbg.SelectedValue
        My.Settings.hints = chkhints.Checked
        My.Settings.showexitmsg = chkexitmsg.Checked
        My.Settings.hidetotray = rbhide.Checked
        My.Settings.Save()
        acmain.applyprefs()
        DialogResult = Windows.Forms.DialogResult.OK
        Close()
    End Sub

    Private Sub prefs_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub
End Class
