Imports JalmeRix.ApiStandIn

''' <summary>
''' The API jobs against the stand-in server, started by each test on a free loopback port.
''' </summary>
Public Class ApiTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance for each test, so each test gets its own folder and server, and
    ''' store/ from one test never reaches another.
    ''' </summary>
    Private ReadOnly Folder As String = IO.Path.Combine(IO.Path.GetTempPath(), "api-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly Port As Integer = FreePort()
    Private ReadOnly Server As ApiServer
    Private ReadOnly Main As frmMain

    Public Sub New()
        IO.Directory.CreateDirectory(Folder)
        Server = New ApiServer(Port, Folder)
        Server.Start()
        Main = StartMain()
        ' Points the program's API at the local server; the trailing slash matches the listener
        ' prefix.
        Main.ConfigData.APIUrl = "http://127.0.0.1:" & Port & "/"
        ' Installed on the test thread so that whatever the program posts back to it runs while
        ' WaitForAPI pumps messages with Application.DoEvents.
        Threading.SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext())
    End Sub

    Private Shared Function FreePort() As Integer
        ' Port 0 makes the system choose a free loopback port; the probe is stopped so ApiServer
        ' can bind that port.
        Dim probe As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        probe.Start()
        Dim iPort As Integer = CType(probe.LocalEndpoint, Net.IPEndPoint).Port
        probe.Stop()
        Return iPort
    End Function

    ''' <summary>
    ''' Lets the program's message loop run until its API requests are done.
    ''' </summary>
    Private Sub WaitForAPI(Optional iSeconds As Integer = 20)
        Dim deadline As Date = Now.AddSeconds(iSeconds)
        ' Pumps messages every 20 ms rather than blocking, since the tests drive the program on
        ' this thread; it gives up after iSeconds.
        Do While Main.APIBusy() And Now < deadline
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        Application.DoEvents()
        ' A request still busy at the deadline fails the test instead of hanging it.
        Assert.False(Main.APIBusy())
    End Sub

    ''' <summary>
    ''' Sends the backup from the backup dialog and returns the status it shows after the API.
    ''' </summary>
    Private Function BackupStatus() As String
        Dim status As String = ""
        ' DialogCloser hands the callback the backup dialog while it is open; the callback clicks
        ' its backup button, waits for the API, keeps the status text and returns Cancel to close
        ' it.
        Using closer As New DialogCloser(Function(f)
                                             Dim backup As frmBackRestore = CType(f, frmBackRestore)
                                             Assert.True(backup.butBackupGamedata.Enabled)
                                             ClickOn(backup.butBackupGamedata)
                                             WaitForAPI()
                                             status = backup.txtStatus.Text
                                             Return DialogResult.Cancel
                                         End Function)
            ClickOn(Main.BackupToolStripMenuItem1)
        End Using
        Return status
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Server.Stop()
        ' frmAPIOutput is the project's default form instance, shared by every test, so it is
        ' hidden again here.
        My.MyProject.Forms.frmAPIOutput.Hide()
    End Sub

    <Fact>
    Public Sub UploadAndBackupLandInTheStoreAndManagementReadsThemBack()
        Assert.True(ImportSample(Main))
        Main.dataGridMain(frmMain.ggColumnTime, 0).Value = "31"
        ' Encrypted with the machine name as key, the same key frmSettings uses through
        ' My.Computer.Name.
        Main.ConfigData.appLicensePSK = New Simple3Des(Environment.MachineName).EncryptData("secretariaat")
        ClickOn(Main.UploadUitslagenToolStripMenuItem)
        WaitForAPI()
        Dim scores() As String = IO.File.ReadAllLines(IO.Path.Combine(Folder, "store", "scores.csv"))
        ' Sixteen lines are stored; the first player's row is the second line.
        Assert.Equal(16, scores.Length)
        Assert.StartsWith("1;1;L1;Anna;Bo;", scores(1))
        Assert.Equal("API online", Main.APIStatus.Text)

        ' The dialog posts with kind 2, which ApiServer stores as backup-2.txt and answers with OK
        ' backup 2.
        Assert.StartsWith("Backup opgeslagen: OK backup 2", BackupStatus())
        ' backup-0.txt comes from a backup posted without a kind, since Val of the missing kind
        ' gives 0.
        Assert.Equal(5, IO.File.ReadAllLines(IO.Path.Combine(Folder, "store", "backup-0.txt")).Length)

        ClickOn(Main.APIDownloadScoresToolStripMenuItem)
        WaitForAPI()
        ' GET scores turns each stored score field into a table cell and lists each backup file
        ' with its line count.
        Assert.Contains("<td>Anna</td>", Main.APIWorkerResult)
        Assert.Contains("backup-2.txt: 16 regels", Main.APIWorkerResult)
    End Sub

    <Fact>
    Public Sub UpdateCheckComparesTheVersions()
        ' ApiServer trims the trailing line feed, so the program compares 3.5.0 with its own
        ' 3.4.3.0.
        IO.File.WriteAllText(IO.Path.Combine(Folder, "version.txt"), "3.5.0" & vbLf)
        Using closer As New DialogCloser(Function(f) DialogResult.OK)
            ClickOn(Main.CheckVoorUpdateToolStripMenuItem)
            WaitForAPI()
        End Using
        Assert.Contains("Er is een nieuwe versie beschikbaar: 3.5.0 (deze versie: 3.4.3.0)", LogText())
        IO.File.WriteAllText(IO.Path.Combine(Folder, "version.txt"), "3.4.3")
        Using closer As New DialogCloser(Function(f) DialogResult.OK)
            ClickOn(Main.CheckVoorUpdateToolStripMenuItem)
            WaitForAPI()
        End Using
        Assert.Contains("Deze versie (3.4.3.0) is de laatste, de API heeft 3.4.3", LogText())
    End Sub

    <Fact>
    Public Sub LicenceDownloadIsRefusedAndTheProgramStaysLocked()
        ' Sets up a locked program; with AppStatus above 10, ShowAPIMenu hides the API menu.
        Main.tabMain.Enabled = False
        Main.AppStatus = 11
        ' A start list is served, so an empty player grid afterwards shows that the refusal also
        ' stopped the data download.
        IO.File.WriteAllText(IO.Path.Combine(Folder, "startlist.csv"), "1;L1;Anna;Bo;Collie;Teef;A;V;;;;;")
        Using closer As New DialogCloser(Function(f) DialogResult.OK)
            ClickOn(Main.DownloadLicentieEnDataToolStripMenuItem)
            WaitForAPI()
            Assert.Contains("Licentie error", String.Join("|", closer.Texts))
        End Using
        Assert.Contains("License; License download refused: ERROR 403: Licentie geweigerd", LogText())
        Assert.Equal("", Main.ConfigData.appLicenseFile)
        Assert.False(Main.tabMain.Enabled)
        Assert.Equal(11, Main.AppStatus)
        Assert.Equal(0, Main.dataGridPlayers.RowCount)
    End Sub

    <Fact>
    Public Sub TestPlanAndInstallerFilesAreShown()
        IO.File.WriteAllText(IO.Path.Combine(Folder, "testdata.csv"), "Test 1: importeer de startlijst")
        ' GET installers returns the file names sorted and joined by line feeds; with one file the
        ' answer is just its name.
        IO.Directory.CreateDirectory(IO.Path.Combine(Folder, "installers"))
        IO.File.WriteAllText(IO.Path.Combine(Folder, "installers", "JalmeRix-3.5.0.msi"), "")
        ClickOn(Main.TestplanToolStripMenuItem)
        WaitForAPI()
        Assert.Contains("Test 1: importeer de startlijst", Main.APIWorkerResult)
        Assert.Equal("API Output - Testplan", My.MyProject.Forms.frmAPIOutput.Text)
        ClickOn(Main.ListInstallerFilesToolStripMenuItem)
        WaitForAPI()
        Assert.Equal("JalmeRix-3.5.0.msi", Main.APIWorkerResult)
    End Sub

    <Fact>
    Public Sub WithoutAnAnswerTheApiGoesOffline()
        ' With the listener closed the connection is refused, which sets APIOnline to 0.
        Server.Stop()
        ClickOn(Main.CheckVoorUpdateToolStripMenuItem)
        WaitForAPI()
        Assert.Equal(0, Main.APIOnline)
        Assert.Equal("API offline", Main.APIStatus.Text)

        ' A server that takes the connection but never answers: APITimer gives up.
        Dim silent As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, Port)
        ' This listener accepts connections but never reads or answers, so only the program's
        ' APITimer ends the request.
        silent.Start()
        Main.APIOnline = 1
        Dim started As Date = Now
        ClickOn(Main.CheckVoorUpdateToolStripMenuItem)
        Do While Main.APIOnline = 1 And Now < started.AddSeconds(30)
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        ' The loop ends when APIOnline leaves 1; that must happen about APITimeout seconds after
        ' the click.
        Assert.InRange((Now - started).TotalSeconds, frmMain.APITimeout - 1, frmMain.APITimeout + 2)
        Assert.Equal("API offline", Main.APIStatus.Text)
        ' Lets the abandoned request finish before the silent listener stops.
        WaitForAPI(30)
        silent.Stop()
        Assert.Equal(frmMain.APITimeout, Main.APITimeoutCount)
        Assert.Contains("geen antwoord binnen 10 seconden", LogText())
        Assert.Contains("Update; Versie niet opgehaald: ERROR API offline: geen antwoord binnen 10 seconden", LogText())
    End Sub

    <Fact>
    Public Sub WithTheApiAwayTheBackupDialogShowsTheFailure()
        Server.Stop()
        Main.ConfigData.appLicensePSK = New Simple3Des(Environment.MachineName).EncryptData("secretariaat")
        Dim started As Date = Now
        Assert.StartsWith("Backup mislukt: ERROR API offline", BackupStatus())
        ' A refused connection fails within APITimeout seconds instead of waiting for the timer.
        Assert.InRange((Now - started).TotalSeconds, 0, frmMain.APITimeout)
    End Sub

    <Fact>
    Public Sub DownloadedStartListCanBeUndoneByBackup()
        Assert.True(ImportSample(Main))
        IO.File.WriteAllText(IO.Path.Combine(Folder, "startlist.csv"), "9;L9;Ivo;Kas;Spaniel;Reu;A;C;;2018;;;")
        ' The served startlist.csv has one line, so the download replaces the five imported
        ' players with one.
        Main.APIRequest(frmMain.cAPIGETGameData, "gamedata")
        WaitForAPI()
        Assert.Equal(1, Main.dataGridPlayers.RowCount)
        ' The backup menu item brings back the imported list: five rows again, with Anna first.
        ClickOn(Main.BackupToolStripMenuItem)
        Assert.Equal(5, Main.dataGridPlayers.RowCount)
        Assert.Equal("Anna", Main.dataGridPlayers(frmMain.ggColumnHandler, 0).Value)
    End Sub
End Class
