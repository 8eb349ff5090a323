''' <summary>
''' Lets the user pick a puzzle image from the radio buttons in GroupBox1, or Random, and saves the
''' choice in createalarm.pimg as either a button's Name or "random". A button's name doubles as its
''' image key: Shown and the Random checkbox look the stored value up in GroupBox1.Controls, so it
''' must match a control there. Preview passes the current choice to puzzle.pimg and opens puzzle
''' modally.
''' </summary>
Public Class puzzleimages

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Each unchecked button before the checked one writes "random", and the first checked
        ' button overwrites it and stops the loop; for buttons A, B (B checked) the result is "B".
        ' With Random on, no button is checked, so "random" stays.
        For Each rbttn As RadioButton In GroupBox1.Controls
            If rbttn.Checked = True Then
                createalarm.pimg = rbttn.Name
                Exit For
            Else
                createalarm.pimg = "random"
            End If
        Next
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Closes without writing createalarm.pimg, so the earlier choice is kept.
        Me.Close()
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Try
            ' Opens the site with the browser path held in createalarm.defaultbrowser; any failure
            ' shows the address in a message instead.
            System.Diagnostics.Process.Start(createalarm.defaultbrowser, "http://www.visualpharm.com")
        Catch ex As Exception
            MsgBox("Could not open your Web browser. To visit the site please go to ""http://www.visualpharm.com.""", MsgBoxStyle.Exclamation, "Error")
        End Try
    End Sub

    Private Sub chkrandom_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkrandom.CheckedChanged
        ' Checking Random clears every image button; unchecking it rechecks the stored image, or
        ' pturtle when the stored value is "random".
        If chkrandom.Checked = True Then
            For Each rbttn As RadioButton In GroupBox1.Controls
                rbttn.Checked = False
            Next
        Else
            If createalarm.pimg <> "random" Then
                CType(GroupBox1.Controls(createalarm.pimg), RadioButton).Checked = True
            Else
                CType(GroupBox1.Controls("pturtle"), RadioButton).Checked = True
            End If
        End If
    End Sub

    Private Sub puzzleimages_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Me.Dispose()
    End Sub

    Private Sub puzzleimages_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        For Each rbttn As RadioButton In GroupBox1.Controls
            ' Hooks each image button so a click runs rbttn_mouseclick.
            AddHandler rbttn.MouseClick, AddressOf rbttn_mouseclick
        Next
    End Sub

    Private Sub rbttn_mouseclick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' Picking an image turns Random off, which checks the stored image, so the picked one is checked again.
        chkrandom.Checked = False
        CType(sender, RadioButton).Checked = True
    End Sub

    Private Sub puzzleimages_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ' Setting chkrandom here raises its CheckedChanged, which clears the image buttons.
        If createalarm.pimg = "random" Then
            chkrandom.Checked = True
        Else
            CType(GroupBox1.Controls(createalarm.pimg), RadioButton).Checked = True
        End If
    End Sub

    Private Sub bttnpuzzleprev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bttnpuzzleprev.Click
        If chkrandom.Checked = True Then
            puzzle.pimg = acmain.randompuzzle()
        Else
            ' If no button is checked, puzzle.pimg keeps its previous value.
            For Each rbttn As RadioButton In GroupBox1.Controls
                If rbttn.Checked = True Then
                    puzzle.pimg = rbttn.Name
                    Exit For
                End If
            Next
        End If
        puzzle.ShowDialog(Me)
    End Sub

End Class
