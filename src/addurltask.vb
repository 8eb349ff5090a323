Imports System.Runtime.InteropServices
Public Class addurltask

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' Whitespace-only input counts as empty. The dialog stays open with focus back in the box.
        If Trim(combourl.Text) = "" Then
            MessageBox.Show("Please enter a url.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            combourl.Focus()
            Return
        End If

        Dim burl As String = combourl.Text
        ' An address that names its scheme, such as HTTPS:// or ftp://, is kept as typed.
        If burl.Contains("://") Then
            burl = combourl.Text
        Else
            burl = "http://" & combourl.Text
        End If
        With createalarm
            ' The row shows the text as typed, Tag keeps the address to open, and Name "url" marks
            ' the task kind.
            Dim lvi As ListViewItem = .lvtasks.Items.Add(combourl.Text)
            Dim browserIcon As Icon = System.Drawing.Icon.ExtractAssociatedIcon(createalarm.defaultbrowser)
            .imglisttasks.Images.Add(browserIcon)
            ' Each add appends one image, so the new icon is the last one: with three images it is
            ' index 2.
            lvi.ImageIndex = .imglisttasks.Images.Count - 1
            lvi.Tag = burl
            lvi.Name = "url"

        End With

        ' DialogResult is set before closing so the caller of ShowDialog sees OK.
        DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub addurltask_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' The form disposes itself on close, so nothing can be read from it or its controls
        ' afterwards.
        Me.Dispose()
    End Sub

    Private Sub addurltask_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The Favorites folder is rescanned, subfolders included, every time the dialog loads.
        For Each f As WebFavorite In ScanFavorites(Environment.GetFolderPath(Environment.SpecialFolder.Favorites))
            combourl.Items.Add(f.Url)
        Next
    End Sub

    ''' <summary>
    ''' Returns one WebFavorite per .url file under the folder. One failing file aborts the whole
    ''' scan, and only its message is kept.
    ''' </summary>
    Public Function ScanFavorites(ByVal folderName As String) As Collection
        Dim result As New Collection
        If Not IO.Directory.Exists(folderName) Then Return result
        For Each fileName As String In My.Computer.FileSystem.GetFiles( _
           folderName, FileIO.SearchOption.SearchAllSubDirectories, "*.url")
            Try
                ' The favorite stays in the collection after End Using. Dispose only sets a flag,
                ' so Name and Url remain readable.
                Using favorite As New WebFavorite
                    ' Create a WebFavorite instance about 
                    ' the current .url file.
                    favorite.Load(fileName)
                    ' Add it to the Collection.
                    result.Add(favorite)
                End Using
            Catch ex As Exception
                Throw New Exception(ex.Message)
            End Try
        Next
        ' Return the Collection.
        Return result
    End Function
End Class
''' <summary>
''' Name and address read from one .url shortcut file.
''' </summary>
Public Class WebFavorite
    Implements IDisposable
    Private disposed As Boolean = False
    Public Name As String
    Public Url As String

    ''' <summary>
    ''' No resources are held; disposing only marks the instance.
    ''' </summary>
    Private Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposed Then
            If disposing Then
            End If
        End If
        Me.disposed = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        ' Suppress finalization.
        GC.SuppressFinalize(Me)
    End Sub
    ''' <summary>
    ''' Name is the file name without its extension: "News.url" gives "News". Lines split on CRLF
    ''' only, and the first line starting with "URL=" wins. Without one, Url is left as it was.
    ''' </summary>
    Public Sub Load(ByVal fileName As String)

        ' Evaluate the file name.
        Dim info As New System.IO.FileInfo(fileName)
        ' Assign the file name (without extension) 
        ' to the Name variable.
        Name = info.Name.Substring(0, info.Name.Length _
           - info.Extension.Length)

        ' Only IO errors are rewrapped here; other exceptions pass through unchanged.
        Try
            ' Read all of the URL file contents.
            Dim txt As String = My.Computer.FileSystem.ReadAllText( _
               fileName)
            ' Split the contents of the url file 
            ' into a String array.
            Dim lines() As String = txt.Split(New String() {vbCrLf}, _
               System.StringSplitOptions.RemoveEmptyEntries)
            ' Walk trough the split array.
            For Each line As String In lines
                ' Verify whether current line is the one 
                ' we are interested in.
                If line.StartsWith("URL=") Then
                    ' Extract the Url.
                    Url = line.Substring(4)
                    Exit For
                End If
            Next
        Catch ex As System.IO.IOException
            Throw New Exception(ex.Message)
        End Try
    End Sub

End Class
