Partial Class frmMain
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.tabMain = New System.Windows.Forms.TabControl()
        Me.tabScores = New System.Windows.Forms.TabPage()
        Me.labPrintSize = New System.Windows.Forms.Label()
        Me.labStrikethrough = New System.Windows.Forms.Label()
        Me.labGameListStatus = New System.Windows.Forms.Label()
        Me.butPrintChampionshipStartlist = New System.Windows.Forms.Button()
        Me.labTextSize = New System.Windows.Forms.Label()
        Me.butSizeDown = New System.Windows.Forms.Button()
        Me.butSizeUp = New System.Windows.Forms.Button()
        Me.butPrintChampionship = New System.Windows.Forms.Button()
        Me.butSortOnChampionship = New System.Windows.Forms.Button()
        Me.chkSelectPrinter = New System.Windows.Forms.CheckBox()
        Me.butPrint = New System.Windows.Forms.Button()
        Me.labParcoursProgress = New System.Windows.Forms.Label()
        Me.ProgressBarParcours = New System.Windows.Forms.ProgressBar()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.gboxScore = New System.Windows.Forms.GroupBox()
        Me.chkML = New System.Windows.Forms.CheckBox()
        Me.labComment = New System.Windows.Forms.Label()
        Me.txtComment = New System.Windows.Forms.TextBox()
        Me.nudRefused = New System.Windows.Forms.NumericUpDown()
        Me.nudFault = New System.Windows.Forms.NumericUpDown()
        Me.nudParcoursFault = New System.Windows.Forms.NumericUpDown()
        Me.chkCancelled = New System.Windows.Forms.CheckBox()
        Me.txtRefused = New System.Windows.Forms.TextBox()
        Me.labRefused = New System.Windows.Forms.Label()
        Me.chkVak = New System.Windows.Forms.CheckBox()
        Me.txtPoints = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtFault = New System.Windows.Forms.TextBox()
        Me.labFault = New System.Windows.Forms.Label()
        Me.chkDisc = New System.Windows.Forms.CheckBox()
        Me.txtParcoursFault = New System.Windows.Forms.TextBox()
        Me.labPF = New System.Windows.Forms.Label()
        Me.txtTime = New System.Windows.Forms.TextBox()
        Me.labTime = New System.Windows.Forms.Label()
        Me.labPrevious = New System.Windows.Forms.Label()
        Me.labNext = New System.Windows.Forms.Label()
        Me.GameGrid = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn0 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ML = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Qualifier = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.butBack = New System.Windows.Forms.Button()
        Me.gboxGame = New System.Windows.Forms.GroupBox()
        Me.labParcours = New System.Windows.Forms.Label()
        Me.txtKeurmeester = New System.Windows.Forms.TextBox()
        Me.labKeurmeester = New System.Windows.Forms.Label()
        Me.txtMPT = New System.Windows.Forms.TextBox()
        Me.txtSPT = New System.Windows.Forms.TextBox()
        Me.txtLength = New System.Windows.Forms.TextBox()
        Me.labMPT = New System.Windows.Forms.Label()
        Me.labSPT = New System.Windows.Forms.Label()
        Me.labLength = New System.Windows.Forms.Label()
        Me.butNext = New System.Windows.Forms.Button()
        Me.comboGame = New System.Windows.Forms.ComboBox()
        Me.comboPlayer = New System.Windows.Forms.ComboBox()
        Me.tabPlayers = New System.Windows.Forms.TabPage()
        Me.labNumberOfPlayers = New System.Windows.Forms.Label()
        Me.butAdd = New System.Windows.Forms.Button()
        Me.dataGridPlayers = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn24 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn25 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn26 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn27 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn28 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn29 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn30 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn31 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn32 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn33 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn34 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn35 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn36 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn37 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn38 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn40 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tabDatabase = New System.Windows.Forms.TabPage()
        Me.dataGridMain = New System.Windows.Forms.DataGridView()
        Me.Ranking = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Startnummer = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Handler = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Hond = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Ras = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Sex = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Stream = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Klasse = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Group = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Game = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Time = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PF = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Fault = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Weigering = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Vak = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Tijdfout = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Disc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn39 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Points = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cancelled = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DateBirth = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Titles = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Notes = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn41 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WedstrijdDataToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DatabaseToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.BackupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UitslagToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DatabaseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AlleDataExporterenEnVerzendenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AlleUitslagenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NKUitslagenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DownloadLicentieEnDataToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.BackupToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.UploadUitslagenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.WedstrijdStatistiekenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.PrintToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintStartLijstToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.PrintParcoursUitslagToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintGecombineerdeUitslagToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.PrintAlleUitslagenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.PrintUitslagenBladToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintNKUitslagenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintNKUitslagenBladToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InstellingenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LicentieToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SorteerOpRankingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SorteerOpStartnummerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SorteerOpKampioenschapToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HercalculeerPuntenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImportTemplateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DocumentatieToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TestplanToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.CheckVoorUpdateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.APIToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.APIDownloadScoresToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ListInstallerFilesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.TimerLicense = New System.Windows.Forms.Timer(Me.components)
        Me.OpenImportFile = New System.Windows.Forms.OpenFileDialog()
        Me.ExportFile = New System.Windows.Forms.SaveFileDialog()
        Me.DataSet1 = New System.Data.DataSet()
        Me.DataTable1 = New System.Data.DataTable()
        Me.DataColumn1 = New System.Data.DataColumn()
        Me.DataColumn2 = New System.Data.DataColumn()
        Me.DataColumn3 = New System.Data.DataColumn()
        Me.DataColumn4 = New System.Data.DataColumn()
        Me.DataColumn5 = New System.Data.DataColumn()
        Me.DataColumn6 = New System.Data.DataColumn()
        Me.DataColumn7 = New System.Data.DataColumn()
        Me.DataColumn8 = New System.Data.DataColumn()
        Me.DataColumn9 = New System.Data.DataColumn()
        Me.DataColumn10 = New System.Data.DataColumn()
        Me.DataColumn11 = New System.Data.DataColumn()
        Me.DataColumn12 = New System.Data.DataColumn()
        Me.DataColumn13 = New System.Data.DataColumn()
        Me.DataColumn14 = New System.Data.DataColumn()
        Me.DataColumn15 = New System.Data.DataColumn()
        Me.DataColumn16 = New System.Data.DataColumn()
        Me.DataColumn17 = New System.Data.DataColumn()
        Me.DataColumn18 = New System.Data.DataColumn()
        Me.DataColumn19 = New System.Data.DataColumn()
        Me.DataColumn20 = New System.Data.DataColumn()
        Me.DataColumn21 = New System.Data.DataColumn()
        Me.DataColumn22 = New System.Data.DataColumn()
        Me.DataColumn23 = New System.Data.DataColumn()
        Me.DataColumn24 = New System.Data.DataColumn()
        Me.TimerAutoHide = New System.Windows.Forms.Timer(Me.components)
        Me.PrintDocument2 = New System.Drawing.Printing.PrintDocument()
        Me.PrintPreviewDialog2 = New System.Windows.Forms.PrintPreviewDialog()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusStripProgressBar1 = New System.Windows.Forms.ToolStripProgressBar()
        Me.APIStatus = New System.Windows.Forms.ToolStripStatusLabel()
        Me.WarningLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.GameTypeLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.APIOnlineLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.APIWorker = New System.ComponentModel.BackgroundWorker()
        Me.APITimer = New System.Windows.Forms.Timer(Me.components)
        Me.PrintDocumentResults = New System.Drawing.Printing.PrintDocument()
        Me.PrintPreviewDialogResults = New System.Windows.Forms.PrintPreviewDialog()
        Me.PrintVeteranenDaguitslagToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tabMain.SuspendLayout()
        Me.tabScores.SuspendLayout()
        Me.gboxScore.SuspendLayout()
        CType(Me.nudRefused, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudFault, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudParcoursFault, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GameGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxGame.SuspendLayout()
        Me.tabPlayers.SuspendLayout()
        CType(Me.dataGridPlayers, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabDatabase.SuspendLayout()
        CType(Me.dataGridMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTable1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'tabMain
        '
        Me.tabMain.Controls.Add(Me.tabScores)
        Me.tabMain.Controls.Add(Me.tabPlayers)
        Me.tabMain.Controls.Add(Me.tabDatabase)
        Me.tabMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabMain.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabMain.Location = New System.Drawing.Point(0, 24)
        Me.tabMain.Name = "tabMain"
        Me.tabMain.SelectedIndex = 0
        Me.tabMain.Size = New System.Drawing.Size(1444, 732)
        Me.tabMain.TabIndex = 0
        Me.tabMain.TabStop = False
        '
        'tabScores
        '
        Me.tabScores.BackColor = System.Drawing.Color.Transparent
        Me.tabScores.Controls.Add(Me.labPrintSize)
        Me.tabScores.Controls.Add(Me.labStrikethrough)
        Me.tabScores.Controls.Add(Me.labGameListStatus)
        Me.tabScores.Controls.Add(Me.butPrintChampionshipStartlist)
        Me.tabScores.Controls.Add(Me.labTextSize)
        Me.tabScores.Controls.Add(Me.butSizeDown)
        Me.tabScores.Controls.Add(Me.butSizeUp)
        Me.tabScores.Controls.Add(Me.butPrintChampionship)
        Me.tabScores.Controls.Add(Me.butSortOnChampionship)
        Me.tabScores.Controls.Add(Me.chkSelectPrinter)
        Me.tabScores.Controls.Add(Me.butPrint)
        Me.tabScores.Controls.Add(Me.labParcoursProgress)
        Me.tabScores.Controls.Add(Me.ProgressBarParcours)
        Me.tabScores.Controls.Add(Me.Label4)
        Me.tabScores.Controls.Add(Me.Label3)
        Me.tabScores.Controls.Add(Me.gboxScore)
        Me.tabScores.Controls.Add(Me.labPrevious)
        Me.tabScores.Controls.Add(Me.labNext)
        Me.tabScores.Controls.Add(Me.GameGrid)
        Me.tabScores.Controls.Add(Me.butBack)
        Me.tabScores.Controls.Add(Me.gboxGame)
        Me.tabScores.Controls.Add(Me.butNext)
        Me.tabScores.Controls.Add(Me.comboGame)
        Me.tabScores.Controls.Add(Me.comboPlayer)
        Me.tabScores.Location = New System.Drawing.Point(4, 24)
        Me.tabScores.Name = "tabScores"
        Me.tabScores.Padding = New System.Windows.Forms.Padding(3)
        Me.tabScores.Size = New System.Drawing.Size(1436, 704)
        Me.tabScores.TabIndex = 0
        Me.tabScores.Text = "Scores"
        '
        'labPrintSize
        '
        Me.labPrintSize.AutoSize = True
        Me.labPrintSize.Location = New System.Drawing.Point(1008, 11)
        Me.labPrintSize.Name = "labPrintSize"
        Me.labPrintSize.Size = New System.Drawing.Size(10, 13)
        Me.labPrintSize.TabIndex = 38
        Me.labPrintSize.Text = "."
        '
        'labStrikethrough
        '
        Me.labStrikethrough.AutoSize = True
        Me.labStrikethrough.Location = New System.Drawing.Point(35, 406)
        Me.labStrikethrough.Name = "labStrikethrough"
        Me.labStrikethrough.Size = New System.Drawing.Size(80, 13)
        Me.labStrikethrough.TabIndex = 37
        Me.labStrikethrough.Text = "Strikethrough"
        Me.labStrikethrough.Visible = False
        '
        'labGameListStatus
        '
        Me.labGameListStatus.AutoSize = True
        Me.labGameListStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labGameListStatus.Location = New System.Drawing.Point(1084, 11)
        Me.labGameListStatus.Name = "labGameListStatus"
        Me.labGameListStatus.Size = New System.Drawing.Size(44, 16)
        Me.labGameListStatus.TabIndex = 36
        Me.labGameListStatus.Text = "Status"
        Me.labGameListStatus.Visible = False
        '
        'butPrintChampionshipStartlist
        '
        Me.butPrintChampionshipStartlist.BackColor = System.Drawing.Color.Orange
        Me.butPrintChampionshipStartlist.Enabled = False
        Me.butPrintChampionshipStartlist.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butPrintChampionshipStartlist.Image = My.Resources.Resources._5668___printer
        Me.butPrintChampionshipStartlist.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.butPrintChampionshipStartlist.Location = New System.Drawing.Point(12, 342)
        Me.butPrintChampionshipStartlist.Name = "butPrintChampionshipStartlist"
        Me.butPrintChampionshipStartlist.Size = New System.Drawing.Size(124, 34)
        Me.butPrintChampionshipStartlist.TabIndex = 35
        Me.butPrintChampionshipStartlist.TabStop = False
        Me.butPrintChampionshipStartlist.Text = "Print NK startlijst"
        Me.butPrintChampionshipStartlist.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.butPrintChampionshipStartlist.UseVisualStyleBackColor = False
        Me.butPrintChampionshipStartlist.Visible = False
        '
        'labTextSize
        '
        Me.labTextSize.AutoSize = True
        Me.labTextSize.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTextSize.Location = New System.Drawing.Point(873, 11)
        Me.labTextSize.Name = "labTextSize"
        Me.labTextSize.Size = New System.Drawing.Size(86, 16)
        Me.labTextSize.TabIndex = 34
        Me.labTextSize.Text = "Tekst grootte"
        '
        'butSizeDown
        '
        Me.butSizeDown.Image = My.Resources.Resources.arrow_bullet_down
        Me.butSizeDown.Location = New System.Drawing.Point(984, 9)
        Me.butSizeDown.Margin = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.butSizeDown.Name = "butSizeDown"
        Me.butSizeDown.Size = New System.Drawing.Size(20, 20)
        Me.butSizeDown.TabIndex = 33
        Me.butSizeDown.UseVisualStyleBackColor = True
        '
        'butSizeUp
        '
        Me.butSizeUp.Image = My.Resources.Resources.arrow_bullet_up
        Me.butSizeUp.Location = New System.Drawing.Point(962, 9)
        Me.butSizeUp.Margin = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.butSizeUp.Name = "butSizeUp"
        Me.butSizeUp.Size = New System.Drawing.Size(20, 20)
        Me.butSizeUp.TabIndex = 32
        Me.butSizeUp.UseVisualStyleBackColor = True
        '
        'butPrintChampionship
        '
        Me.butPrintChampionship.BackColor = System.Drawing.Color.Orange
        Me.butPrintChampionship.Enabled = False
        Me.butPrintChampionship.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butPrintChampionship.Image = My.Resources.Resources._5668___printer
        Me.butPrintChampionship.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.butPrintChampionship.Location = New System.Drawing.Point(140, 342)
        Me.butPrintChampionship.Name = "butPrintChampionship"
        Me.butPrintChampionship.Size = New System.Drawing.Size(120, 34)
        Me.butPrintChampionship.TabIndex = 31
        Me.butPrintChampionship.TabStop = False
        Me.butPrintChampionship.Text = "Print NK uitslag"
        Me.butPrintChampionship.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.butPrintChampionship.UseVisualStyleBackColor = False
        Me.butPrintChampionship.Visible = False
        '
        'butSortOnChampionship
        '
        Me.butSortOnChampionship.BackColor = System.Drawing.Color.Orange
        Me.butSortOnChampionship.Enabled = False
        Me.butSortOnChampionship.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butSortOnChampionship.Image = My.Resources.Resources.list_numbers_text
        Me.butSortOnChampionship.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.butSortOnChampionship.Location = New System.Drawing.Point(669, 3)
        Me.butSortOnChampionship.Name = "butSortOnChampionship"
        Me.butSortOnChampionship.Size = New System.Drawing.Size(177, 28)
        Me.butSortOnChampionship.TabIndex = 30
        Me.butSortOnChampionship.TabStop = False
        Me.butSortOnChampionship.Text = "Sorteer op NK tussenstand"
        Me.butSortOnChampionship.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.butSortOnChampionship.UseVisualStyleBackColor = False
        Me.butSortOnChampionship.Visible = False
        '
        'chkSelectPrinter
        '
        Me.chkSelectPrinter.AutoSize = True
        Me.chkSelectPrinter.Enabled = False
        Me.chkSelectPrinter.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSelectPrinter.Location = New System.Drawing.Point(16, 309)
        Me.chkSelectPrinter.Name = "chkSelectPrinter"
        Me.chkSelectPrinter.Size = New System.Drawing.Size(140, 17)
        Me.chkSelectPrinter.TabIndex = 24
        Me.chkSelectPrinter.Text = "Selecteer printer scherm"
        Me.chkSelectPrinter.UseVisualStyleBackColor = True
        '
        'butPrint
        '
        Me.butPrint.Enabled = False
        Me.butPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butPrint.Image = My.Resources.Resources._5668___printer
        Me.butPrint.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.butPrint.Location = New System.Drawing.Point(162, 298)
        Me.butPrint.Name = "butPrint"
        Me.butPrint.Size = New System.Drawing.Size(98, 34)
        Me.butPrint.TabIndex = 28
        Me.butPrint.TabStop = False
        Me.butPrint.Text = "Print uitslag"
        Me.butPrint.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.butPrint.UseVisualStyleBackColor = True
        '
        'labParcoursProgress
        '
        Me.labParcoursProgress.AutoSize = True
        Me.labParcoursProgress.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labParcoursProgress.Location = New System.Drawing.Point(15, 273)
        Me.labParcoursProgress.Name = "labParcoursProgress"
        Me.labParcoursProgress.Size = New System.Drawing.Size(115, 14)
        Me.labParcoursProgress.TabIndex = 27
        Me.labParcoursProgress.Text = "Parcours ingevoerd:"
        '
        'ProgressBarParcours
        '
        Me.ProgressBarParcours.Location = New System.Drawing.Point(162, 271)
        Me.ProgressBarParcours.Name = "ProgressBarParcours"
        Me.ProgressBarParcours.Size = New System.Drawing.Size(98, 18)
        Me.ProgressBarParcours.Step = 1
        Me.ProgressBarParcours.TabIndex = 22
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(276, 15)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(162, 18)
        Me.Label4.TabIndex = 25
        Me.Label4.Text = "Selecteer handler/hond:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(19, 15)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(133, 18)
        Me.Label3.TabIndex = 24
        Me.Label3.Text = "Selecteer parcours:"
        '
        'gboxScore
        '
        Me.gboxScore.Controls.Add(Me.chkML)
        Me.gboxScore.Controls.Add(Me.labComment)
        Me.gboxScore.Controls.Add(Me.txtComment)
        Me.gboxScore.Controls.Add(Me.nudRefused)
        Me.gboxScore.Controls.Add(Me.nudFault)
        Me.gboxScore.Controls.Add(Me.nudParcoursFault)
        Me.gboxScore.Controls.Add(Me.chkCancelled)
        Me.gboxScore.Controls.Add(Me.txtRefused)
        Me.gboxScore.Controls.Add(Me.labRefused)
        Me.gboxScore.Controls.Add(Me.chkVak)
        Me.gboxScore.Controls.Add(Me.txtPoints)
        Me.gboxScore.Controls.Add(Me.Label1)
        Me.gboxScore.Controls.Add(Me.txtFault)
        Me.gboxScore.Controls.Add(Me.labFault)
        Me.gboxScore.Controls.Add(Me.chkDisc)
        Me.gboxScore.Controls.Add(Me.txtParcoursFault)
        Me.gboxScore.Controls.Add(Me.labPF)
        Me.gboxScore.Controls.Add(Me.txtTime)
        Me.gboxScore.Controls.Add(Me.labTime)
        Me.gboxScore.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gboxScore.Location = New System.Drawing.Point(272, 71)
        Me.gboxScore.Name = "gboxScore"
        Me.gboxScore.Size = New System.Drawing.Size(392, 368)
        Me.gboxScore.TabIndex = 18
        Me.gboxScore.TabStop = False
        Me.gboxScore.Text = "Score"
        '
        'chkML
        '
        Me.chkML.Appearance = System.Windows.Forms.Appearance.Button
        Me.chkML.AutoSize = True
        Me.chkML.BackColor = System.Drawing.SystemColors.Window
        Me.chkML.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkML.Enabled = False
        Me.chkML.FlatAppearance.CheckedBackColor = System.Drawing.Color.DarkOrange
        Me.chkML.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chkML.Font = New System.Drawing.Font("Tahoma", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkML.Location = New System.Drawing.Point(308, 227)
        Me.chkML.Name = "chkML"
        Me.chkML.Size = New System.Drawing.Size(68, 49)
        Me.chkML.TabIndex = 6
        Me.chkML.Text = "ML"
        Me.chkML.UseVisualStyleBackColor = False
        '
        'labComment
        '
        Me.labComment.AutoSize = True
        Me.labComment.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labComment.Location = New System.Drawing.Point(42, 338)
        Me.labComment.Name = "labComment"
        Me.labComment.Size = New System.Drawing.Size(99, 18)
        Me.labComment.TabIndex = 56
        Me.labComment.Text = "Commentaar:"
        Me.labComment.Visible = False
        '
        'txtComment
        '
        Me.txtComment.Enabled = False
        Me.txtComment.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtComment.Location = New System.Drawing.Point(168, 335)
        Me.txtComment.Name = "txtComment"
        Me.txtComment.ReadOnly = True
        Me.txtComment.Size = New System.Drawing.Size(126, 24)
        Me.txtComment.TabIndex = 7
        Me.txtComment.Text = "Commentaar"
        Me.txtComment.Visible = False
        '
        'nudRefused
        '
        Me.nudRefused.Enabled = False
        Me.nudRefused.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudRefused.Location = New System.Drawing.Point(42, 177)
        Me.nudRefused.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.nudRefused.Name = "nudRefused"
        Me.nudRefused.Size = New System.Drawing.Size(100, 44)
        Me.nudRefused.TabIndex = 4
        '
        'nudFault
        '
        Me.nudFault.Enabled = False
        Me.nudFault.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudFault.Location = New System.Drawing.Point(42, 127)
        Me.nudFault.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.nudFault.Name = "nudFault"
        Me.nudFault.Size = New System.Drawing.Size(100, 44)
        Me.nudFault.TabIndex = 3
        '
        'nudParcoursFault
        '
        Me.nudParcoursFault.Enabled = False
        Me.nudParcoursFault.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudParcoursFault.Location = New System.Drawing.Point(42, 77)
        Me.nudParcoursFault.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.nudParcoursFault.Name = "nudParcoursFault"
        Me.nudParcoursFault.Size = New System.Drawing.Size(100, 44)
        Me.nudParcoursFault.TabIndex = 2
        '
        'chkCancelled
        '
        Me.chkCancelled.AutoSize = True
        Me.chkCancelled.Enabled = False
        Me.chkCancelled.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCancelled.Location = New System.Drawing.Point(308, 343)
        Me.chkCancelled.Name = "chkCancelled"
        Me.chkCancelled.Size = New System.Drawing.Size(78, 19)
        Me.chkCancelled.TabIndex = 8
        Me.chkCancelled.Text = "Afgemeld"
        Me.chkCancelled.UseVisualStyleBackColor = True
        '
        'txtRefused
        '
        Me.txtRefused.Enabled = False
        Me.txtRefused.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRefused.Location = New System.Drawing.Point(9, 177)
        Me.txtRefused.Name = "txtRefused"
        Me.txtRefused.Size = New System.Drawing.Size(27, 44)
        Me.txtRefused.TabIndex = 54
        Me.txtRefused.TabStop = False
        Me.txtRefused.Visible = False
        '
        'labRefused
        '
        Me.labRefused.AutoSize = True
        Me.labRefused.Font = New System.Drawing.Font("Tahoma", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labRefused.Location = New System.Drawing.Point(161, 182)
        Me.labRefused.Name = "labRefused"
        Me.labRefused.Size = New System.Drawing.Size(160, 39)
        Me.labRefused.TabIndex = 28
        Me.labRefused.Text = "Weigering"
        '
        'chkVak
        '
        Me.chkVak.Appearance = System.Windows.Forms.Appearance.Button
        Me.chkVak.AutoSize = True
        Me.chkVak.BackColor = System.Drawing.SystemColors.Window
        Me.chkVak.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkVak.Enabled = False
        Me.chkVak.FlatAppearance.CheckedBackColor = System.Drawing.Color.DarkOrange
        Me.chkVak.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chkVak.Font = New System.Drawing.Font("Tahoma", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkVak.Location = New System.Drawing.Point(155, 227)
        Me.chkVak.Name = "chkVak"
        Me.chkVak.Size = New System.Drawing.Size(139, 49)
        Me.chkVak.TabIndex = 5
        Me.chkVak.Text = "5x5 Vak"
        Me.chkVak.UseVisualStyleBackColor = False
        '
        'txtPoints
        '
        Me.txtPoints.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPoints.Location = New System.Drawing.Point(42, 282)
        Me.txtPoints.Name = "txtPoints"
        Me.txtPoints.ReadOnly = True
        Me.txtPoints.Size = New System.Drawing.Size(100, 44)
        Me.txtPoints.TabIndex = 24
        Me.txtPoints.TabStop = False
        Me.txtPoints.Text = "50"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(162, 287)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(117, 39)
        Me.Label1.TabIndex = 25
        Me.Label1.Text = "Punten"
        '
        'txtFault
        '
        Me.txtFault.Enabled = False
        Me.txtFault.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFault.Location = New System.Drawing.Point(9, 126)
        Me.txtFault.Name = "txtFault"
        Me.txtFault.Size = New System.Drawing.Size(27, 44)
        Me.txtFault.TabIndex = 53
        Me.txtFault.TabStop = False
        Me.txtFault.Visible = False
        '
        'labFault
        '
        Me.labFault.AutoSize = True
        Me.labFault.Font = New System.Drawing.Font("Tahoma", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labFault.Location = New System.Drawing.Point(162, 132)
        Me.labFault.Name = "labFault"
        Me.labFault.Size = New System.Drawing.Size(80, 39)
        Me.labFault.TabIndex = 23
        Me.labFault.Text = "Fout"
        '
        'chkDisc
        '
        Me.chkDisc.Appearance = System.Windows.Forms.Appearance.Button
        Me.chkDisc.BackColor = System.Drawing.SystemColors.Window
        Me.chkDisc.Enabled = False
        Me.chkDisc.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.chkDisc.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chkDisc.Font = New System.Drawing.Font("Tahoma", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDisc.Location = New System.Drawing.Point(42, 227)
        Me.chkDisc.Name = "chkDisc"
        Me.chkDisc.Size = New System.Drawing.Size(100, 49)
        Me.chkDisc.TabIndex = 6
        Me.chkDisc.Text = "Disk"
        Me.chkDisc.UseVisualStyleBackColor = False
        '
        'txtParcoursFault
        '
        Me.txtParcoursFault.Enabled = False
        Me.txtParcoursFault.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtParcoursFault.Location = New System.Drawing.Point(9, 76)
        Me.txtParcoursFault.Name = "txtParcoursFault"
        Me.txtParcoursFault.Size = New System.Drawing.Size(27, 44)
        Me.txtParcoursFault.TabIndex = 52
        Me.txtParcoursFault.TabStop = False
        Me.txtParcoursFault.Visible = False
        '
        'labPF
        '
        Me.labPF.AutoSize = True
        Me.labPF.Font = New System.Drawing.Font("Tahoma", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPF.Location = New System.Drawing.Point(161, 82)
        Me.labPF.Name = "labPF"
        Me.labPF.Size = New System.Drawing.Size(206, 39)
        Me.labPF.TabIndex = 20
        Me.labPF.Text = "Parcours fout"
        '
        'txtTime
        '
        Me.txtTime.Enabled = False
        Me.txtTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTime.Location = New System.Drawing.Point(42, 27)
        Me.txtTime.Name = "txtTime"
        Me.txtTime.Size = New System.Drawing.Size(100, 44)
        Me.txtTime.TabIndex = 1
        '
        'labTime
        '
        Me.labTime.AutoSize = True
        Me.labTime.Font = New System.Drawing.Font("Tahoma", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTime.Location = New System.Drawing.Point(162, 32)
        Me.labTime.Name = "labTime"
        Me.labTime.Size = New System.Drawing.Size(70, 39)
        Me.labTime.TabIndex = 18
        Me.labTime.Text = "Tijd"
        '
        'labPrevious
        '
        Me.labPrevious.AutoSize = True
        Me.labPrevious.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPrevious.Location = New System.Drawing.Point(341, 490)
        Me.labPrevious.Name = "labPrevious"
        Me.labPrevious.Size = New System.Drawing.Size(115, 18)
        Me.labPrevious.TabIndex = 22
        Me.labPrevious.Text = "Vorige (PageUp)"
        '
        'labNext
        '
        Me.labNext.AutoSize = True
        Me.labNext.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labNext.Location = New System.Drawing.Point(476, 490)
        Me.labNext.Name = "labNext"
        Me.labNext.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.labNext.Size = New System.Drawing.Size(118, 18)
        Me.labNext.TabIndex = 21
        Me.labNext.Text = "Volgende (PgDn)"
        '
        'GameGrid
        '
        Me.GameGrid.AllowUserToAddRows = False
        Me.GameGrid.AllowUserToDeleteRows = False
        Me.GameGrid.AllowUserToResizeColumns = False
        Me.GameGrid.AllowUserToResizeRows = False
        Me.GameGrid.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.GameGrid.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.GameGrid.BackgroundColor = System.Drawing.SystemColors.ButtonFace
        Me.GameGrid.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.GameGrid.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        Me.GameGrid.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.InactiveCaption
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GameGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.GameGrid.ColumnHeadersHeight = 30
        Me.GameGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.GameGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn0, Me.DataGridViewTextBoxColumn1, Me.Column2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.Column3, Me.Column4, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6, Me.DataGridViewTextBoxColumn7, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn9, Me.DataGridViewTextBoxColumn10, Me.DataGridViewTextBoxColumn11, Me.DataGridViewTextBoxColumn12, Me.DataGridViewTextBoxColumn13, Me.Column8, Me.DataGridViewTextBoxColumn14, Me.ML, Me.DataGridViewTextBoxColumn8, Me.Column1, Me.Column5, Me.Column6, Me.Column7, Me.Qualifier})
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.ButtonFace
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GameGrid.DefaultCellStyle = DataGridViewCellStyle9
        Me.GameGrid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.GameGrid.GridColor = System.Drawing.SystemColors.ControlLight
        Me.GameGrid.Location = New System.Drawing.Point(670, 34)
        Me.GameGrid.MultiSelect = False
        Me.GameGrid.Name = "GameGrid"
        Me.GameGrid.ReadOnly = True
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GameGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.GameGrid.RowHeadersVisible = False
        Me.GameGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GameGrid.Size = New System.Drawing.Size(813, 430)
        Me.GameGrid.TabIndex = 20
        Me.GameGrid.TabStop = False
        '
        'DataGridViewTextBoxColumn0
        '
        Me.DataGridViewTextBoxColumn0.HeaderText = "Ranking"
        Me.DataGridViewTextBoxColumn0.Name = "DataGridViewTextBoxColumn0"
        Me.DataGridViewTextBoxColumn0.ReadOnly = True
        Me.DataGridViewTextBoxColumn0.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn0.Visible = False
        Me.DataGridViewTextBoxColumn0.Width = 59
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "Startnummer"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn1.Width = 85
        '
        'Column2
        '
        Me.Column2.HeaderText = "Licentienummer"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column2.Visible = False
        Me.Column2.Width = 103
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "Handler"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn3.Width = 57
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "Hond"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn4.Width = 43
        '
        'Column3
        '
        Me.Column3.HeaderText = "Ras"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column3.Visible = False
        Me.Column3.Width = 35
        '
        'Column4
        '
        Me.Column4.HeaderText = "Reu/Teef"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        Me.Column4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column4.Visible = False
        Me.Column4.Width = 63
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "Traject"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn5.Visible = False
        Me.DataGridViewTextBoxColumn5.Width = 50
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "Klasse"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn6.Visible = False
        Me.DataGridViewTextBoxColumn6.Width = 50
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "Groep"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn7.Visible = False
        Me.DataGridViewTextBoxColumn7.Width = 47
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Parcours"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn2.Visible = False
        Me.DataGridViewTextBoxColumn2.Width = 62
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "Tijd"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn9.Width = 33
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.HeaderText = "Parcours fout"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn10.Width = 85
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.HeaderText = "Fout"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn11.Width = 37
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.HeaderText = "Weigering"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn12.Width = 69
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.HeaderText = "Vak"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn13.Width = 33
        '
        'Column8
        '
        Me.Column8.HeaderText = "Tijdfout"
        Me.Column8.Name = "Column8"
        Me.Column8.ReadOnly = True
        Me.Column8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column8.Visible = False
        Me.Column8.Width = 53
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.HeaderText = "Disk"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn14.Width = 37
        '
        'ML
        '
        Me.ML.HeaderText = "Meelopen"
        Me.ML.Name = "ML"
        Me.ML.ReadOnly = True
        Me.ML.Width = 88
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "Punten"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn8.Width = 52
        '
        'Column1
        '
        Me.Column1.HeaderText = "Afgemeld"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column1.Width = 65
        '
        'Column5
        '
        Me.Column5.HeaderText = "Geboorte datum"
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        Me.Column5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column5.Visible = False
        Me.Column5.Width = 102
        '
        'Column6
        '
        Me.Column6.HeaderText = "Titels"
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        Me.Column6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column6.Width = 42
        '
        'Column7
        '
        Me.Column7.HeaderText = "Commentaar"
        Me.Column7.Name = "Column7"
        Me.Column7.ReadOnly = True
        Me.Column7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column7.Visible = False
        Me.Column7.Width = 85
        '
        'Qualifier
        '
        Me.Qualifier.HeaderText = "NK"
        Me.Qualifier.Name = "Qualifier"
        Me.Qualifier.ReadOnly = True
        Me.Qualifier.Width = 49
        '
        'butBack
        '
        Me.butBack.BackColor = System.Drawing.SystemColors.Window
        Me.butBack.Enabled = False
        Me.butBack.Location = New System.Drawing.Point(338, 445)
        Me.butBack.Name = "butBack"
        Me.butBack.Size = New System.Drawing.Size(112, 42)
        Me.butBack.TabIndex = 19
        Me.butBack.TabStop = False
        Me.butBack.Text = "<"
        Me.butBack.UseVisualStyleBackColor = False
        '
        'gboxGame
        '
        Me.gboxGame.BackColor = System.Drawing.Color.Transparent
        Me.gboxGame.Controls.Add(Me.labParcours)
        Me.gboxGame.Controls.Add(Me.txtKeurmeester)
        Me.gboxGame.Controls.Add(Me.labKeurmeester)
        Me.gboxGame.Controls.Add(Me.txtMPT)
        Me.gboxGame.Controls.Add(Me.txtSPT)
        Me.gboxGame.Controls.Add(Me.txtLength)
        Me.gboxGame.Controls.Add(Me.labMPT)
        Me.gboxGame.Controls.Add(Me.labSPT)
        Me.gboxGame.Controls.Add(Me.labLength)
        Me.gboxGame.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gboxGame.Location = New System.Drawing.Point(16, 71)
        Me.gboxGame.Name = "gboxGame"
        Me.gboxGame.Size = New System.Drawing.Size(250, 187)
        Me.gboxGame.TabIndex = 17
        Me.gboxGame.TabStop = False
        Me.gboxGame.Text = "Parcours"
        '
        'labParcours
        '
        Me.labParcours.AutoSize = True
        Me.labParcours.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labParcours.Location = New System.Drawing.Point(20, 164)
        Me.labParcours.Name = "labParcours"
        Me.labParcours.Size = New System.Drawing.Size(0, 20)
        Me.labParcours.TabIndex = 22
        '
        'txtKeurmeester
        '
        Me.txtKeurmeester.Enabled = False
        Me.txtKeurmeester.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKeurmeester.Location = New System.Drawing.Point(124, 139)
        Me.txtKeurmeester.Name = "txtKeurmeester"
        Me.txtKeurmeester.Size = New System.Drawing.Size(100, 22)
        Me.txtKeurmeester.TabIndex = 25
        '
        'labKeurmeester
        '
        Me.labKeurmeester.AutoSize = True
        Me.labKeurmeester.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labKeurmeester.Location = New System.Drawing.Point(18, 139)
        Me.labKeurmeester.Name = "labKeurmeester"
        Me.labKeurmeester.Size = New System.Drawing.Size(100, 20)
        Me.labKeurmeester.TabIndex = 16
        Me.labKeurmeester.Text = "Keurmeester"
        '
        'txtMPT
        '
        Me.txtMPT.Enabled = False
        Me.txtMPT.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMPT.Location = New System.Drawing.Point(124, 102)
        Me.txtMPT.Name = "txtMPT"
        Me.txtMPT.Size = New System.Drawing.Size(100, 31)
        Me.txtMPT.TabIndex = 24
        '
        'txtSPT
        '
        Me.txtSPT.Enabled = False
        Me.txtSPT.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSPT.Location = New System.Drawing.Point(124, 65)
        Me.txtSPT.Name = "txtSPT"
        Me.txtSPT.Size = New System.Drawing.Size(100, 31)
        Me.txtSPT.TabIndex = 23
        '
        'txtLength
        '
        Me.txtLength.Enabled = False
        Me.txtLength.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLength.Location = New System.Drawing.Point(124, 28)
        Me.txtLength.Name = "txtLength"
        Me.txtLength.Size = New System.Drawing.Size(100, 31)
        Me.txtLength.TabIndex = 22
        '
        'labMPT
        '
        Me.labMPT.AutoSize = True
        Me.labMPT.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labMPT.Location = New System.Drawing.Point(17, 105)
        Me.labMPT.Name = "labMPT"
        Me.labMPT.Size = New System.Drawing.Size(57, 25)
        Me.labMPT.TabIndex = 12
        Me.labMPT.Text = "MPT"
        '
        'labSPT
        '
        Me.labSPT.AutoSize = True
        Me.labSPT.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labSPT.Location = New System.Drawing.Point(17, 68)
        Me.labSPT.Name = "labSPT"
        Me.labSPT.Size = New System.Drawing.Size(53, 25)
        Me.labSPT.TabIndex = 11
        Me.labSPT.Text = "SPT"
        '
        'labLength
        '
        Me.labLength.AutoSize = True
        Me.labLength.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labLength.Location = New System.Drawing.Point(17, 31)
        Me.labLength.Name = "labLength"
        Me.labLength.Size = New System.Drawing.Size(78, 25)
        Me.labLength.TabIndex = 10
        Me.labLength.Text = "Lengte"
        '
        'butNext
        '
        Me.butNext.BackColor = System.Drawing.SystemColors.Window
        Me.butNext.Enabled = False
        Me.butNext.Location = New System.Drawing.Point(476, 445)
        Me.butNext.Name = "butNext"
        Me.butNext.Size = New System.Drawing.Size(112, 42)
        Me.butNext.TabIndex = 3
        Me.butNext.TabStop = False
        Me.butNext.Text = ">"
        Me.butNext.UseVisualStyleBackColor = False
        '
        'comboGame
        '
        Me.comboGame.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboGame.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboGame.FormattingEnabled = True
        Me.comboGame.Location = New System.Drawing.Point(16, 35)
        Me.comboGame.Name = "comboGame"
        Me.comboGame.Size = New System.Drawing.Size(250, 28)
        Me.comboGame.TabIndex = 1
        Me.comboGame.TabStop = False
        '
        'comboPlayer
        '
        Me.comboPlayer.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboPlayer.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboPlayer.FormattingEnabled = True
        Me.comboPlayer.Location = New System.Drawing.Point(272, 35)
        Me.comboPlayer.Name = "comboPlayer"
        Me.comboPlayer.Size = New System.Drawing.Size(392, 28)
        Me.comboPlayer.TabIndex = 5
        '
        'tabPlayers
        '
        Me.tabPlayers.Controls.Add(Me.labNumberOfPlayers)
        Me.tabPlayers.Controls.Add(Me.butAdd)
        Me.tabPlayers.Controls.Add(Me.dataGridPlayers)
        Me.tabPlayers.Location = New System.Drawing.Point(4, 24)
        Me.tabPlayers.Name = "tabPlayers"
        Me.tabPlayers.Size = New System.Drawing.Size(1436, 704)
        Me.tabPlayers.TabIndex = 2
        Me.tabPlayers.Text = "Spelerslijst"
        Me.tabPlayers.UseVisualStyleBackColor = True
        '
        'labNumberOfPlayers
        '
        Me.labNumberOfPlayers.AutoSize = True
        Me.labNumberOfPlayers.Location = New System.Drawing.Point(186, 15)
        Me.labNumberOfPlayers.Name = "labNumberOfPlayers"
        Me.labNumberOfPlayers.Size = New System.Drawing.Size(113, 13)
        Me.labNumberOfPlayers.TabIndex = 31
        Me.labNumberOfPlayers.Text = "Aantal deelnemers:"
        '
        'butAdd
        '
        Me.butAdd.Image = My.Resources.Resources.add
        Me.butAdd.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.butAdd.Location = New System.Drawing.Point(8, 8)
        Me.butAdd.Name = "butAdd"
        Me.butAdd.Size = New System.Drawing.Size(157, 25)
        Me.butAdd.TabIndex = 30
        Me.butAdd.TabStop = False
        Me.butAdd.Text = "Voeg handler/hond toe"
        Me.butAdd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.butAdd.UseVisualStyleBackColor = True
        '
        'dataGridPlayers
        '
        Me.dataGridPlayers.AllowUserToAddRows = False
        Me.dataGridPlayers.AllowUserToDeleteRows = False
        Me.dataGridPlayers.AllowUserToResizeColumns = False
        Me.dataGridPlayers.AllowUserToResizeRows = False
        Me.dataGridPlayers.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.dataGridPlayers.BackgroundColor = System.Drawing.SystemColors.ButtonFace
        Me.dataGridPlayers.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dataGridPlayers.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.InactiveCaption
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dataGridPlayers.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle11
        Me.dataGridPlayers.ColumnHeadersHeight = 30
        Me.dataGridPlayers.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dataGridPlayers.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn15, Me.DataGridViewTextBoxColumn16, Me.DataGridViewTextBoxColumn17, Me.DataGridViewTextBoxColumn18, Me.DataGridViewTextBoxColumn19, Me.DataGridViewTextBoxColumn20, Me.DataGridViewTextBoxColumn21, Me.DataGridViewTextBoxColumn22, Me.DataGridViewTextBoxColumn23, Me.DataGridViewTextBoxColumn24, Me.DataGridViewTextBoxColumn25, Me.DataGridViewTextBoxColumn26, Me.DataGridViewTextBoxColumn27, Me.DataGridViewTextBoxColumn28, Me.DataGridViewTextBoxColumn29, Me.DataGridViewTextBoxColumn30, Me.DataGridViewTextBoxColumn31, Me.DataGridViewTextBoxColumn32, Me.DataGridViewTextBoxColumn33, Me.DataGridViewTextBoxColumn34, Me.DataGridViewTextBoxColumn35, Me.DataGridViewTextBoxColumn36, Me.DataGridViewTextBoxColumn37, Me.DataGridViewTextBoxColumn38, Me.DataGridViewTextBoxColumn40})
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.ButtonFace
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.GradientActiveCaption
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dataGridPlayers.DefaultCellStyle = DataGridViewCellStyle12
        Me.dataGridPlayers.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dataGridPlayers.Location = New System.Drawing.Point(8, 39)
        Me.dataGridPlayers.MultiSelect = False
        Me.dataGridPlayers.Name = "dataGridPlayers"
        Me.dataGridPlayers.ReadOnly = True
        Me.dataGridPlayers.RowHeadersVisible = False
        Me.dataGridPlayers.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dataGridPlayers.Size = New System.Drawing.Size(934, 395)
        Me.dataGridPlayers.TabIndex = 1
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.HeaderText = "Ranking"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        Me.DataGridViewTextBoxColumn15.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn15.Visible = False
        Me.DataGridViewTextBoxColumn15.Width = 59
        '
        'DataGridViewTextBoxColumn16
        '
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle13.NullValue = Nothing
        Me.DataGridViewTextBoxColumn16.DefaultCellStyle = DataGridViewCellStyle13
        Me.DataGridViewTextBoxColumn16.HeaderText = "Startnummer"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        Me.DataGridViewTextBoxColumn16.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn16.Width = 85
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.HeaderText = "Licentienummer"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        Me.DataGridViewTextBoxColumn17.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn17.Width = 103
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.HeaderText = "Handler"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        Me.DataGridViewTextBoxColumn18.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn18.Width = 57
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.HeaderText = "Hond"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.ReadOnly = True
        Me.DataGridViewTextBoxColumn19.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn19.Width = 43
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.HeaderText = "Ras"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.ReadOnly = True
        Me.DataGridViewTextBoxColumn20.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn20.Width = 35
        '
        'DataGridViewTextBoxColumn21
        '
        Me.DataGridViewTextBoxColumn21.HeaderText = "Reu/Teef"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.ReadOnly = True
        Me.DataGridViewTextBoxColumn21.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn21.Width = 63
        '
        'DataGridViewTextBoxColumn22
        '
        Me.DataGridViewTextBoxColumn22.HeaderText = "Traject"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.ReadOnly = True
        Me.DataGridViewTextBoxColumn22.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn22.Width = 50
        '
        'DataGridViewTextBoxColumn23
        '
        Me.DataGridViewTextBoxColumn23.HeaderText = "Klasse"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.ReadOnly = True
        Me.DataGridViewTextBoxColumn23.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn23.Width = 50
        '
        'DataGridViewTextBoxColumn24
        '
        Me.DataGridViewTextBoxColumn24.HeaderText = "Groep"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.ReadOnly = True
        Me.DataGridViewTextBoxColumn24.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn24.Width = 47
        '
        'DataGridViewTextBoxColumn25
        '
        Me.DataGridViewTextBoxColumn25.HeaderText = "Parcours"
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.ReadOnly = True
        Me.DataGridViewTextBoxColumn25.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn25.Visible = False
        Me.DataGridViewTextBoxColumn25.Width = 62
        '
        'DataGridViewTextBoxColumn26
        '
        Me.DataGridViewTextBoxColumn26.HeaderText = "Tijd"
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        Me.DataGridViewTextBoxColumn26.ReadOnly = True
        Me.DataGridViewTextBoxColumn26.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn26.Visible = False
        Me.DataGridViewTextBoxColumn26.Width = 33
        '
        'DataGridViewTextBoxColumn27
        '
        Me.DataGridViewTextBoxColumn27.HeaderText = "Parcours fout"
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        Me.DataGridViewTextBoxColumn27.ReadOnly = True
        Me.DataGridViewTextBoxColumn27.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn27.Visible = False
        Me.DataGridViewTextBoxColumn27.Width = 85
        '
        'DataGridViewTextBoxColumn28
        '
        Me.DataGridViewTextBoxColumn28.HeaderText = "Fout"
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        Me.DataGridViewTextBoxColumn28.ReadOnly = True
        Me.DataGridViewTextBoxColumn28.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn28.Visible = False
        Me.DataGridViewTextBoxColumn28.Width = 37
        '
        'DataGridViewTextBoxColumn29
        '
        Me.DataGridViewTextBoxColumn29.HeaderText = "Weigering"
        Me.DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        Me.DataGridViewTextBoxColumn29.ReadOnly = True
        Me.DataGridViewTextBoxColumn29.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn29.Visible = False
        Me.DataGridViewTextBoxColumn29.Width = 69
        '
        'DataGridViewTextBoxColumn30
        '
        Me.DataGridViewTextBoxColumn30.HeaderText = "Vak"
        Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        Me.DataGridViewTextBoxColumn30.ReadOnly = True
        Me.DataGridViewTextBoxColumn30.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn30.Visible = False
        Me.DataGridViewTextBoxColumn30.Width = 33
        '
        'DataGridViewTextBoxColumn31
        '
        Me.DataGridViewTextBoxColumn31.HeaderText = "Tijdfout"
        Me.DataGridViewTextBoxColumn31.Name = "DataGridViewTextBoxColumn31"
        Me.DataGridViewTextBoxColumn31.ReadOnly = True
        Me.DataGridViewTextBoxColumn31.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn31.Visible = False
        Me.DataGridViewTextBoxColumn31.Width = 53
        '
        'DataGridViewTextBoxColumn32
        '
        Me.DataGridViewTextBoxColumn32.HeaderText = "Disk"
        Me.DataGridViewTextBoxColumn32.Name = "DataGridViewTextBoxColumn32"
        Me.DataGridViewTextBoxColumn32.ReadOnly = True
        Me.DataGridViewTextBoxColumn32.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn32.Visible = False
        Me.DataGridViewTextBoxColumn32.Width = 37
        '
        'DataGridViewTextBoxColumn33
        '
        Me.DataGridViewTextBoxColumn33.HeaderText = "Meelopen"
        Me.DataGridViewTextBoxColumn33.Name = "DataGridViewTextBoxColumn33"
        Me.DataGridViewTextBoxColumn33.ReadOnly = True
        Me.DataGridViewTextBoxColumn33.Visible = False
        Me.DataGridViewTextBoxColumn33.Width = 88
        '
        'DataGridViewTextBoxColumn34
        '
        Me.DataGridViewTextBoxColumn34.HeaderText = "Punten"
        Me.DataGridViewTextBoxColumn34.Name = "DataGridViewTextBoxColumn34"
        Me.DataGridViewTextBoxColumn34.ReadOnly = True
        Me.DataGridViewTextBoxColumn34.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn34.Visible = False
        Me.DataGridViewTextBoxColumn34.Width = 52
        '
        'DataGridViewTextBoxColumn35
        '
        Me.DataGridViewTextBoxColumn35.HeaderText = "Afgemeld"
        Me.DataGridViewTextBoxColumn35.Name = "DataGridViewTextBoxColumn35"
        Me.DataGridViewTextBoxColumn35.ReadOnly = True
        Me.DataGridViewTextBoxColumn35.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn35.Width = 65
        '
        'DataGridViewTextBoxColumn36
        '
        Me.DataGridViewTextBoxColumn36.HeaderText = "Geboorte datum"
        Me.DataGridViewTextBoxColumn36.Name = "DataGridViewTextBoxColumn36"
        Me.DataGridViewTextBoxColumn36.ReadOnly = True
        Me.DataGridViewTextBoxColumn36.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn36.Width = 102
        '
        'DataGridViewTextBoxColumn37
        '
        Me.DataGridViewTextBoxColumn37.HeaderText = "Titels"
        Me.DataGridViewTextBoxColumn37.Name = "DataGridViewTextBoxColumn37"
        Me.DataGridViewTextBoxColumn37.ReadOnly = True
        Me.DataGridViewTextBoxColumn37.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn37.Visible = False
        Me.DataGridViewTextBoxColumn37.Width = 42
        '
        'DataGridViewTextBoxColumn38
        '
        Me.DataGridViewTextBoxColumn38.HeaderText = "Commentaar"
        Me.DataGridViewTextBoxColumn38.Name = "DataGridViewTextBoxColumn38"
        Me.DataGridViewTextBoxColumn38.ReadOnly = True
        Me.DataGridViewTextBoxColumn38.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn38.Visible = False
        Me.DataGridViewTextBoxColumn38.Width = 85
        '
        'DataGridViewTextBoxColumn40
        '
        Me.DataGridViewTextBoxColumn40.HeaderText = "NK"
        Me.DataGridViewTextBoxColumn40.Name = "DataGridViewTextBoxColumn40"
        Me.DataGridViewTextBoxColumn40.ReadOnly = True
        Me.DataGridViewTextBoxColumn40.Width = 49
        '
        'tabDatabase
        '
        Me.tabDatabase.Controls.Add(Me.dataGridMain)
        Me.tabDatabase.Location = New System.Drawing.Point(4, 24)
        Me.tabDatabase.Name = "tabDatabase"
        Me.tabDatabase.Padding = New System.Windows.Forms.Padding(3)
        Me.tabDatabase.Size = New System.Drawing.Size(1436, 704)
        Me.tabDatabase.TabIndex = 1
        Me.tabDatabase.Text = "Database"
        Me.tabDatabase.UseVisualStyleBackColor = True
        '
        'dataGridMain
        '
        Me.dataGridMain.AllowUserToAddRows = False
        Me.dataGridMain.AllowUserToResizeColumns = False
        Me.dataGridMain.AllowUserToResizeRows = False
        Me.dataGridMain.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.dataGridMain.BackgroundColor = System.Drawing.SystemColors.ButtonFace
        Me.dataGridMain.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dataGridMain.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.InactiveCaption
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dataGridMain.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle14
        Me.dataGridMain.ColumnHeadersHeight = 30
        Me.dataGridMain.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dataGridMain.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Ranking, Me.Startnummer, Me.ID, Me.Handler, Me.Hond, Me.Ras, Me.Sex, Me.Stream, Me.Klasse, Me.[Group], Me.Game, Me.Time, Me.PF, Me.Fault, Me.Weigering, Me.Vak, Me.Tijdfout, Me.Disc, Me.DataGridViewTextBoxColumn39, Me.Points, Me.Cancelled, Me.DateBirth, Me.Titles, Me.Notes, Me.DataGridViewTextBoxColumn41})
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle15.BackColor = System.Drawing.SystemColors.ButtonFace
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.GradientActiveCaption
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dataGridMain.DefaultCellStyle = DataGridViewCellStyle15
        Me.dataGridMain.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dataGridMain.Location = New System.Drawing.Point(3, 3)
        Me.dataGridMain.MultiSelect = False
        Me.dataGridMain.Name = "dataGridMain"
        Me.dataGridMain.ReadOnly = True
        Me.dataGridMain.RowHeadersVisible = False
        Me.dataGridMain.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dataGridMain.Size = New System.Drawing.Size(1258, 520)
        Me.dataGridMain.TabIndex = 0
        '
        'Ranking
        '
        Me.Ranking.HeaderText = "Ranking"
        Me.Ranking.Name = "Ranking"
        Me.Ranking.ReadOnly = True
        Me.Ranking.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Ranking.Visible = False
        Me.Ranking.Width = 59
        '
        'Startnummer
        '
        DataGridViewCellStyle16.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle16.NullValue = Nothing
        Me.Startnummer.DefaultCellStyle = DataGridViewCellStyle16
        Me.Startnummer.HeaderText = "Startnummer"
        Me.Startnummer.Name = "Startnummer"
        Me.Startnummer.ReadOnly = True
        Me.Startnummer.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Startnummer.Width = 85
        '
        'ID
        '
        Me.ID.HeaderText = "Licentienummer"
        Me.ID.Name = "ID"
        Me.ID.ReadOnly = True
        Me.ID.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ID.Visible = False
        Me.ID.Width = 103
        '
        'Handler
        '
        Me.Handler.HeaderText = "Handler"
        Me.Handler.Name = "Handler"
        Me.Handler.ReadOnly = True
        Me.Handler.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Handler.Width = 57
        '
        'Hond
        '
        Me.Hond.HeaderText = "Hond"
        Me.Hond.Name = "Hond"
        Me.Hond.ReadOnly = True
        Me.Hond.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Hond.Width = 43
        '
        'Ras
        '
        Me.Ras.HeaderText = "Ras"
        Me.Ras.Name = "Ras"
        Me.Ras.ReadOnly = True
        Me.Ras.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Ras.Visible = False
        Me.Ras.Width = 35
        '
        'Sex
        '
        Me.Sex.HeaderText = "Reu/Teef"
        Me.Sex.Name = "Sex"
        Me.Sex.ReadOnly = True
        Me.Sex.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Sex.Visible = False
        Me.Sex.Width = 63
        '
        'Stream
        '
        Me.Stream.HeaderText = "Traject"
        Me.Stream.Name = "Stream"
        Me.Stream.ReadOnly = True
        Me.Stream.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Stream.Width = 50
        '
        'Klasse
        '
        Me.Klasse.HeaderText = "Klasse"
        Me.Klasse.Name = "Klasse"
        Me.Klasse.ReadOnly = True
        Me.Klasse.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Klasse.Width = 50
        '
        'Group
        '
        Me.Group.HeaderText = "Groep"
        Me.Group.Name = "Group"
        Me.Group.ReadOnly = True
        Me.Group.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Group.Width = 47
        '
        'Game
        '
        Me.Game.HeaderText = "Parcours"
        Me.Game.Name = "Game"
        Me.Game.ReadOnly = True
        Me.Game.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Game.Width = 62
        '
        'Time
        '
        Me.Time.HeaderText = "Tijd"
        Me.Time.Name = "Time"
        Me.Time.ReadOnly = True
        Me.Time.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Time.Width = 33
        '
        'PF
        '
        Me.PF.HeaderText = "Parcours fout"
        Me.PF.Name = "PF"
        Me.PF.ReadOnly = True
        Me.PF.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.PF.Width = 85
        '
        'Fault
        '
        Me.Fault.HeaderText = "Fout"
        Me.Fault.Name = "Fault"
        Me.Fault.ReadOnly = True
        Me.Fault.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Fault.Width = 37
        '
        'Weigering
        '
        Me.Weigering.HeaderText = "Weigering"
        Me.Weigering.Name = "Weigering"
        Me.Weigering.ReadOnly = True
        Me.Weigering.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Weigering.Width = 69
        '
        'Vak
        '
        Me.Vak.HeaderText = "Vak"
        Me.Vak.Name = "Vak"
        Me.Vak.ReadOnly = True
        Me.Vak.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Vak.Width = 33
        '
        'Tijdfout
        '
        Me.Tijdfout.HeaderText = "Tijdfout"
        Me.Tijdfout.Name = "Tijdfout"
        Me.Tijdfout.ReadOnly = True
        Me.Tijdfout.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Tijdfout.Visible = False
        Me.Tijdfout.Width = 53
        '
        'Disc
        '
        Me.Disc.HeaderText = "Disk"
        Me.Disc.Name = "Disc"
        Me.Disc.ReadOnly = True
        Me.Disc.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Disc.Width = 37
        '
        'DataGridViewTextBoxColumn39
        '
        Me.DataGridViewTextBoxColumn39.HeaderText = "Meelopen"
        Me.DataGridViewTextBoxColumn39.Name = "DataGridViewTextBoxColumn39"
        Me.DataGridViewTextBoxColumn39.ReadOnly = True
        Me.DataGridViewTextBoxColumn39.Width = 88
        '
        'Points
        '
        Me.Points.HeaderText = "Punten"
        Me.Points.Name = "Points"
        Me.Points.ReadOnly = True
        Me.Points.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Points.Width = 52
        '
        'Cancelled
        '
        Me.Cancelled.HeaderText = "Afgemeld"
        Me.Cancelled.Name = "Cancelled"
        Me.Cancelled.ReadOnly = True
        Me.Cancelled.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Cancelled.Width = 65
        '
        'DateBirth
        '
        Me.DateBirth.HeaderText = "Geboorte datum"
        Me.DateBirth.Name = "DateBirth"
        Me.DateBirth.ReadOnly = True
        Me.DateBirth.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DateBirth.Visible = False
        Me.DateBirth.Width = 102
        '
        'Titles
        '
        Me.Titles.HeaderText = "Titels"
        Me.Titles.Name = "Titles"
        Me.Titles.ReadOnly = True
        Me.Titles.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Titles.Width = 42
        '
        'Notes
        '
        Me.Notes.HeaderText = "Commentaar"
        Me.Notes.Name = "Notes"
        Me.Notes.ReadOnly = True
        Me.Notes.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Notes.Width = 85
        '
        'DataGridViewTextBoxColumn41
        '
        Me.DataGridViewTextBoxColumn41.HeaderText = "NK"
        Me.DataGridViewTextBoxColumn41.Name = "DataGridViewTextBoxColumn41"
        Me.DataGridViewTextBoxColumn41.ReadOnly = True
        Me.DataGridViewTextBoxColumn41.Width = 49
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip1.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.EditToolStripMenuItem, Me.HelpToolStripMenuItem, Me.APIToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1444, 24)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ImportToolStripMenuItem, Me.ExportToolStripMenuItem, Me.DownloadLicentieEnDataToolStripMenuItem, Me.ToolStripSeparator5, Me.BackupToolStripMenuItem1, Me.UploadUitslagenToolStripMenuItem, Me.ToolStripSeparator1, Me.WedstrijdStatistiekenToolStripMenuItem, Me.ToolStripSeparator4, Me.PrintToolStripMenuItem, Me.InstellingenToolStripMenuItem, Me.LicentieToolStripMenuItem, Me.ToolStripSeparator2, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(46, 25)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'ImportToolStripMenuItem
        '
        Me.ImportToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.WedstrijdDataToolStripMenuItem, Me.DatabaseToolStripMenuItem1, Me.BackupToolStripMenuItem})
        Me.ImportToolStripMenuItem.Image = My.Resources.Resources._5609___document_download_file_page
        Me.ImportToolStripMenuItem.Name = "ImportToolStripMenuItem"
        Me.ImportToolStripMenuItem.Size = New System.Drawing.Size(297, 30)
        Me.ImportToolStripMenuItem.Text = "Importeren"
        '
        'WedstrijdDataToolStripMenuItem
        '
        Me.WedstrijdDataToolStripMenuItem.Image = My.Resources.Resources._5609___document_download_file_page
        Me.WedstrijdDataToolStripMenuItem.Name = "WedstrijdDataToolStripMenuItem"
        Me.WedstrijdDataToolStripMenuItem.Size = New System.Drawing.Size(188, 30)
        Me.WedstrijdDataToolStripMenuItem.Text = "Wedstrijd data"
        '
        'DatabaseToolStripMenuItem1
        '
        Me.DatabaseToolStripMenuItem1.Image = My.Resources.Resources._5559___green_page
        Me.DatabaseToolStripMenuItem1.Name = "DatabaseToolStripMenuItem1"
        Me.DatabaseToolStripMenuItem1.Size = New System.Drawing.Size(188, 30)
        Me.DatabaseToolStripMenuItem1.Text = "Database"
        '
        'BackupToolStripMenuItem
        '
        Me.BackupToolStripMenuItem.Image = My.Resources.Resources._4998___arrow_undo
        Me.BackupToolStripMenuItem.Name = "BackupToolStripMenuItem"
        Me.BackupToolStripMenuItem.Size = New System.Drawing.Size(188, 30)
        Me.BackupToolStripMenuItem.Text = "Backup"
        '
        'ExportToolStripMenuItem
        '
        Me.ExportToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UitslagToolStripMenuItem, Me.DatabaseToolStripMenuItem, Me.AlleDataExporterenEnVerzendenToolStripMenuItem, Me.AlleUitslagenToolStripMenuItem, Me.NKUitslagenToolStripMenuItem})
        Me.ExportToolStripMenuItem.Image = My.Resources.Resources._5555___access_excel_microsoft_office_page_report
        Me.ExportToolStripMenuItem.Name = "ExportToolStripMenuItem"
        Me.ExportToolStripMenuItem.Size = New System.Drawing.Size(297, 30)
        Me.ExportToolStripMenuItem.Text = "Exporteren"
        '
        'UitslagToolStripMenuItem
        '
        Me.UitslagToolStripMenuItem.Image = My.Resources.Resources._5555___access_excel_microsoft_office_page_report
        Me.UitslagToolStripMenuItem.Name = "UitslagToolStripMenuItem"
        Me.UitslagToolStripMenuItem.Size = New System.Drawing.Size(271, 30)
        Me.UitslagToolStripMenuItem.Text = "Uitslagen"
        Me.UitslagToolStripMenuItem.Visible = False
        '
        'DatabaseToolStripMenuItem
        '
        Me.DatabaseToolStripMenuItem.Image = My.Resources.Resources._5559___green_page
        Me.DatabaseToolStripMenuItem.Name = "DatabaseToolStripMenuItem"
        Me.DatabaseToolStripMenuItem.Size = New System.Drawing.Size(271, 30)
        Me.DatabaseToolStripMenuItem.Text = "Database"
        '
        'AlleDataExporterenEnVerzendenToolStripMenuItem
        '
        Me.AlleDataExporterenEnVerzendenToolStripMenuItem.Image = My.Resources.Resources._5193___compress
        Me.AlleDataExporterenEnVerzendenToolStripMenuItem.Name = "AlleDataExporterenEnVerzendenToolStripMenuItem"
        Me.AlleDataExporterenEnVerzendenToolStripMenuItem.Size = New System.Drawing.Size(271, 30)
        Me.AlleDataExporterenEnVerzendenToolStripMenuItem.Text = "Alles exporteren en zippen"
        Me.AlleDataExporterenEnVerzendenToolStripMenuItem.Visible = False
        '
        'AlleUitslagenToolStripMenuItem
        '
        Me.AlleUitslagenToolStripMenuItem.Image = My.Resources.Resources.list_numbers_text
        Me.AlleUitslagenToolStripMenuItem.Name = "AlleUitslagenToolStripMenuItem"
        Me.AlleUitslagenToolStripMenuItem.Size = New System.Drawing.Size(271, 30)
        Me.AlleUitslagenToolStripMenuItem.Text = "Alle uitslagen"
        '
        'NKUitslagenToolStripMenuItem
        '
        Me.NKUitslagenToolStripMenuItem.BackColor = System.Drawing.Color.Orange
        Me.NKUitslagenToolStripMenuItem.Image = My.Resources.Resources.list_numbers_text
        Me.NKUitslagenToolStripMenuItem.Name = "NKUitslagenToolStripMenuItem"
        Me.NKUitslagenToolStripMenuItem.Size = New System.Drawing.Size(271, 30)
        Me.NKUitslagenToolStripMenuItem.Text = "NK uitslagen"
        '
        'DownloadLicentieEnDataToolStripMenuItem
        '
        Me.DownloadLicentieEnDataToolStripMenuItem.Image = My.Resources.Resources._5927___earth_edit_internet_world
        Me.DownloadLicentieEnDataToolStripMenuItem.Name = "DownloadLicentieEnDataToolStripMenuItem"
        Me.DownloadLicentieEnDataToolStripMenuItem.Size = New System.Drawing.Size(297, 30)
        Me.DownloadLicentieEnDataToolStripMenuItem.Text = "Download Licentie en Startlijst"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(294, 6)
        '
        'BackupToolStripMenuItem1
        '
        Me.BackupToolStripMenuItem1.Enabled = False
        Me.BackupToolStripMenuItem1.Image = My.Resources.Resources.world_add
        Me.BackupToolStripMenuItem1.Name = "BackupToolStripMenuItem1"
        Me.BackupToolStripMenuItem1.Size = New System.Drawing.Size(297, 30)
        Me.BackupToolStripMenuItem1.Text = "Backup - tijdens de wedstrijd"
        '
        'UploadUitslagenToolStripMenuItem
        '
        Me.UploadUitslagenToolStripMenuItem.Enabled = False
        Me.UploadUitslagenToolStripMenuItem.Image = My.Resources.Resources._5593___get_page_white
        Me.UploadUitslagenToolStripMenuItem.Name = "UploadUitslagenToolStripMenuItem"
        Me.UploadUitslagenToolStripMenuItem.Size = New System.Drawing.Size(297, 30)
        Me.UploadUitslagenToolStripMenuItem.Text = "Upload uitslagen"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(294, 6)
        '
        'WedstrijdStatistiekenToolStripMenuItem
        '
        Me.WedstrijdStatistiekenToolStripMenuItem.Image = My.Resources.Resources._5136___bar_chart_graph
        Me.WedstrijdStatistiekenToolStripMenuItem.Name = "WedstrijdStatistiekenToolStripMenuItem"
        Me.WedstrijdStatistiekenToolStripMenuItem.Size = New System.Drawing.Size(297, 30)
        Me.WedstrijdStatistiekenToolStripMenuItem.Text = "Wedstrijd statistieken"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(294, 6)
        '
        'PrintToolStripMenuItem
        '
        Me.PrintToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PrintStartLijstToolStripMenuItem, Me.ToolStripSeparator6, Me.PrintParcoursUitslagToolStripMenuItem, Me.PrintVeteranenDaguitslagToolStripMenuItem, Me.PrintGecombineerdeUitslagToolStripMenuItem, Me.ToolStripSeparator7, Me.PrintAlleUitslagenToolStripMenuItem, Me.ToolStripSeparator8, Me.PrintUitslagenBladToolStripMenuItem, Me.PrintNKUitslagenToolStripMenuItem, Me.PrintNKUitslagenBladToolStripMenuItem})
        Me.PrintToolStripMenuItem.Image = My.Resources.Resources._5668___printer
        Me.PrintToolStripMenuItem.Name = "PrintToolStripMenuItem"
        Me.PrintToolStripMenuItem.Size = New System.Drawing.Size(297, 30)
        Me.PrintToolStripMenuItem.Text = "Print"
        '
        'PrintStartLijstToolStripMenuItem
        '
        Me.PrintStartLijstToolStripMenuItem.Image = My.Resources.Resources._5547___page
        Me.PrintStartLijstToolStripMenuItem.Name = "PrintStartLijstToolStripMenuItem"
        Me.PrintStartLijstToolStripMenuItem.Size = New System.Drawing.Size(283, 30)
        Me.PrintStartLijstToolStripMenuItem.Text = "Print startlijst"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(280, 6)
        '
        'PrintParcoursUitslagToolStripMenuItem
        '
        Me.PrintParcoursUitslagToolStripMenuItem.Image = My.Resources.Resources._5668___printer
        Me.PrintParcoursUitslagToolStripMenuItem.Name = "PrintParcoursUitslagToolStripMenuItem"
        Me.PrintParcoursUitslagToolStripMenuItem.Size = New System.Drawing.Size(283, 30)
        Me.PrintParcoursUitslagToolStripMenuItem.Text = "Print uitslag"
        '
        'PrintGecombineerdeUitslagToolStripMenuItem
        '
        Me.PrintGecombineerdeUitslagToolStripMenuItem.Name = "PrintGecombineerdeUitslagToolStripMenuItem"
        Me.PrintGecombineerdeUitslagToolStripMenuItem.Size = New System.Drawing.Size(283, 30)
        Me.PrintGecombineerdeUitslagToolStripMenuItem.Text = "Print gecombineerde uitslag"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(280, 6)
        '
        'PrintAlleUitslagenToolStripMenuItem
        '
        Me.PrintAlleUitslagenToolStripMenuItem.Image = My.Resources.Resources._5668___printer
        Me.PrintAlleUitslagenToolStripMenuItem.Name = "PrintAlleUitslagenToolStripMenuItem"
        Me.PrintAlleUitslagenToolStripMenuItem.Size = New System.Drawing.Size(283, 30)
        Me.PrintAlleUitslagenToolStripMenuItem.Text = "Print alle uitslagen"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(280, 6)
        '
        'PrintUitslagenBladToolStripMenuItem
        '
        Me.PrintUitslagenBladToolStripMenuItem.Image = My.Resources.Resources.list_numbers_text
        Me.PrintUitslagenBladToolStripMenuItem.Name = "PrintUitslagenBladToolStripMenuItem"
        Me.PrintUitslagenBladToolStripMenuItem.Size = New System.Drawing.Size(283, 30)
        Me.PrintUitslagenBladToolStripMenuItem.Text = "Print uitslagen blad"
        '
        'PrintNKUitslagenToolStripMenuItem
        '
        Me.PrintNKUitslagenToolStripMenuItem.BackColor = System.Drawing.Color.Orange
        Me.PrintNKUitslagenToolStripMenuItem.Image = My.Resources.Resources._5668___printer
        Me.PrintNKUitslagenToolStripMenuItem.Name = "PrintNKUitslagenToolStripMenuItem"
        Me.PrintNKUitslagenToolStripMenuItem.Size = New System.Drawing.Size(283, 30)
        Me.PrintNKUitslagenToolStripMenuItem.Text = "Print NK uitslagen"
        '
        'PrintNKUitslagenBladToolStripMenuItem
        '
        Me.PrintNKUitslagenBladToolStripMenuItem.Name = "PrintNKUitslagenBladToolStripMenuItem"
        Me.PrintNKUitslagenBladToolStripMenuItem.Size = New System.Drawing.Size(283, 30)
        Me.PrintNKUitslagenBladToolStripMenuItem.Text = "Print NK uitslagen blad"
        Me.PrintNKUitslagenBladToolStripMenuItem.Visible = False
        '
        'InstellingenToolStripMenuItem
        '
        Me.InstellingenToolStripMenuItem.Image = My.Resources.Resources._5175___cog
        Me.InstellingenToolStripMenuItem.Name = "InstellingenToolStripMenuItem"
        Me.InstellingenToolStripMenuItem.Size = New System.Drawing.Size(297, 30)
        Me.InstellingenToolStripMenuItem.Text = "Instellingen"
        '
        'LicentieToolStripMenuItem
        '
        Me.LicentieToolStripMenuItem.Image = My.Resources.Resources._5436___key
        Me.LicentieToolStripMenuItem.Name = "LicentieToolStripMenuItem"
        Me.LicentieToolStripMenuItem.Size = New System.Drawing.Size(297, 30)
        Me.LicentieToolStripMenuItem.Text = "Licentie"
        Me.LicentieToolStripMenuItem.Visible = False
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(294, 6)
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(297, 30)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'EditToolStripMenuItem
        '
        Me.EditToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SorteerOpRankingToolStripMenuItem, Me.SorteerOpStartnummerToolStripMenuItem, Me.SorteerOpKampioenschapToolStripMenuItem, Me.HercalculeerPuntenToolStripMenuItem})
        Me.EditToolStripMenuItem.Name = "EditToolStripMenuItem"
        Me.EditToolStripMenuItem.Size = New System.Drawing.Size(82, 25)
        Me.EditToolStripMenuItem.Text = "Sorteren"
        '
        'SorteerOpRankingToolStripMenuItem
        '
        Me.SorteerOpRankingToolStripMenuItem.Enabled = False
        Me.SorteerOpRankingToolStripMenuItem.Name = "SorteerOpRankingToolStripMenuItem"
        Me.SorteerOpRankingToolStripMenuItem.Size = New System.Drawing.Size(274, 30)
        Me.SorteerOpRankingToolStripMenuItem.Text = "Sorteer op Ranking"
        '
        'SorteerOpStartnummerToolStripMenuItem
        '
        Me.SorteerOpStartnummerToolStripMenuItem.Enabled = False
        Me.SorteerOpStartnummerToolStripMenuItem.Name = "SorteerOpStartnummerToolStripMenuItem"
        Me.SorteerOpStartnummerToolStripMenuItem.Size = New System.Drawing.Size(274, 30)
        Me.SorteerOpStartnummerToolStripMenuItem.Text = "Sorteer op Startnummer"
        '
        'SorteerOpKampioenschapToolStripMenuItem
        '
        Me.SorteerOpKampioenschapToolStripMenuItem.Enabled = False
        Me.SorteerOpKampioenschapToolStripMenuItem.Name = "SorteerOpKampioenschapToolStripMenuItem"
        Me.SorteerOpKampioenschapToolStripMenuItem.Size = New System.Drawing.Size(274, 30)
        Me.SorteerOpKampioenschapToolStripMenuItem.Text = "Sorteer op kampioenschap"
        '
        'HercalculeerPuntenToolStripMenuItem
        '
        Me.HercalculeerPuntenToolStripMenuItem.Enabled = False
        Me.HercalculeerPuntenToolStripMenuItem.Image = My.Resources.Resources._4990___arrow_refresh_reload_sync
        Me.HercalculeerPuntenToolStripMenuItem.Name = "HercalculeerPuntenToolStripMenuItem"
        Me.HercalculeerPuntenToolStripMenuItem.Size = New System.Drawing.Size(274, 30)
        Me.HercalculeerPuntenToolStripMenuItem.Text = "Hercalculeer alle punten"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ImportTemplateToolStripMenuItem, Me.DocumentatieToolStripMenuItem, Me.TestplanToolStripMenuItem, Me.ToolStripSeparator3, Me.CheckVoorUpdateToolStripMenuItem, Me.AboutToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(54, 25)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'ImportTemplateToolStripMenuItem
        '
        Me.ImportTemplateToolStripMenuItem.Image = My.Resources.Resources._5609___document_download_file_page
        Me.ImportTemplateToolStripMenuItem.Name = "ImportTemplateToolStripMenuItem"
        Me.ImportTemplateToolStripMenuItem.Size = New System.Drawing.Size(218, 30)
        Me.ImportTemplateToolStripMenuItem.Text = "Import template"
        '
        'DocumentatieToolStripMenuItem
        '
        Me.DocumentatieToolStripMenuItem.Image = My.Resources.Resources._5042___book
        Me.DocumentatieToolStripMenuItem.Name = "DocumentatieToolStripMenuItem"
        Me.DocumentatieToolStripMenuItem.Size = New System.Drawing.Size(218, 30)
        Me.DocumentatieToolStripMenuItem.Text = "Documentatie"
        '
        'TestplanToolStripMenuItem
        '
        Me.TestplanToolStripMenuItem.Image = My.Resources.Resources._5042___book
        Me.TestplanToolStripMenuItem.Name = "TestplanToolStripMenuItem"
        Me.TestplanToolStripMenuItem.Size = New System.Drawing.Size(218, 30)
        Me.TestplanToolStripMenuItem.Text = "Testplan"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(215, 6)
        '
        'CheckVoorUpdateToolStripMenuItem
        '
        Me.CheckVoorUpdateToolStripMenuItem.Image = My.Resources.Resources._5528___new
        Me.CheckVoorUpdateToolStripMenuItem.Name = "CheckVoorUpdateToolStripMenuItem"
        Me.CheckVoorUpdateToolStripMenuItem.Size = New System.Drawing.Size(218, 30)
        Me.CheckVoorUpdateToolStripMenuItem.Text = "Check voor update"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Image = My.Resources.Resources.information
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(218, 30)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'APIToolStripMenuItem
        '
        Me.APIToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.APIDownloadScoresToolStripMenuItem, Me.ListInstallerFilesToolStripMenuItem})
        Me.APIToolStripMenuItem.Name = "APIToolStripMenuItem"
        Me.APIToolStripMenuItem.Size = New System.Drawing.Size(45, 25)
        Me.APIToolStripMenuItem.Text = "API"
        Me.APIToolStripMenuItem.Visible = False
        '
        'APIDownloadScoresToolStripMenuItem
        '
        Me.APIDownloadScoresToolStripMenuItem.Name = "APIDownloadScoresToolStripMenuItem"
        Me.APIDownloadScoresToolStripMenuItem.Size = New System.Drawing.Size(199, 22)
        Me.APIDownloadScoresToolStripMenuItem.Text = "API Management"
        '
        'ListInstallerFilesToolStripMenuItem
        '
        Me.ListInstallerFilesToolStripMenuItem.Name = "ListInstallerFilesToolStripMenuItem"
        Me.ListInstallerFilesToolStripMenuItem.Size = New System.Drawing.Size(199, 22)
        Me.ListInstallerFilesToolStripMenuItem.Text = "List Installer files"
        Me.ListInstallerFilesToolStripMenuItem.Visible = False
        '
        'PrintDialog1
        '
        Me.PrintDialog1.Document = Me.PrintDocument1
        Me.PrintDialog1.UseEXDialog = True
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Document = Me.PrintDocument1
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.ShowIcon = False
        Me.PrintPreviewDialog1.Visible = False
        '
        'TimerLicense
        '
        Me.TimerLicense.Interval = 120000
        '
        'OpenImportFile
        '
        Me.OpenImportFile.Filter = "CSV files (*.csv)|*.csv"
        '
        'ExportFile
        '
        Me.ExportFile.Filter = "Excel files (*.xlsx, *.csv)|*.xlsx;*.csv"
        '
        'DataSet1
        '
        Me.DataSet1.DataSetName = "NewDataSet"
        Me.DataSet1.Tables.AddRange(New System.Data.DataTable() {Me.DataTable1})
        '
        'DataTable1
        '
        Me.DataTable1.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1, Me.DataColumn2, Me.DataColumn3, Me.DataColumn4, Me.DataColumn5, Me.DataColumn6, Me.DataColumn7, Me.DataColumn8, Me.DataColumn9, Me.DataColumn10, Me.DataColumn11, Me.DataColumn12, Me.DataColumn13, Me.DataColumn14, Me.DataColumn15, Me.DataColumn16, Me.DataColumn17, Me.DataColumn18, Me.DataColumn19, Me.DataColumn20, Me.DataColumn21, Me.DataColumn22, Me.DataColumn23, Me.DataColumn24})
        Me.DataTable1.TableName = "Table1"
        '
        'DataColumn1
        '
        Me.DataColumn1.ColumnName = "Column1"
        '
        'DataColumn2
        '
        Me.DataColumn2.ColumnName = "Column2"
        '
        'DataColumn3
        '
        Me.DataColumn3.ColumnName = "Column3"
        '
        'DataColumn4
        '
        Me.DataColumn4.ColumnName = "Column4"
        '
        'DataColumn5
        '
        Me.DataColumn5.ColumnName = "Column5"
        '
        'DataColumn6
        '
        Me.DataColumn6.ColumnName = "Column6"
        '
        'DataColumn7
        '
        Me.DataColumn7.ColumnName = "Column7"
        '
        'DataColumn8
        '
        Me.DataColumn8.ColumnName = "Column8"
        '
        'DataColumn9
        '
        Me.DataColumn9.ColumnName = "Column9"
        '
        'DataColumn10
        '
        Me.DataColumn10.ColumnName = "Column10"
        '
        'DataColumn11
        '
        Me.DataColumn11.ColumnName = "Column11"
        '
        'DataColumn12
        '
        Me.DataColumn12.ColumnName = "Column12"
        '
        'DataColumn13
        '
        Me.DataColumn13.ColumnName = "Column13"
        '
        'DataColumn14
        '
        Me.DataColumn14.ColumnName = "Column14"
        '
        'DataColumn15
        '
        Me.DataColumn15.ColumnName = "Column15"
        '
        'DataColumn16
        '
        Me.DataColumn16.ColumnName = "Column16"
        '
        'DataColumn17
        '
        Me.DataColumn17.ColumnName = "Column17"
        '
        'DataColumn18
        '
        Me.DataColumn18.ColumnName = "Column18"
        '
        'DataColumn19
        '
        Me.DataColumn19.ColumnName = "Column19"
        '
        'DataColumn20
        '
        Me.DataColumn20.ColumnName = "Column20"
        '
        'DataColumn21
        '
        Me.DataColumn21.ColumnName = "Column21"
        '
        'DataColumn22
        '
        Me.DataColumn22.ColumnName = "Column22"
        '
        'DataColumn23
        '
        Me.DataColumn23.ColumnName = "Column23"
        '
        'DataColumn24
        '
        Me.DataColumn24.ColumnName = "Column24"
        '
        'TimerAutoHide
        '
        Me.TimerAutoHide.Interval = 1000
        '
        'PrintPreviewDialog2
        '
        Me.PrintPreviewDialog2.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog2.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog2.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog2.Document = Me.PrintDocument2
        Me.PrintPreviewDialog2.Enabled = True
        Me.PrintPreviewDialog2.Icon = CType(resources.GetObject("PrintPreviewDialog2.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog2.Name = "PrintPreviewDialog2"
        Me.PrintPreviewDialog2.Visible = False
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.StatusStripProgressBar1, Me.APIStatus, Me.WarningLabel, Me.GameTypeLabel, Me.APIOnlineLabel})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 739)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.ShowItemToolTips = True
        Me.StatusStrip1.Size = New System.Drawing.Size(1444, 22)
        Me.StatusStrip1.TabIndex = 2
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(39, 17)
        Me.ToolStripStatusLabel1.Text = "Status"
        '
        'StatusStripProgressBar1
        '
        Me.StatusStripProgressBar1.Name = "StatusStripProgressBar1"
        Me.StatusStripProgressBar1.Size = New System.Drawing.Size(100, 16)
        Me.StatusStripProgressBar1.Step = 1
        Me.StatusStripProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.StatusStripProgressBar1.Visible = False
        '
        'APIStatus
        '
        Me.APIStatus.Name = "APIStatus"
        Me.APIStatus.Size = New System.Drawing.Size(25, 17)
        Me.APIStatus.Text = "API"
        '
        'WarningLabel
        '
        Me.WarningLabel.Name = "WarningLabel"
        Me.WarningLabel.Size = New System.Drawing.Size(1216, 17)
        Me.WarningLabel.Spring = True
        Me.WarningLabel.Text = "Fout"
        '
        'GameTypeLabel
        '
        Me.GameTypeLabel.Name = "GameTypeLabel"
        Me.GameTypeLabel.Size = New System.Drawing.Size(117, 17)
        Me.GameTypeLabel.Text = "Competitie wedstrijd"
        Me.GameTypeLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'APIOnlineLabel
        '
        Me.APIOnlineLabel.Image = My.Resources.Resources.world_link
        Me.APIOnlineLabel.Name = "APIOnlineLabel"
        Me.APIOnlineLabel.Size = New System.Drawing.Size(32, 17)
        Me.APIOnlineLabel.Text = " | "
        Me.APIOnlineLabel.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        '
        'APIWorker
        '
        Me.APIWorker.WorkerReportsProgress = True
        Me.APIWorker.WorkerSupportsCancellation = True
        '
        'APITimer
        '
        Me.APITimer.Interval = 1000
        '
        'PrintPreviewDialogResults
        '
        Me.PrintPreviewDialogResults.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialogResults.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialogResults.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialogResults.Document = Me.PrintDocumentResults
        Me.PrintPreviewDialogResults.Enabled = True
        Me.PrintPreviewDialogResults.Icon = CType(resources.GetObject("PrintPreviewDialogResults.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialogResults.Name = "PrintPreviewDialogResults"
        Me.PrintPreviewDialogResults.Visible = False
        '
        'PrintVeteranenDaguitslagToolStripMenuItem
        '
        Me.PrintVeteranenDaguitslagToolStripMenuItem.Name = "PrintVeteranenDaguitslagToolStripMenuItem"
        Me.PrintVeteranenDaguitslagToolStripMenuItem.Size = New System.Drawing.Size(283, 30)
        Me.PrintVeteranenDaguitslagToolStripMenuItem.Text = "Print veteranen daguitslag"
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(1444, 761)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.tabMain)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Synelor Hoopers - Secretariaat"
        Me.tabMain.ResumeLayout(False)
        Me.tabScores.ResumeLayout(False)
        Me.tabScores.PerformLayout()
        Me.gboxScore.ResumeLayout(False)
        Me.gboxScore.PerformLayout()
        CType(Me.nudRefused, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudFault, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudParcoursFault, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GameGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxGame.ResumeLayout(False)
        Me.gboxGame.PerformLayout()
        Me.tabPlayers.ResumeLayout(False)
        Me.tabPlayers.PerformLayout()
        CType(Me.dataGridPlayers, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabDatabase.ResumeLayout(False)
        CType(Me.dataGridMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTable1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
