<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the program's forms as it runs them: its default form instances, its settings under a
''' settings folder of the test's own, and a closer for the modal dialogs a job opens.
''' </summary>
Public Module TestSupport
    Public ReadOnly ConfigHome As String = IO.Path.Combine(IO.Path.GetTempPath(), "jalmerix-tests-" & Process.GetCurrentProcess().Id)

    ''' <summary>
    ''' The main form with fresh settings and an empty game, behind the licence: what a valid
    ''' licence unlocks is enabled as LicenseDecoding enables it.
    ''' </summary>
    Public Function StartMain() As frmMain
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", ConfigHome)
        If IO.Directory.Exists(ConfigHome) Then IO.Directory.Delete(ConfigHome, True)
        ' The program reads its data folder beside the program, which for the tests is the host.
        Dim sData As String = IO.Path.Combine(Application.StartupPath, "data")
        If Not IO.File.Exists(IO.Path.Combine(sData, "gamelogo.png")) Then
            IO.Directory.CreateDirectory(sData)
            For Each sFile As String In IO.Directory.GetFiles(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data"))
                IO.File.Copy(sFile, IO.Path.Combine(sData, IO.Path.GetFileName(sFile)), True)
            Next
        End If
        Dim main As frmMain = My.MyProject.Forms.frmMain
        main.ConfigData = ConfigType.ReadConfig()
        main.ConfigData.displaylevel = -1
        main.ConfigData.loglevel = 7
        main.AppStatus = 0
        For Each item As Object In New Object() {main.tabMain, main.comboGame, main.comboPlayer, main.ImportToolStripMenuItem, main.ExportToolStripMenuItem,
                                                 main.UploadUitslagenToolStripMenuItem, main.WedstrijdStatistiekenToolStripMenuItem, main.PrintToolStripMenuItem, main.BackupToolStripMenuItem1}
            item.Enabled = True
        Next
        main.dataGridPlayers.Rows.Clear()
        main.dataGridMain.Rows.Clear()
        My.MyProject.Forms.frmSettings.gridGameSettings.Rows.Clear()
        main.ClearFields()
        Return main
    End Function

    Public Function LogText() As String
        Dim sDir As String = IO.Path.Combine(ConfigHome, "JalmeRix", "log")
        If Not IO.Directory.Exists(sDir) Then Return ""
        Return String.Join("", IO.Directory.GetFiles(sDir).Select(Function(f) IO.File.ReadAllText(f)))
    End Function

    ''' <summary>
    ''' Writes a start list file with the header of template version iVersion.
    ''' </summary>
    Public Function StartListFile(iVersion As Integer, ParamArray lines() As String) As String
        Dim sFile As String = IO.Path.Combine(IO.Path.GetTempPath(), "startlijst" & iVersion & "-" & Guid.NewGuid().ToString("N") & ".csv")
        Dim sHeader As String = IO.File.ReadAllLines(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, If(iVersion = 2, "Startlijst-Import-Template2.csv", "Startlijst-Import-Template.csv")))(0)
        IO.File.WriteAllLines(sFile, {sHeader}.Concat(lines))
        Return sFile
    End Function
End Module

''' <summary>
''' Answers every modal dialog that opens while it runs: Answer gets the dialog and may fill it
''' in; the dialog is then closed with the result Answer returns (None: Answer closed it
''' itself). Texts keeps what each showed.
''' </summary>
Public Class DialogCloser
    Implements IDisposable
    Private WithEvents Timer1 As New Timer With {.Interval = 100}
    Public ReadOnly Texts As New List(Of String)
    Public Failure As Exception
    Public Answer As Func(Of Form, DialogResult) = Function(f) DialogResult.Cancel

    Public Sub New(Optional answer As Func(Of Form, DialogResult) = Nothing)
        If answer IsNot Nothing Then Me.Answer = answer
        Timer1.Start()
    End Sub

    Private Shared Function AllText(c As Control) As String
        Return c.Text & " " & String.Join(" ", c.Controls.Cast(Of Control).Select(Function(x) AllText(x)))
    End Function

    Private ReadOnly Answered As New HashSet(Of Form)

    ''' <summary>
    ''' Each dialog is answered after the tick returns, so a dialog that it opens in turn is
    ''' answered too.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f.Modal AndAlso f.Visible AndAlso Answered.Add(f) Then f.BeginInvoke(Sub() AnswerDialog(f))
        Next
    End Sub

    Private Sub AnswerDialog(f As Form)
        Texts.Add(AllText(f))
        Dim result As DialogResult = DialogResult.Cancel
        Try
            result = Answer(f)
        Catch ex As Exception
            Failure = ex
        End Try
        Answered.Remove(f)
        If result = DialogResult.None Then Return
        If result = DialogResult.OK AndAlso TypeOf f.AcceptButton Is Button Then
            CType(f.AcceptButton, Button).PerformClick()
        Else
            f.DialogResult = result
            f.Close()
        End If
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Timer1.Stop()
        Timer1.Dispose()
        If Failure IsNot Nothing Then Throw New Exception("Answering a dialog failed", Failure)
    End Sub
End Class

Public Module UiSupport
    ''' <summary>
    ''' Clicks a button or menu item as the user does: its Click event runs the handlers joined
    ''' to it.
    ''' </summary>
    Public Sub ClickOn(item As Object)
        RaiseOn(item, "OnClick")
    End Sub

    ''' <summary>
    ''' Raises an event of a control, form or timer through its On... method, as Windows Forms does.
    ''' </summary>
    Public Sub RaiseOn(item As Object, sMethod As String)
        item.GetType().GetMethod(sMethod, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance, Nothing, {GetType(EventArgs)}, Nothing).Invoke(item, {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' Runs a print document's pages through a preview controller and returns them.
    ''' </summary>
    Public Function PreviewPages(doc As Printing.PrintDocument) As Printing.PreviewPageInfo()
        Dim controller As New Printing.PreviewPrintController
        doc.PrintController = controller
        doc.Print()
        Return controller.GetPreviewPageInfo()
    End Function

    ''' <summary>
    ''' Imports a start list of entrants in two classes through the Wedstrijd data menu.
    ''' </summary>
    Public Function ImportSample(main As frmMain) As Boolean
        Dim sFile As String = StartListFile(2,
            "1;L1;Anna;Bo;Border collie;Teef;A;V;;2015;;;NK",
            "2;L2;Bert;Rex;Labrador;Reu;A;V;;2016;;;",
            "3;L3;Carla;Max;Poedel;Reu;A;V;;2017;;;NK",
            "4;L4;Dirk;Fleur;Beagle;Teef;A;G;s;2019;;;",
            "5;L5;Eva;Sam;Kelpie;Reu;A;G;c;2020;;;")
        main.ConfigData.ImportVersionCSV = 2
        main.OpenImportFile.FileName = sFile
        Using closer As New DialogCloser(Function(f) DialogResult.OK)
            ClickOn(main.WedstrijdDataToolStripMenuItem)
        End Using
        Return main.dataGridPlayers.RowCount = 5
    End Function
End Module
