Public Class frmConfirm

    ''' <summary>
    ''' A Yes with "Don't ask me again" ticked turns the question off; holding Shift at launch
    ''' turns it back on.
    ''' </summary>
    Private Sub btnYes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnYes.Click
        If chkDontAsk.Checked = True Then
            My.Settings.showConfirm = False
        End If
    End Sub
End Class
