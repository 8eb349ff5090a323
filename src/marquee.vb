''' <summary>
''' Scrolls a label leftward across a panel five pixels per timer tick, using acmain's marquee
''' colour and text when owned by m_acmain. On close it resets acmain's TopMost from the ontop
''' setting, or to true while fullscreen shows, then disposes the timer and form.
''' </summary>
Public Class marquee
    Public mtext As String
    Public mclr As Color

    Private Sub marquee_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        If Owner Is My.Forms.m_acmain Then
            If fullscreen.Visible = False Then
                acmain.TopMost = My.Settings.ontop
            Else
                acmain.TopMost = True
            End If
        End If
        ' The scroll timer is no part of the form's components, so it goes with the form here.
        tmrscroll.Dispose()
        Me.Dispose()
    End Sub

    Private Sub tmrscroll_Elapsed(ByVal sender As Object, ByVal e As System.Timers.ElapsedEventArgs) Handles tmrscroll.Elapsed
        ' Wraps the label back to the panel's right edge once it has fully left view.
        If Label1.Right <= 0 Then Label1.Left = Panel1.Width
        Label1.Left -= 5
    End Sub

    Private Sub marquee_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Label1.Left = CInt(Panel1.Width / 2)
        If Owner Is My.Forms.m_acmain Then
            With acmain
                Label1.ForeColor = .marqclr
                Label1.Text = .marqtext
            End With
        End If
    End Sub
End Class
