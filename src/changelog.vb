''' <summary>
''' Loads the changelog text from the application resources into rtbchg when the form opens; OK
''' closes and disposes the form.
''' </summary>
Public Class changelog
    Dim chgtxt As String = My.Resources.changelog
    Private Sub changelog_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        rtbchg.Text = chgtxt
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.Close()
        Me.Dispose()
    End Sub

End Class
