Imports System.Security.Cryptography

Public Class StartTests

    <Fact>
    Public Sub SettingsDefaultsAreWrittenAndReadBack()
        ' StartMain is called only for its setup, and the config is read fresh below.
        StartMain()
        Dim cfg As ConfigType = ConfigType.ReadConfig()
        Assert.Equal(100, cfg.PrintZoom)
        ' Reading the defaults leaves no file at the configured path with its backslashes taken as
        ' separators.
        Assert.False(IO.File.Exists(ConfigType.ConfigFileName().Replace("\", "/")))
        cfg.PrintZoom = 80
        cfg.ShowRefused = False
        cfg.APIUrl = "http://127.0.0.1:9999/"
        ' WriteConfig followed by ReadConfig has to round-trip each changed field.
        cfg.WriteConfig()
        Dim back As ConfigType = ConfigType.ReadConfig()
        Assert.Equal(80, back.PrintZoom)
        Assert.False(back.ShowRefused)
        Assert.Equal("http://127.0.0.1:9999/", back.APIUrl)
        ' The written file starts with the config version line.
        Assert.StartsWith("ConfigVersion=" & frmMain.cConfigVersion, IO.File.ReadAllText(ConfigType.ConfigFileName()))
    End Sub

    <Fact>
    Public Sub Simple3DesRoundTripAndWrongKey()
        ' The same key decrypts the text back, tab included; a different key fails with a
        ' CryptographicException or a subtype, which ThrowsAny allows.
        Dim sCipher As String = New Simple3Des("sleutel").EncryptData("Organisator" & vbTab & "Wedstrijd")
        Assert.Equal("Organisator" & vbTab & "Wedstrijd", New Simple3Des("sleutel").DecryptData(sCipher))
        Assert.ThrowsAny(Of CryptographicException)(Function() New Simple3Des("andere sleutel").DecryptData(sCipher))
    End Sub

    <Fact>
    Public Sub LicenceIsRefusedWithoutFileAndWithWrongPassphrase()
        Dim main As frmMain = StartMain()
        Using closer As New DialogCloser(Function(f) DialogResult.OK)
            ' With no licence file, decoding fails, an error dialog is shown and logged, the tabs
            ' are disabled, and the title and label mark the program as not registered.
            Assert.False(main.LicenseDecoding())
            Assert.Contains("Licentie error", String.Join("|", closer.Texts))
            Assert.Contains("License; No license file found", LogText())
        End Using
        Assert.False(main.tabMain.Enabled)
        Assert.Equal("Niet geregistreerd", main.GameTypeLabel.Text)
        Assert.Contains("JalmeRix Secretariaat", main.Text)

        ' The licence text is encrypted with one passphrase, while the stored passphrase,
        ' encrypted with the machine name, is a different one, so decoding fails on the password.
        main.ConfigData.LicenseHash = New Simple3Des("juiste code").EncryptData("Org" & vbTab & "Game" & vbTab & "Loc" & vbTab & "1" & vbTab & "2026" & vbTab & "20200101,20991231")
        main.ConfigData.appLicensePSK = New Simple3Des(Environment.MachineName).EncryptData("verkeerde code")
        Using closer As New DialogCloser(Function(f) DialogResult.OK)
            Assert.False(main.LicenseDecoding())
            Assert.Contains("Licentie error", String.Join("|", closer.Texts))
            Assert.Contains("License; License could not be read or wrong password", LogText())
        End Using
        ' A failed licence also disables the import menu.
        Assert.False(main.ImportToolStripMenuItem.Enabled)
    End Sub

    <Fact>
    Public Sub SettingsDialogSavesAndAppliesTheSettings()
        Dim main As frmMain = StartMain()
        ' The settings form is answered by setting its fields and clicking its own OK, so its save
        ' path runs; the licence check that follows opens an error dialog, which the last branch
        ' answers with OK.
        Using closer As New DialogCloser(Function(f)
                                             If TypeOf f Is frmSettings Then
                                                 Dim settings As frmSettings = CType(f, frmSettings)
                                                 ' Started from the menu, the settings dialog opens
                                                 ' on its first tab.
                                                 Assert.Equal(0, settings.TabControl1.SelectedIndex)
                                                 settings.nudPrintZoom.Value = 80
                                                 settings.chkShowRefused.Checked = False
                                                 settings.txtLicensePassphrase.Text = "secretariaat"
                                                 ClickOn(settings.butOK)
                                                 Return DialogResult.None
                                             End If
                                             Return DialogResult.OK
                                         End Function)
            ClickOn(main.InstellingenToolStripMenuItem)
            Assert.Contains("Licentie error", String.Join("|", closer.Texts))
        End Using
        Assert.Equal(80, main.ConfigData.PrintZoom)
        ' Turning ShowRefused off hides the W column and caps the refused count at 0.
        Assert.False(main.GameGrid.Columns(frmMain.ggColumnW).Visible)
        Assert.Equal(0D, main.nudRefused.Maximum)
        Dim saved As ConfigType = ConfigType.ReadConfig()
        Assert.Equal(80, saved.PrintZoom)
        ' The passphrase is saved encrypted with the machine name as key and decrypts back with
        ' it.
        Assert.Equal("secretariaat", New Simple3Des(Environment.MachineName).DecryptData(saved.appLicensePSK))
    End Sub

    <Fact>
    Public Sub MissingDocumentationIsReported()
        Dim main As frmMain = StartMain()
        ClickOn(main.DocumentatieToolStripMenuItem)
        ' A missing documentation file is logged rather than raised.
        Assert.Contains("3; JalmeRix-Documentatie.pdf niet gevonden", LogText())
    End Sub

    <Fact>
    Public Sub AboutDialogOpensTheLicenceTab()
        Dim main As frmMain = StartMain()
        Dim iTab As Integer = -1
        Using closer As New DialogCloser(Function(f)
                                             If TypeOf f Is frmAbout Then
                                                 Assert.Contains("3.4.3.0", CType(f, frmAbout).labVersion.Text)
                                                 ClickOn(CType(f, frmAbout).butLicense)
                                                 Return DialogResult.None
                                             End If
                                             If TypeOf f Is frmSettings Then iTab = CType(f, frmSettings).TabControl1.SelectedIndex
                                             Return DialogResult.Cancel
                                         End Function)
            ' The about dialog's licence button opens the settings on tab 3, and AppStatus is 0
            ' again afterwards.
            ClickOn(main.AboutToolStripMenuItem)
        End Using
        Assert.Equal(3, iTab)
        Assert.Equal(0, main.AppStatus)
    End Sub

    <Fact>
    Public Sub TextEncryptedWithTheDocumentedDerivationDecrypts()
        ' The key is the SHA-1 of the passphrase's UTF-16 bytes; ReDim Preserve widens those 20
        ' bytes to the 24 of a three-key TripleDES key, with zeros at the end.
        Dim des As New TripleDESCryptoServiceProvider
        Dim keyHash() As Byte = New SHA1CryptoServiceProvider().ComputeHash(Text.Encoding.Unicode.GetBytes("sleutel"))
        ReDim Preserve keyHash(23)
        ' The IV is the first 8 bytes of the SHA-1 of an empty string, so it is the same for every
        ' passphrase.
        Dim ivHash() As Byte = New SHA1CryptoServiceProvider().ComputeHash(Text.Encoding.Unicode.GetBytes(""))
        ReDim Preserve ivHash(7)
        des.Key = keyHash
        des.IV = ivHash
        Dim plain() As Byte = Text.Encoding.Unicode.GetBytes("Organisator" & vbTab & "Wedstrijd")
        ' Simple3Des has to read Base64 of UTF-16 plaintext encrypted this way.
        Dim sCipher As String = Convert.ToBase64String(des.CreateEncryptor().TransformFinalBlock(plain, 0, plain.Length))
        Assert.Equal("Organisator" & vbTab & "Wedstrijd", New Simple3Des("sleutel").DecryptData(sCipher))
    End Sub

    <Fact>
    Public Sub FileThatIsNoLicenceIsRefusedAndTheProgramStartsAgain()
        Dim main As frmMain = StartMain()
        ' A plain text file, which cannot decrypt, is offered as the licence file.
        Dim sFile As String = IO.Path.Combine(ConfigHome, "geen.lic")
        IO.Directory.CreateDirectory(ConfigHome)
        IO.File.WriteAllText(sFile, "Dit is geen licentie")
        Using closer As New DialogCloser(Function(f)
                                             If TypeOf f Is frmSettings Then
                                                 CType(f, frmSettings).txtLicenseFile.Text = sFile
                                                 CType(f, frmSettings).txtLicensePassphrase.Text = "secretariaat"
                                                 ClickOn(CType(f, frmSettings).butOK)
                                                 Return DialogResult.None
                                             End If
                                             Return DialogResult.OK
                                         End Function)
            ClickOn(main.LicentieToolStripMenuItem)
            Assert.Contains("Licentie error", String.Join("|", closer.Texts))
        End Using
        Assert.Contains("License; License could not be read or wrong password", LogText())
        ' The chosen path is saved even though the licence is refused.
        Assert.Equal(sFile, ConfigType.ReadConfig().appLicenseFile)
        Assert.False(main.tabMain.Enabled)

        ' Reloading the saved config and raising OnShown repeats the start-up check, which fails
        ' again and sets AppStatus to 11.
        main.ConfigData = ConfigType.ReadConfig()
        Using closer As New DialogCloser(Function(f) DialogResult.OK)
            RaiseOn(main, "OnShown")
            Assert.Contains("Licentie error", String.Join("|", closer.Texts))
        End Using
        Assert.Equal(11, main.AppStatus)
    End Sub

    <Fact>
    Public Sub LicenceTimerChecksOnlyWhileIdleAndTheApiMenuFollows()
        Dim main As frmMain = StartMain()
        ' With AppStatus 2 the timer tick shows no dialog and leaves the status alone; at 0 it
        ' runs the licence check.
        main.AppStatus = 2
        Using closer As New DialogCloser(Function(f) DialogResult.OK)
            RaiseOn(main.TimerLicense, "OnTick")
            Assert.Empty(closer.Texts)
        End Using
        Assert.Equal(2, main.AppStatus)

        main.AppStatus = 0
        main.APIToolStripMenuItem.Available = True
        Using closer As New DialogCloser(Function(f) DialogResult.OK)
            RaiseOn(main.TimerLicense, "OnTick")
            Assert.Contains("Licentie error", String.Join("|", closer.Texts))
        End Using
        ' The failed check sets the status to 11 and hides the API menu that was made available
        ' before.
        Assert.Equal(11, main.AppStatus)
        Assert.False(main.APIToolStripMenuItem.Available)
    End Sub
End Class
