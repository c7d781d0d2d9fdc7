Imports System.Drawing.Printing
Imports System.Threading

Imports JalmeRix.frmSettings
Imports System.IO
Imports System.IO.Compression

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds the game list from column 0 of each settings-grid row; when that grid has no rows,
    ''' comboGame keeps whatever items it already held.
    ''' </summary>
    Private Sub FillCombos()
        If frmSettings.gridGameSettings.RowCount > 0 Then
            comboGame.Items.Clear()
            For intteller As Integer = 0 To (frmSettings.gridGameSettings.RowCount - 1)
                comboGame.Items.Add(frmSettings.gridGameSettings.Item(0, intteller).Value)
            Next
        End If

        ' The player list is refilled even when the game list was left unchanged.
        FillPlayerCombo()

        If Me.Visible = True Then StatusStrip1.Items(0).Text = "Ready" 'After first creation of the form, the statusstrip might not exist yet.
    End Sub

    ''' <summary>
    ''' Nothing is caught here, so any exception from the decrypt or encrypt call reaches the
    ''' caller. The returned value is ciphertext under cAPIHashPSK, not the plaintext licence key.
    ''' </summary>
    Public Function PrepAPIPasswordHash() As String
        ' De licentie PSK is 3DES encrypt met als basis de computername
        ' We decrypten eerst de Licentie PSK om het plaintext Licentie PSK te krijgen
        Dim LicPSK As String

        ' The stored key is bound to this computer's name, so renaming the machine changes the key
        ' used to unwrap it.
        Dim g As New Simple3Des(My.Computer.Name)
        LicPSK = g.DecryptData(ConfigData.appLicensePSK)

        ' We encrypten de mee te sturen hash met als basis  de cAPIHashPSK.
        Dim APIhash As String
        Dim f2 As New Simple3Des(cAPIHashPSK)
        APIhash = f2.EncryptData(LicPSK)

        Return APIhash
    End Function

    ''' <summary>
    ''' Only copies the file's raw text into ConfigData.LicenseHash; decrypting and checking it is
    ''' left to LicenseDecoding. If the file is missing or no key is set, LicenseHash keeps its
    ''' previous value.
    ''' </summary>
    Public Sub LoadLicenseFile()
        ' Load licence file
        If My.Computer.FileSystem.FileExists(ConfigData.appLicenseFile) = True Then
            If ConfigData.appLicensePSK <> "" Then ' Test wether we can decrypt the file
                Try
                    ConfigData.LicenseHash = My.Computer.FileSystem.ReadAllText(ConfigData.appLicenseFile)
                Catch ex As System.Security.Cryptography.CryptographicException
                    MsgBox("De licentie file kon niet worden geladen", MsgBoxStyle.Exclamation, "Licentie error")
                    modFileLogging.WriteLogging(3, "License; License could not be read", "JalmeRix.Log", MessageBoxIcon.None, MessageBoxButtons.OK, False)
                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' Checks the stored licence and switches the form between licensed and unlicensed mode.
    ''' Returns True only when both decryptions succeed and today falls inside the licence period.
    ''' iLog adds informational log lines, while failures are logged and shown in a message box
    ''' either way.
    ''' </summary>
    Public Function LicenseDecoding(Optional iLog As Boolean = False) As Boolean
        ' Decode license but don't use the Password of the form as it could be wrong. Normal use ConfigData.appLicensePSK
        TimerLicense.Enabled = False ' Stop the timer now license is loading or checking.
        frmSettings.txtLicActive.BackColor = Color.Red ' Solid red means loading of license.

        Dim licok As Boolean = False
        ' AppStatus stays 11 unless the licence passes; the title-bar branch further down tests it
        ' to choose between the registered and unregistered look.
        AppStatus = 11
        If ConfigData.LicenseHash <> "" Then ' Is there is a license?
            If ConfigData.appLicensePSK <> "" Then ' Test wether we can decrypt the file
                Try ' Try to decrypt license file
                    Dim ENGHash As String
                    Dim DecryptHash As String
                    Dim LicInfo() As String
                    Dim LicPeriod() As String
                    Dim cDateStr As String
                    Dim cDateNum As Integer
                    Dim nDateFrom As Integer
                    Dim nDateTo As Integer

                    ' Two-stage key: the stored licence key is unwrapped with the computer name,
                    ' and the result is the key for the licence text itself. A failure in this
                    ' step lands in the outer handler, one in the licence text lands in the inner
                    ' handler.
                    Dim t1 As New Simple3Des(My.Computer.Name)
                    Dim lpsk As String = t1.DecryptData(ConfigData.appLicensePSK)

                    Dim t As New Simple3Des(lpsk)
                    Try ' Try to read the license
                        ENGHash = ConfigData.LicenseHash

                        DecryptHash = t.DecryptData(ENGHash)

                        ' The plaintext is tab-separated; fields 0 to 5 must be present, and field
                        ' 5 holds the validity period as from,to.
                        LicInfo = DecryptHash.Split(Chr(9))
                        frmSettings.txtOrganizer.Text = LicInfo(0)
                        frmSettings.txtGame.Text = LicInfo(1)
                        frmSettings.txtGameLocation.Text = LicInfo(2)
                        frmSettings.txtGameID.Text = LicInfo(3)
                        frmSettings.txtGameDate.Text = LicInfo(4)
                        frmSettings.txtLicActive.Text = LicInfo(5)
                        ' Licences with fewer fields get defaults: competition True and
                        ' championship False. Season and features keep their current form values
                        ' when absent.
                        If LicInfo.Count > 6 Then
                            frmSettings.chkCompetitionGame.Checked = CBool(LicInfo(6))
                        Else
                            frmSettings.chkCompetitionGame.Checked = True
                        End If
                        If LicInfo.Count > 7 Then
                            frmSettings.chkChampionshipGame.Checked = CBool(LicInfo(7))
                        Else
                            frmSettings.chkChampionshipGame.Checked = False
                        End If
                        If LicInfo.Count > 8 Then
                            frmSettings.txtSeason.Text = LicInfo(8)
                        End If
                        If LicInfo.Count > 9 Then
                            ' Field 9 is used as an index into the feature combo's items.
                            frmSettings.comboAppFeatures.SelectedIndex = Int(LicInfo(9))
                        End If

                        LicPeriod = LicInfo(5).Split(","c)

                        nDateFrom = Int(LicPeriod(0))
                        nDateTo = Int(LicPeriod(1))

                        ' Builds today as a yyyyMMdd number. Month and day are zero-padded, so
                        ' month 3 becomes 03, the value always has eight digits and numeric order
                        ' equals calendar order. This matches the from and to numbers in field 5.
                        cDateStr = Date.Now.Year() & Date.Now.Month().ToString.PadLeft(2, "0"c) & Date.Now.Day().ToString.PadLeft(2, "0"c)
                        cDateNum = Int(cDateStr)

                        ' Both ends are inclusive, so the licence is valid on its first and last
                        ' day.
                        If cDateNum >= nDateFrom And cDateNum <= nDateTo Then
                            licok = True
                            If iLog = True Then modFileLogging.WriteLogging(7, "License; License OK", "JalmeRix.Log", MessageBoxIcon.None, MessageBoxButtons.OK, False)
                            frmSettings.txtLicActive.BackColor = Color.LightGreen
                        Else
                            frmSettings.txtLicActive.BackColor = Color.Red
                            ' An expired or not-yet-active licence is logged and reported even
                            ' when iLog is False. The fields read above stay filled in on the
                            ' settings form.
                            modFileLogging.WriteLogging(6, "License; License not yet or no longer active", "JalmeRix.Log", MessageBoxIcon.None, MessageBoxButtons.OK, False)
                            MsgBox("De licentie is niet meer of nog niet actief voor de module", MsgBoxStyle.Exclamation, "Licentie error")
                        End If

                        If iLog = True Then
                            modFileLogging.WriteLogging(7, "License; " & frmSettings.txtOrganizer.Text, "JalmeRix.Log", MessageBoxIcon.None, MessageBoxButtons.OK, False)
                            modFileLogging.WriteLogging(7, "License; " & frmSettings.txtGame.Text, "JalmeRix.Log", MessageBoxIcon.None, MessageBoxButtons.OK, False)
                            modFileLogging.WriteLogging(7, "License; " & frmSettings.txtGameLocation.Text, "JalmeRix.Log", MessageBoxIcon.None, MessageBoxButtons.OK, False)
                            modFileLogging.WriteLogging(7, "License; " & frmSettings.txtGameID.Text, "JalmeRix.Log", MessageBoxIcon.None, MessageBoxButtons.OK, False)
                            modFileLogging.WriteLogging(7, "License; " & frmSettings.txtGameDate.Text, "JalmeRix.Log", MessageBoxIcon.None, MessageBoxButtons.OK, False)
                            modFileLogging.WriteLogging(7, "License; " & frmSettings.txtLicActive.Text, "JalmeRix.Log", MessageBoxIcon.None, MessageBoxButtons.OK, False)
                            modFileLogging.WriteLogging(7, "License; Season: " & frmSettings.txtSeason.Text, "JalmeRix.Log", MessageBoxIcon.None, MessageBoxButtons.OK, False)
                            ' The competition and championship flags are logged only when the
                            ' licence carried them, so the defaults are not reported as licence
                            ' content.
                            If LicInfo.Count > 6 Then
                                modFileLogging.WriteLogging(7, "License; Competition game: " & frmSettings.chkCompetitionGame.Checked, "JalmeRix.Log", MessageBoxIcon.None, MessageBoxButtons.OK, False)
                            End If
                            If LicInfo.Count > 7 Then
                                modFileLogging.WriteLogging(7, "License; Championship game: " & frmSettings.chkChampionshipGame.Checked, "JalmeRix.Log", MessageBoxIcon.None, MessageBoxButtons.OK, False)
                            End If
                            modFileLogging.WriteLogging(7, "License; Features: " & frmSettings.comboAppFeatures.Text, "JalmeRix.Log", MessageBoxIcon.None, MessageBoxButtons.OK, False)
                        End If

                    Catch ex As System.Security.Cryptography.CryptographicException
                        ' Reached when the licence text cannot be decrypted with the unwrapped
                        ' key.
                        MsgBox("De licentie file kon niet worden geladen of het passsword is verkeerd", MsgBoxStyle.Exclamation, "Licentie error")
                        modFileLogging.WriteLogging(3, "License; License could not be read or wrong password (wrapper)", "JalmeRix.Log", MessageBoxIcon.None, MessageBoxButtons.OK, False)
                        licok = False
                    End Try
                Catch ex As System.Security.Cryptography.CryptographicException
                    ' Reached when the stored key cannot be unwrapped with the computer name.
                    MsgBox("De licentie file kon niet worden geladen of het passsword is verkeerd", MsgBoxStyle.Exclamation, "Licentie error")
                    modFileLogging.WriteLogging(3, "License; License could not be read or wrong password (decrypt)", "JalmeRix.Log", MessageBoxIcon.None, MessageBoxButtons.OK, False)
                    licok = False
                End Try
            Else
                ' A licence text is present, but no key is configured to decrypt it.
                MsgBox("Licentie password is niet opgegeven", MsgBoxStyle.Exclamation, "Licentie error")
                modFileLogging.WriteLogging(3, "License; No license password given", "JalmeRix.Log", MessageBoxIcon.None, MessageBoxButtons.OK, False)
                licok = False
            End If
        Else
            ' LicenseHash is empty, so LoadLicenseFile found no file or has stored no text yet.
            MsgBox("De licentie file kon niet worden gevonden", MsgBoxStyle.Exclamation, "Licentie error")
            modFileLogging.WriteLogging(3, "License; No license file found", "JalmeRix.Log", MessageBoxIcon.None, MessageBoxButtons.OK, False)
            licok = False
        End If

        ' Set the application functional
        If licok = True Then
            ' Only this path brings AppStatus to 0, which the title-bar check below treats as
            ' licensed.
            AppStatus = 0
            comboGame.Enabled = True
            comboPlayer.Enabled = True
            tabMain.Enabled = True
            ImportToolStripMenuItem.Enabled = True
            ExportToolStripMenuItem.Enabled = True
            UploadUitslagenToolStripMenuItem.Enabled = True
            WedstrijdStatistiekenToolStripMenuItem.Enabled = True
            PrintToolStripMenuItem.Enabled = True
            BackupToolStripMenuItem1.Enabled = True
        Else
            comboGame.Enabled = False
            comboPlayer.Enabled = False
            tabMain.Enabled = False
            ' Rows of the game being entered are discarded, so an unlicensed session shows no game
            ' data.
            GameGrid.Rows.Clear()
            BackupToolStripMenuItem1.Enabled = False
            ImportToolStripMenuItem.Enabled = False
            ExportToolStripMenuItem.Enabled = False
            UploadUitslagenToolStripMenuItem.Enabled = False
            WedstrijdStatistiekenToolStripMenuItem.Enabled = False
            PrintToolStripMenuItem.Enabled = False
        End If

        Dim blnError As Boolean

        ' Set text Titlebar
        blnError = True

        ' The title is rebuilt from scratch on every call, so repeated checks do not stack the
        ' unregistered suffix added further down.
        Me.Text = My.Application.Info.Description & "  |  v" & My.Application.Info.Version.ToString & cReleaseTypeDescription(2)

        ' If the license is valid, enable and display all.
        If AppStatus <= 10 Then
            ' Three looks follow. A championship game gets an orange status bar, column 24 and the
            ' NK menu items and buttons. A regular competition keeps the default colours with the
            ' NK items hidden. A fun game gets yellow bars with the NK items hidden.
            If frmSettings.chkCompetitionGame.Checked Then
                UploadUitslagenToolStripMenuItem.Enabled = True
                If frmSettings.chkChampionshipGame.Checked Then
                    GameTypeLabel.Text = "Nederlands Kampioenschap  |  " & frmSettings.txtGame.Text & "  |  Geregistreerd door: " & frmSettings.txtOrganizer.Text
                    GameTypeLabel.ToolTipText = "Nederlands Kampioenschap" & vbNewLine & frmSettings.txtGame.Text & vbNewLine & frmSettings.txtGameLocation.Text & vbNewLine & frmSettings.txtGameDate.Text & vbNewLine & "Geregistreerd door: " & frmSettings.txtOrganizer.Text
                    MenuStrip1.BackColor = DefaultBackColor
                    StatusStrip1.BackColor = Color.Orange ' Give me a bit of visual warmth when we're racing for a Dutch Championship.
                    ' Column 24 is shown on all three grids only for championship games.
                    GameGrid.Columns(24).Visible = True
                    dataGridPlayers.Columns(24).Visible = True
                    dataGridMain.Columns(24).Visible = True
                    NKUitslagenToolStripMenuItem.Visible = True
                    butSortOnChampionship.Visible = True
                    butPrintChampionship.Visible = True
                    butPrintChampionshipStartlist.Visible = True
                    PrintNKUitslagenToolStripMenuItem.Visible = True
                Else
                    GameTypeLabel.Text = frmSettings.txtGame.Text & "  |  Geregistreerd door: " & frmSettings.txtOrganizer.Text
                    GameTypeLabel.ToolTipText = frmSettings.txtGame.Text & vbNewLine & frmSettings.txtGameLocation.Text & vbNewLine & frmSettings.txtGameDate.Text & vbNewLine & "Geregistreerd door: " & frmSettings.txtOrganizer.Text
                    MenuStrip1.BackColor = DefaultBackColor
                    StatusStrip1.BackColor = DefaultBackColor
                    GameGrid.Columns(24).Visible = False
                    dataGridPlayers.Columns(24).Visible = False
                    dataGridMain.Columns(24).Visible = False
                    NKUitslagenToolStripMenuItem.Visible = False
                    butSortOnChampionship.Visible = False
                    butPrintChampionship.Visible = False
                    butPrintChampionshipStartlist.Visible = False
                    PrintNKUitslagenToolStripMenuItem.Visible = False
                End If
            Else
                ' Result upload is enabled for fun games as well as competition games.
                UploadUitslagenToolStripMenuItem.Enabled = True
                GameTypeLabel.Text = "Fun wedstrijd  |  " & frmSettings.txtGame.Text & "  |  Geregistreerd door: " & frmSettings.txtOrganizer.Text
                GameTypeLabel.ToolTipText = "Fun wedstrijd" & vbNewLine & frmSettings.txtGame.Text & vbNewLine & frmSettings.txtGameLocation.Text & vbNewLine & frmSettings.txtGameDate.Text & vbNewLine & "Geregistreerd door: " & frmSettings.txtOrganizer.Text
                MenuStrip1.BackColor = Color.Yellow
                StatusStrip1.BackColor = Color.Yellow
                GameGrid.Columns(24).Visible = False
                dataGridPlayers.Columns(24).Visible = False
                dataGridMain.Columns(24).Visible = False
                NKUitslagenToolStripMenuItem.Visible = False
                butSortOnChampionship.Visible = False
                butPrintChampionship.Visible = False
                butPrintChampionshipStartlist.Visible = False
                PrintNKUitslagenToolStripMenuItem.Visible = False
            End If
        Else
            ' Reached when the licence failed; the menus and controls were already disabled above.
            Me.Text = Me.Text & " - Niet geregistreerd"
            GameTypeLabel.Text = "Niet geregistreerd"
            MenuStrip1.BackColor = Color.Red
            StatusStrip1.BackColor = Color.Red
            AppStatus = 11
        End If

        TimerLicense.Enabled = True ' Start the timer when license loading has been completed
        ' The timer has been restarted above whether or not the licence passed, and the result is
        ' returned to the caller.
        Return licok
    End Function

End Class
