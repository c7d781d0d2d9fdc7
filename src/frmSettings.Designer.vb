<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmSettings
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.labPrintZoom = New System.Windows.Forms.Label()
        Me.nudPrintZoom = New System.Windows.Forms.NumericUpDown()
        Me.chkSelectPrinterDialog = New System.Windows.Forms.CheckBox()
        Me.labImportVersion = New System.Windows.Forms.Label()
        Me.comboImportVersion = New System.Windows.Forms.ComboBox()
        Me.chkShowRefused = New System.Windows.Forms.CheckBox()
        Me.chkAutoHidePoints = New System.Windows.Forms.CheckBox()
        Me.gridGameSettings = New System.Windows.Forms.DataGridView()
        Me.colParcours = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colLength = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colSPT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colMPT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colJudge = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.labAPIUrl = New System.Windows.Forms.Label()
        Me.txtAPIUrl = New System.Windows.Forms.TextBox()
        Me.labLogLevel = New System.Windows.Forms.Label()
        Me.nudLogLevel = New System.Windows.Forms.NumericUpDown()
        Me.labDisplayLevel = New System.Windows.Forms.Label()
        Me.nudDisplayLevel = New System.Windows.Forms.NumericUpDown()
        Me.labOrganizer = New System.Windows.Forms.Label()
        Me.txtOrganizer = New System.Windows.Forms.TextBox()
        Me.labGame = New System.Windows.Forms.Label()
        Me.txtGame = New System.Windows.Forms.TextBox()
        Me.labGameLocation = New System.Windows.Forms.Label()
        Me.txtGameLocation = New System.Windows.Forms.TextBox()
        Me.labGameID = New System.Windows.Forms.Label()
        Me.txtGameID = New System.Windows.Forms.TextBox()
        Me.labGameDate = New System.Windows.Forms.Label()
        Me.txtGameDate = New System.Windows.Forms.TextBox()
        Me.labLicActive = New System.Windows.Forms.Label()
        Me.txtLicActive = New System.Windows.Forms.TextBox()
        Me.labSeason = New System.Windows.Forms.Label()
        Me.txtSeason = New System.Windows.Forms.TextBox()
        Me.chkCompetitionGame = New System.Windows.Forms.CheckBox()
        Me.chkChampionshipGame = New System.Windows.Forms.CheckBox()
        Me.labAppFeatures = New System.Windows.Forms.Label()
        Me.comboAppFeatures = New System.Windows.Forms.ComboBox()
        Me.labLicenseFile = New System.Windows.Forms.Label()
        Me.txtLicenseFile = New System.Windows.Forms.TextBox()
        Me.butLicenseFile = New System.Windows.Forms.Button()
        Me.labLicensePassphrase = New System.Windows.Forms.Label()
        Me.txtLicensePassphrase = New System.Windows.Forms.TextBox()
        Me.butOK = New System.Windows.Forms.Button()
        Me.butCancel = New System.Windows.Forms.Button()
        Me.OpenLicenseFile = New System.Windows.Forms.OpenFileDialog()
        CType(Me.gridGameSettings, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Location = New System.Drawing.Point(8, 8)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Size = New System.Drawing.Size(560, 330)
        Me.Controls.Add(Me.TabControl1)
        '
        'TabPage1
        '
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(552, 304)
        Me.TabPage1.Text = "Algemeen"
        Me.TabPage1.UseVisualStyleBackColor = True
        Me.TabControl1.Controls.Add(Me.TabPage1)
        '
        'TabPage2
        '
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(552, 304)
        Me.TabPage2.Text = "Parcours"
        Me.TabPage2.UseVisualStyleBackColor = True
        Me.TabControl1.Controls.Add(Me.TabPage2)
        '
        'TabPage3
        '
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(552, 304)
        Me.TabPage3.Text = "API en logging"
        Me.TabPage3.UseVisualStyleBackColor = True
        Me.TabControl1.Controls.Add(Me.TabPage3)
        '
        'TabPage4
        '
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(552, 304)
        Me.TabPage4.Text = "Licentie"
        Me.TabPage4.UseVisualStyleBackColor = True
        Me.TabControl1.Controls.Add(Me.TabPage4)
        '
        'labPrintZoom
        '
        Me.labPrintZoom.Location = New System.Drawing.Point(12, 14)
        Me.labPrintZoom.Name = "labPrintZoom"
        Me.labPrintZoom.Size = New System.Drawing.Size(150, 20)
        Me.labPrintZoom.Text = "Print zoom (%)"
        Me.TabPage1.Controls.Add(Me.labPrintZoom)
        '
        'nudPrintZoom
        '
        Me.nudPrintZoom.Location = New System.Drawing.Point(170, 12)
        Me.nudPrintZoom.Name = "nudPrintZoom"
        Me.nudPrintZoom.Size = New System.Drawing.Size(80, 20)
        Me.nudPrintZoom.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.nudPrintZoom.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.nudPrintZoom.Value = New Decimal(New Integer() {100, 0, 0, 0})
        Me.TabPage1.Controls.Add(Me.nudPrintZoom)
        '
        'chkSelectPrinterDialog
        '
        Me.chkSelectPrinterDialog.Location = New System.Drawing.Point(12, 44)
        Me.chkSelectPrinterDialog.Name = "chkSelectPrinterDialog"
        Me.chkSelectPrinterDialog.Size = New System.Drawing.Size(300, 20)
        Me.chkSelectPrinterDialog.Text = "Selecteer printer scherm"
        Me.TabPage1.Controls.Add(Me.chkSelectPrinterDialog)
        '
        'labImportVersion
        '
        Me.labImportVersion.Location = New System.Drawing.Point(12, 74)
        Me.labImportVersion.Name = "labImportVersion"
        Me.labImportVersion.Size = New System.Drawing.Size(150, 20)
        Me.labImportVersion.Text = "Import template"
        Me.TabPage1.Controls.Add(Me.labImportVersion)
        '
        'comboImportVersion
        '
        Me.comboImportVersion.Location = New System.Drawing.Point(170, 72)
        Me.comboImportVersion.Name = "comboImportVersion"
        Me.comboImportVersion.Size = New System.Drawing.Size(120, 21)
        Me.comboImportVersion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboImportVersion.Items.AddRange(New Object() {"Versie 1", "Versie 2"})
        Me.TabPage1.Controls.Add(Me.comboImportVersion)
        '
        'chkShowRefused
        '
        Me.chkShowRefused.Location = New System.Drawing.Point(12, 104)
        Me.chkShowRefused.Name = "chkShowRefused"
        Me.chkShowRefused.Size = New System.Drawing.Size(300, 20)
        Me.chkShowRefused.Text = "Weigeringen tellen"
        Me.TabPage1.Controls.Add(Me.chkShowRefused)
        '
        'chkAutoHidePoints
        '
        Me.chkAutoHidePoints.Location = New System.Drawing.Point(12, 134)
        Me.chkAutoHidePoints.Name = "chkAutoHidePoints"
        Me.chkAutoHidePoints.Size = New System.Drawing.Size(300, 20)
        Me.chkAutoHidePoints.Text = "Punten automatisch verbergen"
        Me.TabPage1.Controls.Add(Me.chkAutoHidePoints)
        '
        'gridGameSettings
        '
        Me.gridGameSettings.Location = New System.Drawing.Point(6, 6)
        Me.gridGameSettings.Name = "gridGameSettings"
        Me.gridGameSettings.Size = New System.Drawing.Size(540, 292)
        Me.gridGameSettings.AllowUserToAddRows = False
        Me.gridGameSettings.AllowUserToDeleteRows = False
        Me.gridGameSettings.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gridGameSettings.RowHeadersVisible = False
        Me.TabPage2.Controls.Add(Me.gridGameSettings)
        Me.colParcours.HeaderText = "Parcours"
        Me.colParcours.Name = "colParcours"
        Me.colParcours.Width = 200
        Me.colLength.HeaderText = "Lengte"
        Me.colLength.Name = "colLength"
        Me.colLength.Width = 70
        Me.colSPT.HeaderText = "SPT"
        Me.colSPT.Name = "colSPT"
        Me.colSPT.Width = 70
        Me.colMPT.HeaderText = "MPT"
        Me.colMPT.Name = "colMPT"
        Me.colMPT.Width = 70
        Me.colJudge.HeaderText = "Keurmeester"
        Me.colJudge.Name = "colJudge"
        Me.colJudge.Width = 120
        Me.gridGameSettings.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colParcours, Me.colLength, Me.colSPT, Me.colMPT, Me.colJudge})
        '
        'labAPIUrl
        '
        Me.labAPIUrl.Location = New System.Drawing.Point(12, 14)
        Me.labAPIUrl.Name = "labAPIUrl"
        Me.labAPIUrl.Size = New System.Drawing.Size(150, 20)
        Me.labAPIUrl.Text = "API adres"
        Me.TabPage3.Controls.Add(Me.labAPIUrl)
        '
        'txtAPIUrl
        '
        Me.txtAPIUrl.Location = New System.Drawing.Point(170, 12)
        Me.txtAPIUrl.Name = "txtAPIUrl"
        Me.txtAPIUrl.Size = New System.Drawing.Size(360, 20)
        Me.TabPage3.Controls.Add(Me.txtAPIUrl)
        '
        'labLogLevel
        '
        Me.labLogLevel.Location = New System.Drawing.Point(12, 44)
        Me.labLogLevel.Name = "labLogLevel"
        Me.labLogLevel.Size = New System.Drawing.Size(150, 20)
        Me.labLogLevel.Text = "Log niveau (0-7)"
        Me.TabPage3.Controls.Add(Me.labLogLevel)
        '
        'nudLogLevel
        '
        Me.nudLogLevel.Location = New System.Drawing.Point(170, 42)
        Me.nudLogLevel.Name = "nudLogLevel"
        Me.nudLogLevel.Size = New System.Drawing.Size(80, 20)
        Me.nudLogLevel.Maximum = New Decimal(New Integer() {7, 0, 0, 0})
        Me.TabPage3.Controls.Add(Me.nudLogLevel)
        '
        'labDisplayLevel
        '
        Me.labDisplayLevel.Location = New System.Drawing.Point(12, 74)
        Me.labDisplayLevel.Name = "labDisplayLevel"
        Me.labDisplayLevel.Size = New System.Drawing.Size(150, 20)
        Me.labDisplayLevel.Text = "Melding niveau (0-7)"
        Me.TabPage3.Controls.Add(Me.labDisplayLevel)
        '
        'nudDisplayLevel
        '
        Me.nudDisplayLevel.Location = New System.Drawing.Point(170, 72)
        Me.nudDisplayLevel.Name = "nudDisplayLevel"
        Me.nudDisplayLevel.Size = New System.Drawing.Size(80, 20)
        Me.nudDisplayLevel.Maximum = New Decimal(New Integer() {7, 0, 0, 0})
        Me.TabPage3.Controls.Add(Me.nudDisplayLevel)
        '
        'labOrganizer
        '
        Me.labOrganizer.Location = New System.Drawing.Point(12, 10)
        Me.labOrganizer.Name = "labOrganizer"
        Me.labOrganizer.Size = New System.Drawing.Size(150, 20)
        Me.labOrganizer.Text = "Organisator"
        Me.TabPage4.Controls.Add(Me.labOrganizer)
        '
        'txtOrganizer
        '
        Me.txtOrganizer.Location = New System.Drawing.Point(170, 8)
        Me.txtOrganizer.Name = "txtOrganizer"
        Me.txtOrganizer.Size = New System.Drawing.Size(360, 20)
        Me.txtOrganizer.ReadOnly = True
        Me.TabPage4.Controls.Add(Me.txtOrganizer)
        '
        'labGame
        '
        Me.labGame.Location = New System.Drawing.Point(12, 34)
        Me.labGame.Name = "labGame"
        Me.labGame.Size = New System.Drawing.Size(150, 20)
        Me.labGame.Text = "Wedstrijd"
        Me.TabPage4.Controls.Add(Me.labGame)
        '
        'txtGame
        '
        Me.txtGame.Location = New System.Drawing.Point(170, 32)
        Me.txtGame.Name = "txtGame"
        Me.txtGame.Size = New System.Drawing.Size(360, 20)
        Me.txtGame.ReadOnly = True
        Me.TabPage4.Controls.Add(Me.txtGame)
        '
        'labGameLocation
        '
        Me.labGameLocation.Location = New System.Drawing.Point(12, 58)
        Me.labGameLocation.Name = "labGameLocation"
        Me.labGameLocation.Size = New System.Drawing.Size(150, 20)
        Me.labGameLocation.Text = "Locatie"
        Me.TabPage4.Controls.Add(Me.labGameLocation)
        '
        'txtGameLocation
        '
        Me.txtGameLocation.Location = New System.Drawing.Point(170, 56)
        Me.txtGameLocation.Name = "txtGameLocation"
        Me.txtGameLocation.Size = New System.Drawing.Size(360, 20)
        Me.txtGameLocation.ReadOnly = True
        Me.TabPage4.Controls.Add(Me.txtGameLocation)
        '
        'labGameID
        '
        Me.labGameID.Location = New System.Drawing.Point(12, 82)
        Me.labGameID.Name = "labGameID"
        Me.labGameID.Size = New System.Drawing.Size(150, 20)
        Me.labGameID.Text = "Wedstrijd ID"
        Me.TabPage4.Controls.Add(Me.labGameID)
        '
        'txtGameID
        '
        Me.txtGameID.Location = New System.Drawing.Point(170, 80)
        Me.txtGameID.Name = "txtGameID"
        Me.txtGameID.Size = New System.Drawing.Size(360, 20)
        Me.txtGameID.ReadOnly = True
        Me.TabPage4.Controls.Add(Me.txtGameID)
        '
        'labGameDate
        '
        Me.labGameDate.Location = New System.Drawing.Point(12, 106)
        Me.labGameDate.Name = "labGameDate"
        Me.labGameDate.Size = New System.Drawing.Size(150, 20)
        Me.labGameDate.Text = "Datum"
        Me.TabPage4.Controls.Add(Me.labGameDate)
        '
        'txtGameDate
        '
        Me.txtGameDate.Location = New System.Drawing.Point(170, 104)
        Me.txtGameDate.Name = "txtGameDate"
        Me.txtGameDate.Size = New System.Drawing.Size(360, 20)
        Me.txtGameDate.ReadOnly = True
        Me.TabPage4.Controls.Add(Me.txtGameDate)
        '
        'labLicActive
        '
        Me.labLicActive.Location = New System.Drawing.Point(12, 130)
        Me.labLicActive.Name = "labLicActive"
        Me.labLicActive.Size = New System.Drawing.Size(150, 20)
        Me.labLicActive.Text = "Licentie actief"
        Me.TabPage4.Controls.Add(Me.labLicActive)
        '
        'txtLicActive
        '
        Me.txtLicActive.Location = New System.Drawing.Point(170, 128)
        Me.txtLicActive.Name = "txtLicActive"
        Me.txtLicActive.Size = New System.Drawing.Size(360, 20)
        Me.txtLicActive.ReadOnly = True
        Me.TabPage4.Controls.Add(Me.txtLicActive)
        '
        'labSeason
        '
        Me.labSeason.Location = New System.Drawing.Point(12, 154)
        Me.labSeason.Name = "labSeason"
        Me.labSeason.Size = New System.Drawing.Size(150, 20)
        Me.labSeason.Text = "Seizoen"
        Me.TabPage4.Controls.Add(Me.labSeason)
        '
        'txtSeason
        '
        Me.txtSeason.Location = New System.Drawing.Point(170, 152)
        Me.txtSeason.Name = "txtSeason"
        Me.txtSeason.Size = New System.Drawing.Size(360, 20)
        Me.txtSeason.ReadOnly = True
        Me.TabPage4.Controls.Add(Me.txtSeason)
        '
        'chkCompetitionGame
        '
        Me.chkCompetitionGame.Location = New System.Drawing.Point(12, 178)
        Me.chkCompetitionGame.Name = "chkCompetitionGame"
        Me.chkCompetitionGame.Size = New System.Drawing.Size(200, 20)
        Me.chkCompetitionGame.Enabled = False
        Me.chkCompetitionGame.Text = "Competitie wedstrijd"
        Me.TabPage4.Controls.Add(Me.chkCompetitionGame)
        '
        'chkChampionshipGame
        '
        Me.chkChampionshipGame.Location = New System.Drawing.Point(220, 178)
        Me.chkChampionshipGame.Name = "chkChampionshipGame"
        Me.chkChampionshipGame.Size = New System.Drawing.Size(200, 20)
        Me.chkChampionshipGame.Enabled = False
        Me.chkChampionshipGame.Text = "Kampioenschap"
        Me.TabPage4.Controls.Add(Me.chkChampionshipGame)
        '
        'labAppFeatures
        '
        Me.labAppFeatures.Location = New System.Drawing.Point(12, 204)
        Me.labAppFeatures.Name = "labAppFeatures"
        Me.labAppFeatures.Size = New System.Drawing.Size(150, 20)
        Me.labAppFeatures.Text = "Functies"
        Me.TabPage4.Controls.Add(Me.labAppFeatures)
        '
        'comboAppFeatures
        '
        Me.comboAppFeatures.Location = New System.Drawing.Point(170, 202)
        Me.comboAppFeatures.Name = "comboAppFeatures"
        Me.comboAppFeatures.Size = New System.Drawing.Size(200, 21)
        Me.comboAppFeatures.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboAppFeatures.Enabled = False
        Me.comboAppFeatures.Items.AddRange(New Object() {"Basis", "API", "API en beheer"})
        Me.TabPage4.Controls.Add(Me.comboAppFeatures)
        '
        'labLicenseFile
        '
        Me.labLicenseFile.Location = New System.Drawing.Point(12, 232)
        Me.labLicenseFile.Name = "labLicenseFile"
        Me.labLicenseFile.Size = New System.Drawing.Size(150, 20)
        Me.labLicenseFile.Text = "Licentie bestand"
        Me.TabPage4.Controls.Add(Me.labLicenseFile)
        '
        'txtLicenseFile
        '
        Me.txtLicenseFile.Location = New System.Drawing.Point(170, 230)
        Me.txtLicenseFile.Name = "txtLicenseFile"
        Me.txtLicenseFile.Size = New System.Drawing.Size(300, 20)
        Me.TabPage4.Controls.Add(Me.txtLicenseFile)
        '
        'butLicenseFile
        '
        Me.butLicenseFile.Location = New System.Drawing.Point(476, 229)
        Me.butLicenseFile.Name = "butLicenseFile"
        Me.butLicenseFile.Size = New System.Drawing.Size(54, 22)
        Me.butLicenseFile.Text = "..."
        Me.butLicenseFile.UseVisualStyleBackColor = True
        Me.TabPage4.Controls.Add(Me.butLicenseFile)
        '
        'labLicensePassphrase
        '
        Me.labLicensePassphrase.Location = New System.Drawing.Point(12, 258)
        Me.labLicensePassphrase.Name = "labLicensePassphrase"
        Me.labLicensePassphrase.Size = New System.Drawing.Size(150, 20)
        Me.labLicensePassphrase.Text = "Secretariaat code"
        Me.TabPage4.Controls.Add(Me.labLicensePassphrase)
        '
        'txtLicensePassphrase
        '
        Me.txtLicensePassphrase.Location = New System.Drawing.Point(170, 256)
        Me.txtLicensePassphrase.Name = "txtLicensePassphrase"
        Me.txtLicensePassphrase.Size = New System.Drawing.Size(300, 20)
        Me.txtLicensePassphrase.UseSystemPasswordChar = True
        Me.TabPage4.Controls.Add(Me.txtLicensePassphrase)
        '
        'butOK
        '
        Me.butOK.Location = New System.Drawing.Point(392, 346)
        Me.butOK.Name = "butOK"
        Me.butOK.Size = New System.Drawing.Size(85, 26)
        Me.butOK.Text = "OK"
        Me.butOK.UseVisualStyleBackColor = True
        Me.Controls.Add(Me.butOK)
        '
        'butCancel
        '
        Me.butCancel.Location = New System.Drawing.Point(483, 346)
        Me.butCancel.Name = "butCancel"
        Me.butCancel.Size = New System.Drawing.Size(85, 26)
        Me.butCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.butCancel.Text = "Annuleren"
        Me.butCancel.UseVisualStyleBackColor = True
        Me.Controls.Add(Me.butCancel)
        '
        'OpenLicenseFile
        '
        Me.OpenLicenseFile.Filter = "Licentie (*.lic)|*.lic|Alle bestanden (*.*)|*.*"
        '
        'frmSettings
        '
        Me.AcceptButton = Me.butOK
        Me.CancelButton = Me.butCancel
        Me.ClientSize = New System.Drawing.Size(576, 380)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSettings"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Instellingen"
        CType(Me.gridGameSettings, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents labPrintZoom As System.Windows.Forms.Label
    Friend WithEvents nudPrintZoom As System.Windows.Forms.NumericUpDown
    Friend WithEvents chkSelectPrinterDialog As System.Windows.Forms.CheckBox
    Friend WithEvents labImportVersion As System.Windows.Forms.Label
    Friend WithEvents comboImportVersion As System.Windows.Forms.ComboBox
    Friend WithEvents chkShowRefused As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoHidePoints As System.Windows.Forms.CheckBox
    Friend WithEvents gridGameSettings As System.Windows.Forms.DataGridView
    Friend WithEvents colParcours As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colLength As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colSPT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colMPT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colJudge As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents labAPIUrl As System.Windows.Forms.Label
    Friend WithEvents txtAPIUrl As System.Windows.Forms.TextBox
    Friend WithEvents labLogLevel As System.Windows.Forms.Label
    Friend WithEvents nudLogLevel As System.Windows.Forms.NumericUpDown
    Friend WithEvents labDisplayLevel As System.Windows.Forms.Label
    Friend WithEvents nudDisplayLevel As System.Windows.Forms.NumericUpDown
    Friend WithEvents labOrganizer As System.Windows.Forms.Label
    Friend WithEvents txtOrganizer As System.Windows.Forms.TextBox
    Friend WithEvents labGame As System.Windows.Forms.Label
    Friend WithEvents txtGame As System.Windows.Forms.TextBox
    Friend WithEvents labGameLocation As System.Windows.Forms.Label
    Friend WithEvents txtGameLocation As System.Windows.Forms.TextBox
    Friend WithEvents labGameID As System.Windows.Forms.Label
    Friend WithEvents txtGameID As System.Windows.Forms.TextBox
    Friend WithEvents labGameDate As System.Windows.Forms.Label
    Friend WithEvents txtGameDate As System.Windows.Forms.TextBox
    Friend WithEvents labLicActive As System.Windows.Forms.Label
    Friend WithEvents txtLicActive As System.Windows.Forms.TextBox
    Friend WithEvents labSeason As System.Windows.Forms.Label
    Friend WithEvents txtSeason As System.Windows.Forms.TextBox
    Friend WithEvents chkCompetitionGame As System.Windows.Forms.CheckBox
    Friend WithEvents chkChampionshipGame As System.Windows.Forms.CheckBox
    Friend WithEvents labAppFeatures As System.Windows.Forms.Label
    Friend WithEvents comboAppFeatures As System.Windows.Forms.ComboBox
    Friend WithEvents labLicenseFile As System.Windows.Forms.Label
    Friend WithEvents txtLicenseFile As System.Windows.Forms.TextBox
    Friend WithEvents butLicenseFile As System.Windows.Forms.Button
    Friend WithEvents labLicensePassphrase As System.Windows.Forms.Label
    Friend WithEvents txtLicensePassphrase As System.Windows.Forms.TextBox
    Friend WithEvents butOK As System.Windows.Forms.Button
    Friend WithEvents butCancel As System.Windows.Forms.Button
    Friend WithEvents OpenLicenseFile As System.Windows.Forms.OpenFileDialog
End Class
