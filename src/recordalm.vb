Imports System.Text
Imports System.Runtime.CompilerServices
Imports System.Media
Public Class recordalm
    Private i As Integer
    Public recfilename As String = ""

    Public Declare Auto Function GetShortPathName Lib "kernel32.dll" (ByVal lpszLongPath As String, ByVal lpszShortPath As StringBuilder, ByVal cchBuffer As Integer) As Integer
    Private Declare Function mciSendString Lib "winmm.dll" Alias "mciSendStringA" (ByVal command As String, ByVal buffer As System.Text.StringBuilder, ByVal bufferSize As Integer, ByVal hwndCallback As IntPtr) As Integer
    ''' <summary>
    ''' Raises an exception when GetShortPathName returns 0 instead of returning an empty path.
    ''' </summary>
    Private Function ConvertLongPathToShort(ByVal longPathName As String) As String
        ' Setup the arguments for the API call
        Dim shortPathName As New StringBuilder(1024)
        ' Call the API
        Dim apiReturn As Integer = GetShortPathName(longPathName, shortPathName, 1024)
        ' Check for a success and then return
        If apiReturn <> 0 Then Return shortPathName.ToString()
        ' Throw an exception if we did not get a return
        Throw New Exception("Failed to return a short path")
    End Function
    Private WithEvents player As New SoundPlayer()
    Private Sub brecord_Click(sender As System.Object, e As System.EventArgs) Handles brecord.Click
        bstop.Enabled = True
        bplay.Enabled = False
        ' A second click would uncheck the button while it records, so it waits for Stop.
        brecord.Enabled = False

        Try
            'Tell the MCI to open a new sound file and record it
            Dim sndReturnOpen As Integer
            ' The alias "capture" names this buffer for the later record, save and close commands,
            ' so all of them must use the same alias.
            sndReturnOpen = mciSendString("open new type waveaudio alias capture", Nothing, 0, 0)
            If sndReturnOpen <> 0 Then Throw New System.ApplicationException(sndReturnOpen.ToString())

            'Start Capture
            Dim sndReturnCapture As Integer
            sndReturnCapture = mciSendString("record capture", Nothing, 0, 0)

            'If the second call failed, then throw an Application exception with the error
            If (sndReturnCapture) Then
                Throw New System.ApplicationException(sndReturnCapture.ToString())
            End If

            'If the code gets this far, modify the "result" label to show recording
            Label1.Text = "Recording..."
        Catch exp As Exception
            'If any exception was thrown (does not apply to, for example, permission issues)
            'then show a messagebox        
            MessageBox.Show("There was an error initializing the recording. The error returned was: " + System.Environment.NewLine + System.Environment.NewLine + exp.Message, "Error Recording Sound")
        End Try
        Timer1.Start()
        pb.Visible = True
    End Sub

    Private Sub bstop_Click(sender As System.Object, e As System.EventArgs) Handles bstop.Click
        bstop.Enabled = False
        ' Stop serves two roles: brecord is a check button, so Checked set means a recording is
        ' running; otherwise the click stops playback.
        If brecord.Checked = True Then
            bplay.Enabled = True
            bok.Enabled = True
            brecord.Checked = False
            brecord.Enabled = True
            Try

                'Create the directory where we will store our wave files
                If IO.Directory.Exists(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) + "\CTDSounds\") = False Then
                    IO.Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) + "\CTDSounds\")
                End If

                ' If it is the first time, use the default name
                ' If not get choose a unique name
                If recfilename = "" Then
                    ' ToFileTime yields a digits-only count of 100 ns ticks, giving a distinct
                    ' name per dialog. Once set, later recordings in this dialog overwrite the
                    ' same file.
                    recfilename = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) + "\CTDSounds\" + Date.Now.ToFileTime().ToString() + ".wav"
                End If

                ' MCI splits its command string on spaces, so the path is wrapped in quotes to
                ' keep a folder or file name that contains spaces as one argument.
                Dim quotedpath As String = """" + recfilename + """"

                ' Save - MCI saves to the current directory (My Documents)
                Dim sndReturnSave As Integer
                sndReturnSave = mciSendString("save capture " + quotedpath, Nothing, 0, 0)

                ' Close - used to close the MCI instance
                Dim sndReturnClose As Integer
                sndReturnClose = mciSendString("close capture", Nothing, 0, 0)

                'If either call failed, then throw an Application exception with the error
                If (sndReturnSave <> 0 Or sndReturnClose <> 0) Then
                    Dim sndErr As Integer
                    sndErr = If(sndReturnSave <> 0, sndReturnSave, sndReturnClose)
                    Throw New System.ApplicationException(sndErr.ToString())
                End If

                'If the code gets this far and the prevoius call did not fail
                Label1.Text = "Recording saved."

                'Catch any exception that may be thrown, especially with permission issues
            Catch exp As Exception
                ' Nothing was saved, so OK has no file to hand back.
                recfilename = ""
                MessageBox.Show("There was an error recording the sound. The error returned was: " + System.Environment.NewLine + System.Environment.NewLine + exp.Message, "Error Recording Sound")
            End Try

            Timer1.Stop()
            Timer1.Dispose()
            pb.Visible = False
        Else
            player.Stop()
        End If
    End Sub

    Private Sub bplay_Click(sender As System.Object, e As System.EventArgs) Handles bplay.Click
        Try
            bstop.Enabled = True
            ' A new player is built on each click so it loads the file as last saved. Play returns
            ' at once, which lets Stop interrupt it.
            player = New SoundPlayer(recfilename)
            player.Play()
        Catch exp As Exception
            'If any exception is thrown, shwo a messagebox
            MessageBox.Show("There was an error playing the recorded file. The error returned was: " + System.Environment.NewLine + System.Environment.NewLine + exp.Message, "Error Playing Sound")
        End Try


    End Sub

    Private Sub bok_Click(sender As System.Object, e As System.EventArgs) Handles bok.Click
        ' An empty name means nothing was saved, so OK is only reported once a file exists.
        If recfilename <> "" Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Else
            MessageBox.Show("Nothing was recorded", "Information", MessageBoxButtons.OK, MessageBoxIcon.Information)

        End If
        Me.Close()
    End Sub
    Private Sub recordalm_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' A recording still running when the dialog closes is closed with it.
        If brecord.Checked Then mciSendString("close capture", Nothing, 0, 0)
    End Sub
    Private Sub bcancel_Click(sender As System.Object, e As System.EventArgs) Handles bcancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub recordalm_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ToolStripct.Renderer = New CustomRenderer
    End Sub

    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        ' With the default Maximum of 100, ten ticks make one cycle before the value wraps to 0.
        ' Maximum must be a multiple of 10, or i skips past it and Value goes out of range.
        i += 10
        With pb
            .Value = i
            If i = .Maximum Then
                i = 0
            End If
        End With
    End Sub
End Class
