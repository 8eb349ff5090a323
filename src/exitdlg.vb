''' <summary>
''' Confirms exit by returning OK through DialogResult, and on every close saves whether the message
''' should appear again, based on the don't-show checkbox.
''' </summary>
Public Class exitdlg

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Me.Close()
        ' The dialog closes first, so preferences open without this dialog still showing.
        acmain.mnupref.PerformClick()
    End Sub

    Private Sub exitdlg_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Stored inverted: a checked box saves showexitmsg as False.
        My.Settings.showexitmsg = Not chknoshow.Checked
        My.Settings.Save()
    End Sub
End Class
