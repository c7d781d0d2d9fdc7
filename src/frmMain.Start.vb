Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Private Sub frmMain_Load(sender As Object, e As EventArgs) Handles Me.Load
        ConfigData = ConfigType.ReadConfig()
        If Not IO.File.Exists(ConfigType.ConfigFileName()) Then ConfigData.WriteConfig()
        WriteLogging(cSyslogInformational, "App; Start " & My.Application.Info.Description & " v" & My.Application.Info.Version.ToString, "JalmeRix.Log", MessageBoxIcon.None, MessageBoxButtons.OK, True)
        AppSettingsOverride(False, False)
        SetNumUpDownValues()
        labTextSize.Text = "Tekst grootte " & CInt(GameGrid.Font.Size)
    End Sub

    ''' <summary>
    ''' The licence is checked once the window shows, so its messages appear over the program.
    ''' Without a valid licence the program stays locked as LicenseDecoding leaves it.
    ''' </summary>
    Private Sub frmMain_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        LoadLicenseFile()
        LicenseDecoding(True)
        ShowAPIMenu()
        ReadInventoryDBFile("")
        ClearFields()
        EnableInputObjects(False)
    End Sub

    ''' <summary>
    ''' The API menu shows where the licence's features (comboAppFeatures) have the API, the
    ''' installer list where they have its management too.
    ''' </summary>
    Public Sub ShowAPIMenu()
        APIToolStripMenuItem.Visible = AppStatus <= 10 And frmSettings.comboAppFeatures.SelectedIndex >= 1
        ListInstallerFilesToolStripMenuItem.Visible = AppStatus <= 10 And frmSettings.comboAppFeatures.SelectedIndex >= 2
    End Sub

    ''' <summary>
    ''' Checks a valid licence again while the program is idle, so one that runs out during the
    ''' day locks the program.
    ''' </summary>
    Private Sub TimerLicense_Tick(sender As Object, e As EventArgs) Handles TimerLicense.Tick
        If AppStatus = 0 Then
            LoadLicenseFile()
            LicenseDecoding(False)
            ShowAPIMenu()
        End If
    End Sub

    Private Sub ExitToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The game type in the status bar opens the licence that sets it.
    ''' </summary>
    Private Sub GameTypeLabel_Click(sender As Object, e As EventArgs) Handles GameTypeLabel.Click
        LicentieToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub DocumentatieToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DocumentatieToolStripMenuItem.Click
        OpenBesideProgram("JalmeRix-Documentatie.pdf")
    End Sub

    Private Sub ImportTemplateToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ImportTemplateToolStripMenuItem.Click
        OpenBesideProgram(If(ConfigData.ImportVersionCSV = 2, "Startlijst-Import-Template2.csv", "Startlijst-Import-Template.csv"))
    End Sub

    ''' <summary>
    ''' Opens a file beside the program in its own application, as frmImport's links do.
    ''' </summary>
    Private Sub OpenBesideProgram(sName As String)
        Dim sFile As String = IO.Path.Combine(Application.StartupPath, sName)
        If IO.File.Exists(sFile) Then
            Process.Start(sFile)
        Else
            WriteLogging(cSyslogError, sName & " niet gevonden", "JalmeRix.Log", MessageBoxIcon.Exclamation)
        End If
    End Sub

    ''' <summary>
    ''' Applies the settings to the screen. With iFromScreen the printer choice on the scores tab
    ''' overrides the setting first; iLog writes the applied settings to the log.
    ''' </summary>
    Public Sub AppSettingsOverride(iFromScreen As Boolean, iLog As Boolean)
        If iFromScreen Then ConfigData.SelectPrinterDialog = chkSelectPrinter.Checked
        chkSelectPrinter.Checked = ConfigData.SelectPrinterDialog
        nudRefused.Visible = ConfigData.ShowRefused
        labRefused.Visible = ConfigData.ShowRefused
        If Not ConfigData.ShowRefused Then nudRefused.Value = 0
        GameGrid.Columns(ggColumnW).Visible = ConfigData.ShowRefused
        dataGridMain.Columns(ggColumnW).Visible = ConfigData.ShowRefused
        TimerAutoHide.Enabled = ConfigData.AutoHidePoints
        If Not ConfigData.AutoHidePoints Then HideGameGridPoints(True)
        If iLog Then
            WriteLogging(cSyslogDebug, "App.Settings; PrintZoom " & ConfigData.PrintZoom & ", SelectPrinterDialog " & ConfigData.SelectPrinterDialog & ", ShowRefused " & ConfigData.ShowRefused & ", AutoHidePoints " & ConfigData.AutoHidePoints, "JalmeRix.Log", MessageBoxIcon.None, MessageBoxButtons.OK, True)
        End If
    End Sub

    Private Sub chkSelectPrinter_CheckedChanged(sender As Object, e As EventArgs) Handles chkSelectPrinter.CheckedChanged
        If ConfigData IsNot Nothing Then AppSettingsOverride(True, False)
    End Sub

    ''' <summary>
    ''' A counter goes no higher than the number of 5 point deductions that fit in the 50 start
    ''' points; refusals are not counted when ShowRefused is off.
    ''' </summary>
    Public Sub SetNumUpDownValues()
        nudParcoursFault.Maximum = cStartPoints \ cFaultPoints
        nudFault.Maximum = cStartPoints \ cFaultPoints
        nudRefused.Maximum = If(ConfigData.ShowRefused, cStartPoints \ cFaultPoints, 0)
    End Sub

    ''' <summary>
    ''' Enables the inputs of a run and what needs a loaded parcours.
    ''' </summary>
    Public Sub EnableInputObjects(iEnable As Boolean)
        For Each ctl As Control In New Control() {txtTime, nudParcoursFault, nudFault, nudRefused, chkDisc, chkVak, chkML, chkCancelled,
                                                   butNext, butPrint, chkSelectPrinter, txtLength, txtSPT, txtMPT, txtKeurmeester,
                                                   butSortOnChampionship, butPrintChampionship, butPrintChampionshipStartlist}
            ctl.Enabled = iEnable
        Next
        butBack.Enabled = iEnable And PlayerIndex > 0
        SorteerOpRankingToolStripMenuItem.Enabled = iEnable
        SorteerOpStartnummerToolStripMenuItem.Enabled = iEnable
        SorteerOpKampioenschapToolStripMenuItem.Enabled = iEnable
        HercalculeerPuntenToolStripMenuItem.Enabled = iEnable
    End Sub

    ''' <summary>
    ''' iCheck checks the parcours values that points depend on: length, SPT and MPT must be
    ''' numbers above 0 and SPT no more than MPT. iClear removes an earlier warning.
    ''' </summary>
    Public Function GameValueCheck(iCheck As Boolean, iClear As Boolean) As Boolean
        Dim sWarning As String = ""
        If iCheck Then
            If Val(txtLength.Text) <= 0 Then sWarning &= "Lengte ontbreekt. "
            If Val(Replace(txtSPT.Text, ",", ".")) <= 0 Then sWarning &= "SPT ontbreekt. "
            If Val(Replace(txtMPT.Text, ",", ".")) <= 0 Then sWarning &= "MPT ontbreekt. "
            If sWarning = "" And Val(Replace(txtSPT.Text, ",", ".")) > Val(Replace(txtMPT.Text, ",", ".")) Then sWarning = "SPT is groter dan MPT. "
        End If
        If sWarning <> "" Then
            WarningLabel.Text = "Parcours " & labParcours.Text & ": " & sWarning
            labGameListStatus.Text = sWarning
            labGameListStatus.ForeColor = cHighlightError
            labGameListStatus.Visible = True
            WriteLogging(cSyslogWarning, "Game; " & WarningLabel.Text, "JalmeRix.Log", MessageBoxIcon.None, MessageBoxButtons.OK, True)
        ElseIf iClear Or iCheck Then
            WarningLabel.Text = ""
            labGameListStatus.Visible = False
        End If
        Return sWarning = ""
    End Function

End Class
