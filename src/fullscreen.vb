''' <summary>
''' Shows a full-screen clock that drives the main form acmain. On load the digit label takes its
''' colour from settings. Its pixel font then shrinks one step at a time from half the form height
''' (an 800-pixel form tries 399 first) until "00:00 AM" measures narrower than the form. The label
''' is then centred, Button1 focused and acmain.updatefs called. Keys S, Escape, Space and M click
''' acmain's create-alarm, alarm-off, snooze and manage-alarms toolbar buttons. Arrows, Space and
''' Return are flagged as input keys so navigation does not consume them. Button1 shows or minimizes
''' acmain according to its own caption; exit closes this form, restores acmain and unchecks mnufs.
''' </summary>
Public Class fullscreen

    Dim sdown As Boolean = False
    Dim mdown As Boolean = False
    Dim hdown As Boolean = False
    Private Sub bttnexit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bttnexit.Click
        Me.Close()
        With acmain
            .WindowState = FormWindowState.Normal
            .Show()
            .mnufs.Checked = False
        End With
    End Sub

    Private Sub fullscreen_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.DoubleClick
        With acmain
            .Show()
            .WindowState = FormWindowState.Normal
        End With
    End Sub

    Private Sub fullscreen_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.M
                mdown = True
            Case Keys.S
                sdown = True
            Case Keys.H
                hdown = True
        End Select

        With acmain
            If e.KeyCode = Keys.S Then
                .tsbcreatealarm.PerformClick()
            End If

            If e.KeyCode = Keys.Escape Then
                .tsbalarmoff2.PerformClick()
            End If

            If e.KeyCode = Keys.Space Then
                .tsbsnooze.PerformClick()
            End If

            If e.KeyCode = Keys.M Then
                .tsbmanagealarms.PerformClick()
            End If
        End With
        e.Handled = True
    End Sub

    Private Sub fullscreen_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress

        e.Handled = True
    End Sub

    Private Sub fullscreen_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        If e.KeyCode = Keys.M Then
            mdown = False
        End If
        If e.KeyCode = Keys.S Then
            sdown = False
        End If

        If e.KeyCode = Keys.H Then
            hdown = False
        End If
        e.Handled = True

  
    End Sub

 

    Public Sub fullscreen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        lbldigits.ForeColor = My.Settings.digitcolor

        Dim fontsize As Single = Me.Height / 2
        Dim mWidth As Integer
        Dim font As Font
        Dim gfx As Graphics
        Do
            fontsize -= 1
            font = New Font(lbldigits.Font.FontFamily, fontsize, GraphicsUnit.Pixel)
            lbldigits.Font = font
            gfx = lbldigits.CreateGraphics
            mWidth = CInt(gfx.MeasureString("00:00 AM", lbldigits.Font).Width)
            gfx.Dispose()
        Loop While mWidth >= Me.Width

        Dim newlocation As Point

        newlocation.X = Me.Width / 2 - lbldigits.Width / 2
        newlocation.Y = Me.Height / 2 - lbldigits.Height / 2

        lbldigits.Location = newlocation

        Button1.Focus()
        acmain.updatefs()

    End Sub
    Private Sub bttnexit_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles bttnexit.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            e.Handled = True
        End If

    End Sub


    Private Sub bttnshowmain_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs)

    End Sub

    Private Sub fullscreen_PreviewKeyDown(sender As Object, e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles Me.PreviewKeyDown

        Select Case e.KeyCode
            Case Keys.Left, Keys.Up, Keys.Right, Keys.Down, Keys.Space, Keys.Return
                e.IsInputKey = True
        End Select
    End Sub

    Private Sub bttnshowmain_PreviewKeyDown(sender As Object, e As System.Windows.Forms.PreviewKeyDownEventArgs)
    End Sub

 

    Private Sub bttnexit_PreviewKeyDown(sender As Object, e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles bttnexit.PreviewKeyDown
        Select Case e.KeyCode
            Case Keys.Left, Keys.Up, Keys.Right, Keys.Down, Keys.Space, Keys.Return
                e.IsInputKey = True
        End Select
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Dim buttxt As String = Button1.Text
        If buttxt = "Show main window" Then

            With acmain
                .WindowState = FormWindowState.Normal
                .Show()
                Button1.Text = "Hide main window"
            End With
        ElseIf buttxt = "Hide main window" Then
            acmain.WindowState = FormWindowState.Minimized
            Button1.Text = "Show main window"
        End If
    End Sub
End Class
