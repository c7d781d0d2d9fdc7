' Declares the main window's controls and the constants the rest of the class shares. The
' constants map names to numbers for syslog severities, grid column positions, print jobs, edit
' modes, backup kinds and API request codes. Code that reads grid cells, chooses what to print or
' builds an API call should use these names, not raw numbers, so that a change only has to be made
' here. Every control is declared WithEvents, so event handlers elsewhere in the class can attach
' to it with Handles clauses.
Imports System.IO
Imports System.Security.Cryptography
Imports System.Drawing.Printing
Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the form's components so they can be disposed together with the form.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The tab control holds three pages: scores, database and players. The menu items below act on
    ''' whichever data those pages show.
    ''' </summary>
    Friend WithEvents tabMain As TabControl
    Friend WithEvents tabScores As TabPage
    Friend WithEvents tabDatabase As TabPage
    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents FileToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ImportToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents ExitToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As ToolStripMenuItem
    ''' <summary>
    ''' Grid on the database tab; it is a separate field from GameGrid, so code that reads cells
    ''' must pick the right one.
    ''' </summary>
    Friend WithEvents dataGridMain As DataGridView
    Friend WithEvents comboGame As ComboBox
    Friend WithEvents comboPlayer As ComboBox
    Friend WithEvents InstellingenToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents butNext As Button
    Friend WithEvents gboxScore As GroupBox
    Friend WithEvents txtPoints As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents txtFault As TextBox
    Friend WithEvents labFault As Label
    Friend WithEvents chkDisc As CheckBox
    Friend WithEvents txtParcoursFault As TextBox
    Friend WithEvents labPF As Label
    Friend WithEvents txtTime As TextBox
    Friend WithEvents labTime As Label
    Friend WithEvents gboxGame As GroupBox
    Friend WithEvents txtMPT As TextBox
    Friend WithEvents txtSPT As TextBox
    Friend WithEvents txtLength As TextBox
    Friend WithEvents labMPT As Label
    Friend WithEvents labSPT As Label
    Friend WithEvents labLength As Label
    Friend WithEvents butBack As Button
    Friend WithEvents PrintToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents LicentieToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents chkVak As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' The score grid. The ggColumn constants below give its column positions by index, so adding,
    ''' removing or reordering columns means updating those constants to match.
    ''' </summary>
    Friend WithEvents GameGrid As System.Windows.Forms.DataGridView
    Friend WithEvents TimerLicense As System.Windows.Forms.Timer
    Friend WithEvents txtRefused As TextBox
    Friend WithEvents labRefused As Label
    Friend WithEvents SorteerOpRankingToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SorteerOpStartnummerToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents labNext As Label
    Friend WithEvents labPrevious As Label
    Friend WithEvents chkCancelled As CheckBox
    Friend WithEvents txtKeurmeester As TextBox
    Friend WithEvents labKeurmeester As Label
    Friend WithEvents HercalculeerPuntenToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents PrintParcoursUitslagToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents PrintStartLijstToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents OpenImportFile As OpenFileDialog
    Friend WithEvents ExportToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ExportFile As SaveFileDialog
    Friend WithEvents DocumentatieToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents UitslagToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents DatabaseToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ImportTemplateToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As ToolStripSeparator
    Friend WithEvents tabPlayers As TabPage
    Friend WithEvents dataGridPlayers As DataGridView
    Friend WithEvents AlleDataExporterenEnVerzendenToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents PrintAlleUitslagenToolStripMenuItem As ToolStripMenuItem
    ''' <summary>
    ''' An in-memory DataSet with one table of 24 declared columns; nothing here ties those columns
    ''' to the ggColumn indexes.
    ''' </summary>
    Friend WithEvents DataSet1 As DataSet
    Friend WithEvents DataTable1 As DataTable
    Friend WithEvents DataColumn1 As DataColumn
    Friend WithEvents DataColumn2 As DataColumn
    Friend WithEvents DataColumn3 As DataColumn
    Friend WithEvents DataColumn4 As DataColumn
    Friend WithEvents DataColumn5 As DataColumn
    Friend WithEvents DataColumn6 As DataColumn
    Friend WithEvents DataColumn7 As DataColumn
    Friend WithEvents DataColumn8 As DataColumn
    Friend WithEvents DataColumn9 As DataColumn
    Friend WithEvents DataColumn10 As DataColumn
    Friend WithEvents DataColumn11 As DataColumn
    Friend WithEvents DataColumn12 As DataColumn
    Friend WithEvents DataColumn13 As DataColumn
    Friend WithEvents DataColumn14 As DataColumn
    Friend WithEvents DataColumn15 As DataColumn
    Friend WithEvents DataColumn16 As DataColumn
    Friend WithEvents DataColumn17 As DataColumn
    Friend WithEvents DataColumn18 As DataColumn
    Friend WithEvents DataColumn19 As DataColumn
    Friend WithEvents DataColumn20 As DataColumn
    Friend WithEvents DataColumn21 As DataColumn
    Friend WithEvents DataColumn22 As DataColumn
    Friend WithEvents DataColumn23 As DataColumn
    Friend WithEvents DataColumn24 As DataColumn
    Friend WithEvents TimerAutoHide As Timer
    Friend WithEvents PrintDocument2 As Printing.PrintDocument
    Friend WithEvents PrintPreviewDialog2 As PrintPreviewDialog
    Friend WithEvents WedstrijdDataToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents DatabaseToolStripMenuItem1 As ToolStripMenuItem
    ''' <summary>
    ''' The three NumericUpDown fields sit beside the parcours fault, fault and refusal text boxes
    ''' of the same names, so a count may be kept in either control of a pair.
    ''' </summary>
    Friend WithEvents nudParcoursFault As NumericUpDown
    Friend WithEvents nudFault As NumericUpDown
    Friend WithEvents nudRefused As NumericUpDown
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    ''' <summary>
    ''' A grid column field; its name matches ggColumnQualifier, which places the qualifier at index
    ''' 24.
    ''' </summary>
    Friend WithEvents Qualifier As DataGridViewTextBoxColumn
    Friend WithEvents ToolStripSeparator6 As ToolStripSeparator
    Friend WithEvents PrintGecombineerdeUitslagToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As ToolStripSeparator
    Friend WithEvents ToolStripSeparator8 As ToolStripSeparator
    Friend WithEvents labParcours As Label
    Friend WithEvents PrintVeteranenDaguitslagToolStripMenuItem As ToolStripMenuItem

    ''' <summary>
    ''' Holds settings of type ConfigType; it is Public, so any code with the form instance can read
    ''' or change them.
    ''' </summary>
    Public ConfigData As ConfigType
    ''' <summary>
    ''' Severity levels follow standard syslog numbering: 0 is the most severe (emergency) and 7 the
    ''' least (debug). A filter that keeps messages at or below a threshold therefore drops the
    ''' higher numbers.
    ''' </summary>
    Public Const cSyslogEmergency As Integer = 0
    Public Const cSyslogAlert As Integer = 1
    Public Const cSyslogCritical As Integer = 2
    Public Const cSyslogError As Integer = 3
    Public Const cSyslogWarning As Integer = 4
    Public Const cSyslogNotice As Integer = 5
    Public Const cSyslogInformational As Integer = 6
    Public Const cSyslogDebug As Integer = 7

    ''' <summary>
    ''' Zero-based column indexes for the score grid, running 0 to 25 with no gaps. For example, a
    ''' cell at ggColumnPoints is at index 19, and ggColumnDisk is the cell just before ggColumnML.
    ''' </summary>
    Public Const ggColumnRanking As Integer = 0
    Public Const ggColumnStartNumber As Integer = 1
    Public Const ggColumnLicenseID As Integer = 2
    Public Const ggColumnHandler As Integer = 3
    Public Const ggColumnDog As Integer = 4
    Public Const ggColumnRace As Integer = 5
    Public Const ggColumnSex As Integer = 6
    Public Const ggColumnTraject As Integer = 7
    Public Const ggColumnClass As Integer = 8
    Public Const ggColumnGroup As Integer = 9
    Public Const ggColumnParcours As Integer = 10
    Public Const ggColumnTime As Integer = 11
    Public Const ggColumnPF As Integer = 12
    Public Const ggColumnF As Integer = 13
    Public Const ggColumnW As Integer = 14
    Public Const ggColumnVak As Integer = 15
    Public Const ggColumnTimeFault As Integer = 16
    Public Const ggColumnDisk As Integer = 17
    Public Const ggColumnML As Integer = 18
    Public Const ggColumnPoints As Integer = 19
    Public Const ggColumnCancelled As Integer = 20
    Public Const ggColumnBirthdate As Integer = 21
    Public Const ggColumnTitles As Integer = 22
    Public Const ggColumnNotes As Integer = 23
    Public Const ggColumnQualifier As Integer = 24
    Public Const ggColumnSort As Integer = 25
    ''' <summary>
    ''' Equals ggColumnSort, the highest index (25). A loop from 0 to this value covers all 26
    ''' columns, and a loop that stops one short leaves out the sort column.
    ''' </summary>
    Public Const ggMaxExportColumns As Integer = 25

    ''' <summary>
    ''' Codes that pick which document a print job produces, from the start list to the various
    ''' result lists.
    ''' </summary>
    Public Const ptApplication As Integer = 0
    Public Const ptStartlist As Integer = 1
    Public Const ptResults As Integer = 2
    Public Const ptResultsAll As Integer = 3
    Public Const ptResultsChampionship As Integer = 4
    Public Const ptResultsChampionshipStartlist As Integer = 5
    Public Const ptResultsVeterans As Integer = 6
    Public Const ptResultsCombinedGroup As Integer = 6

    ''' <summary>
    ''' Two modes that say whether an edit targets a player record or a result.
    ''' </summary>
    Public Const editPlayer As Integer = 0
    Public Const editResults As Integer = 1

    ''' <summary>
    ''' A single integer config version. A stored config can be compared against this value to see
    ''' whether it matches the running code.
    ''' </summary>
    Public Const cConfigVersion As Integer = 3004003
    Public Const cReleaseType As Integer = 2

    Public Const cCopyrightString As String = "Copyright © 2025 - Sample Sports Club"
    ''' <summary>
    ''' These keys, the username and the password are Const values, so they are built into the
    ''' program and fixed at compile time.
    ''' </summary>
    Public Const cLicenseUnlockCode As String = "<LICENSE_UNLOCK_CODE>"
    Public Const cApiUnlockCode As String = "<API_UNLOCK_CODE>"
    Public Const cAPIHashPSK As String = "<API_HASH_PSK>"
    Public Const cAPIUsername As String = "<API_USERNAME>"
    Public Const cAPIPassword As String = "<API_PASSWORD>"
    ''' <summary>
    ''' The number of time units to wait for API calls; the code shown does not state the unit.
    ''' </summary>
    Public Const APITimeout As Integer = 10

    ''' <summary>
    ''' Kept Private, so only this class reads or sets the count of games.
    ''' </summary>
    Private NumberOfGames As Integer

    ' Connection to the API
    Public APIUploadID As String

    ''' <summary>
    ''' Backup kinds cover the start list, one score or all scores. Each one lines up by name with
    ''' the POST codes for the start list, a single cloud backup score and all scores.
    ''' </summary>
    Public Const cAPIBackupStartlist As Integer = 0
    Public Const cAPIBackupSingleScore As Integer = 1
    Public Const cAPIBackupAllScores As Integer = 2

    ''' <summary>
    ''' Request codes for the API. The numbers have gaps (0, 11, 12, 18, 19, then 21 to 29), so they
    ''' cannot serve as array indexes or loop bounds. Codes in the 0 to 19 range are named GET and
    ''' those from 21 up are named POST.
    ''' </summary>
    Public Const cAPIGETVersion As Integer = 0
    Public Const cAPIGETTestData As Integer = 11
    Public Const cAPIGETGameData As Integer = 12
    Public Const cAPIGETLicenseHash As Integer = 18
    Public Const cAPIGETAppLicense As Integer = 19
    Public Const cAPIPOSTPlayer As Integer = 21
    Public Const cAPIPOSTAllScores As Integer = 22
    Public Const cAPIPOSTCloudSaveScore As Integer = 23
    Public Const cAPIPOSTCloudBackupScore As Integer = 24
    Public Const cAPIPOSTStartlist As Integer = 26
    ''' <summary>
    ''' A POST code for the active license. The next two codes reuse the names of the GET codes for
    ''' the license hash and the app license.
    ''' </summary>
    Public Const cAPIPOSTActiveLicense As Integer = 27
    Public Const cAPIPOSTLicenseHash As Integer = 28
    Public Const cAPIPOSTAppLicense As Integer = 29

End Class
