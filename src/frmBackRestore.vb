Public Class frmBackRestore

    Private Sub butBackupGamedata_Click(sender As Object, e As EventArgs) Handles butBackupGamedata.Click
        txtStatus.Text = "Backup wordt verstuurd..."
        frmMain.BackupGameData()
    End Sub

    Private Sub butCancel_Click(sender As Object, e As EventArgs) Handles butCancel.Click
        Me.Close()
    End Sub

    Private Sub frmBackRestore_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        'Stop servicing license
        frmMain.TimerLicense.Enabled = False

        'retrieve and decrypt password
        If Not frmMain.ConfigData.appLicensePSK = "" Then
            Dim enc As New Simple3Des(My.Computer.Name)
            Dim plainpsk As String = enc.DecryptData(frmMain.ConfigData.appLicensePSK)
            txtLicPassphrase.Text = plainpsk
        End If
        butBackupGamedata.Enabled = txtLicPassphrase.Text <> ""

        'Select the cancel button to make sure the user doesn't activate this form without reading the info message
        butCancel.Select()
    End Sub
End Class
