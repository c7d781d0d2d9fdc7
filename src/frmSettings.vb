''' <summary>
''' Loads frmMain.ConfigData into the controls when shown and writes them back on OK, saving the
''' settings file and, through frmMain.WriteInventoryDBFile, the parcours settings grid. The licence
''' passphrase is kept encrypted with Simple3Des keyed on the computer name, shown decrypted, and
''' encrypted again only when it or the licence file differs from what was shown. That change then
''' reruns frmMain's licence load, decode and menu steps at once.
''' </summary>
Public Class frmSettings

    ' The passphrase as shown, to see whether OK changes it.
    Private sShownPassphrase As String = ""

    ''' <summary>
    ''' Shows the settings of frmMain.ConfigData; the licence fields are filled by LicenseDecoding.
    ''' </summary>
    Private Sub frmSettings_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Dim cfg As ConfigType = frmMain.ConfigData
        ' A NumericUpDown throws on a Value outside Minimum..Maximum, so a stored value beyond the
        ' range shows as the nearest bound, and OK saves that bound.
        nudPrintZoom.Value = Math.Max(nudPrintZoom.Minimum, Math.Min(nudPrintZoom.Maximum, cfg.PrintZoom))
        chkSelectPrinterDialog.Checked = cfg.SelectPrinterDialog
        ' Index 1 means CSV version 2; any other stored version shows as index 0, and OK, writing
        ' SelectedIndex + 1, saves it as 1.
        comboImportVersion.SelectedIndex = If(cfg.ImportVersionCSV = 2, 1, 0)
        chkShowRefused.Checked = cfg.ShowRefused
        chkAutoHidePoints.Checked = cfg.AutoHidePoints
        nudLogLevel.Value = Math.Max(0, Math.Min(7, cfg.loglevel))
        nudDisplayLevel.Value = Math.Max(0, Math.Min(7, cfg.displaylevel))
        txtAPIUrl.Text = cfg.APIUrl
        txtLicenseFile.Text = cfg.appLicenseFile
        txtLicensePassphrase.Text = ""
        sShownPassphrase = ""
        If cfg.appLicensePSK <> "" Then
            Try
                ' With the computer name as key, a passphrase stored on another computer can fail
                ' to decrypt; it is then logged and the field stays empty.
                txtLicensePassphrase.Text = New Simple3Des(My.Computer.Name).DecryptData(cfg.appLicensePSK)
                sShownPassphrase = txtLicensePassphrase.Text
            Catch ex As System.Security.Cryptography.CryptographicException
                WriteLogging(frmMain.cSyslogError, "Settings; Stored license password could not be read", "JalmeRix.Log", MessageBoxIcon.None, MessageBoxButtons.OK, True)
            End Try
        End If
    End Sub

    Private Sub butLicenseFile_Click(sender As Object, e As EventArgs) Handles butLicenseFile.Click
        If OpenLicenseFile.ShowDialog() = DialogResult.OK Then txtLicenseFile.Text = OpenLicenseFile.FileName
    End Sub

    ''' <summary>
    ''' Stores the screen in ConfigData and the settings file, the parcours settings in the game
    ''' database, and checks a changed licence file or passphrase at once.
    ''' </summary>
    Private Sub butOK_Click(sender As Object, e As EventArgs) Handles butOK.Click
        ' Commits a cell still being edited so WriteInventoryDBFile gets its value.
        gridGameSettings.EndEdit()
        Dim cfg As ConfigType = frmMain.ConfigData
        cfg.PrintZoom = CInt(nudPrintZoom.Value)
        cfg.SelectPrinterDialog = chkSelectPrinterDialog.Checked
        cfg.ImportVersionCSV = comboImportVersion.SelectedIndex + 1
        cfg.ShowRefused = chkShowRefused.Checked
        cfg.AutoHidePoints = chkAutoHidePoints.Checked
        cfg.loglevel = CInt(nudLogLevel.Value)
        cfg.displaylevel = CInt(nudDisplayLevel.Value)
        cfg.APIUrl = txtAPIUrl.Text

        Dim blnLicenseChanged As Boolean = cfg.appLicenseFile <> txtLicenseFile.Text Or sShownPassphrase <> txtLicensePassphrase.Text
        cfg.appLicenseFile = txtLicenseFile.Text
        If blnLicenseChanged Then
            ' An emptied field stores an empty PSK instead of an encrypted empty string.
            cfg.appLicensePSK = If(txtLicensePassphrase.Text = "", "", New Simple3Des(My.Computer.Name).EncryptData(txtLicensePassphrase.Text))
        End If
        cfg.WriteConfig()
        WriteLogging(frmMain.cSyslogInformational, "Settings; Settings saved", "JalmeRix.Log", MessageBoxIcon.None, MessageBoxButtons.OK, True)

        frmMain.WriteInventoryDBFile(False, "")
        If blnLicenseChanged Then
            cfg.LicenseHash = ""
            frmMain.LoadLicenseFile()
            frmMain.LicenseDecoding(True)
            frmMain.ShowAPIMenu()
        End If
        DialogResult = DialogResult.OK
    End Sub

End Class
