Public Class frmEdit

    ''' <summary>
    ''' A cell still in edit mode is committed, so OK returns what was typed last.
    ''' </summary>
    Private Sub butOK_Click(sender As Object, e As EventArgs) Handles butOK.Click
        GridPlayer.EndEdit()
    End Sub
End Class
