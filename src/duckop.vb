''' <summary>
''' Collects a kill count and a speed choice, either storing them on createalarm when OK is pressed
''' or handing them to the duck form for a modal preview.
''' </summary>
Public Class duckop

    Private Sub bttnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bttnOK.Click
        ' With no item selected, CInt of Nothing gives 0 kills.
        createalarm.kills = CInt(cmbokills.SelectedItem)
        ' A checked fast option maps to speed 0, unchecked to 1.
        Select Case rbttnfast.Checked
            Case False
                createalarm.duckspeed = 1
            Case True
                createalarm.duckspeed = 0
        End Select
        Me.Close()
    End Sub

    Private Sub duckop_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Me.Dispose()
    End Sub

    Private Sub bttnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bttnCancel.Click
        Me.Close()
    End Sub

    Private Sub bttnpuzzleprev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bttnpuzzleprev.Click
        ' Same mapping as OK, but written only to duck, so a preview leaves createalarm unchanged.
        duck.killsreq = CInt(cmbokills.SelectedItem)
        Select Case rbttnfast.Checked
            Case False
                duck.speed = 1
            Case True
                duck.speed = 0
        End Select
        duck.preview = True
        duck.ShowDialog()
    End Sub
End Class
