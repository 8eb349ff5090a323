Imports System.Net
Imports System.Diagnostics
Imports Microsoft.VisualBasic.ApplicationServices
''' <summary>
''' A dialog that downloads the installer for a new version through one shared web client, shows its
''' progress, and on success can start the installer and end the program.
''' </summary>
Public Class newversion

    ''' <summary>
    ''' WithEvents connects this client to the progress and completion handlers below; the cancel
    ''' button disposes of it.
    ''' </summary>
    Private WithEvents Client As New WebClient With {.Credentials = New NetworkCredential("USERNAME", "PASSWORD")} 'my client used to download file

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Client.Dispose() 'dispose of web client
        Me.Close()
    End Sub


    Private Sub bttnupdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bttnupdate.Click
        'Download installer file (new version) and save it to Temp folder
        Dim downloadloc As New Uri(My.Settings.updateserver & "securedownloads/ctimerdx.exe")
        ' DownloadFileAsync returns at once and reports back through DownloadProgressChanged and
        ' DownloadFileCompleted. The completion handler starts the file from this same Temp path,
        ' so the two paths must stay identical.
        Client.DownloadFileAsync(downloadloc, My.Computer.FileSystem.SpecialDirectories.Temp.ToString & "\" & "awesome.exe")

        ' With both buttons disabled, the user cannot cancel or start a second download while one
        ' runs; only the completion handler closes the dialog afterwards.
        Me.Cancel_Button.Enabled = False
        Me.bttnupdate.Enabled = False
        Me.Cursor = Cursors.WaitCursor 'Set cursor to wait busy one

        Me.pnlprogress.Visible = True

    End Sub


    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        'Open changelog page on default browser

        Try
            ' Any exception raised while starting the browser falls to the message box below,
            ' which shows the address instead.
            Process.Start(createalarm.defaultbrowser, "http://www.vendor.example/cool_timer_deluxe.shtml")
        Catch ex As Exception
            MsgBox("Could not open your Web browser. To visit the site please go to ""http://www.vendor.example/cool_timer_deluxe.shtml.""", vbExclamation + vbOKOnly, "Error")
        End Try

    End Sub

    Private Sub Client_DownloadFileCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs) Handles Client.DownloadFileCompleted

        Me.Cursor = Cursors.Default 'restore default cursor

        ' A cancelled or failed download closes the dialog without starting anything.
        If e.Cancelled OrElse e.Error IsNot Nothing Then
            MessageBox.Show("The new version could not be downloaded. Please try again later.", "Download Failed", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Me.Close()
            Me.Dispose()
            Return
        End If

        ' Fills the bar even if the last progress event reported less than 100.
        Me.ProgressBar1.Value = 100

        Dim msgclose As DialogResult
        msgclose = MessageBox.Show("Click OK to close the program and install the new version.", "Download Complete", MessageBoxButtons.OKCancel, MessageBoxIcon.Information)
        If msgclose = Windows.Forms.DialogResult.Cancel Then
            Me.Close()
            Me.Dispose()
        Else
            ' End stops the whole program right after the installer starts, as the message above
            ' tells the user.
            Process.Start(My.Computer.FileSystem.SpecialDirectories.Temp.ToString & "\" & "awesome.exe")
            End
        End If


    End Sub


    Private Sub Client_DownloadProgressChanged(ByVal sender As Object, ByVal e As System.Net.DownloadProgressChangedEventArgs) Handles Client.DownloadProgressChanged
        Me.ProgressBar1.Value = e.ProgressPercentage 'update progress bar
    End Sub
End Class
