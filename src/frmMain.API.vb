Imports System.ComponentModel

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' One request to the API: its task number, its path under ConfigData.APIUrl and its body
    ''' (a POST where a body is given).
    ''' </summary>
    Private Class APIRequestItem
        ''' <summary>
        ''' Task number that APITaskDone uses to choose what to do with the answer.
        ''' </summary>
        Public Task As Integer
        Public Path As String
        ''' <summary>
        ''' Nothing means GET. Any other value, even an empty string, makes APIWorker_DoWork send a
        ''' POST, because it only checks IsNot Nothing.
        ''' </summary>
        Public Body As String
    End Class

    ''' <summary>
    ''' Fetch tasks of API Management beside the cAPI... task numbers in frmMain.vb.
    ''' </summary>
    Public Const cAPIGETScores As Integer = 13
    ''' <summary>
    ''' APITaskDone takes the first Case that matches, so these numbers must not equal any other
    ''' task number it tests.
    ''' </summary>
    Public Const cAPIGETInstallerFiles As Integer = 14

    ''' <summary>
    ''' Only the UI-thread handlers touch this queue. APIWorker_DoWork gets everything it needs
    ''' through its argument array.
    ''' </summary>
    Private ReadOnly APIQueue As New Queue(Of APIRequestItem)
    ''' <summary>
    ''' Body of the request now running, taken from its queue item; Nothing for a GET.
    ''' </summary>
    Private APIBody As String = ""

    ''' <summary>
    ''' Queues a request; APIWorker makes them one at a time.
    ''' </summary>
    Public Sub APIRequest(iTask As Integer, sPath As String, Optional sBody As String = Nothing)
        ' Requests run in the order they are queued.
        APIQueue.Enqueue(New APIRequestItem With {.Task = iTask, .Path = sPath, .Body = sBody})
        ' While a call is running, or an abandoned one has not yet returned, the item waits.
        ' APIWorker_RunWorkerCompleted then starts it through APINextRequest.
        If Not APIWorker.IsBusy Then APINextRequest()
    End Sub

    Public Function APIBusy() As Boolean
        ' True while a call runs or anything is still waiting, so it stays True until the whole
        ' queue has been worked off.
        Return APIWorker.IsBusy Or APIQueue.Count > 0
    End Function

    Private Sub APINextRequest()
        ' An empty queue ends the chain that APIWorker_RunWorkerCompleted keeps going.
        If APIQueue.Count = 0 Then Exit Sub
        Dim item As APIRequestItem = APIQueue.Dequeue()
        ' APITask, APIWebCall and APITimeoutCount describe only the current request. The completed
        ' and tick handlers read them, so they are set before the worker starts.
        APITask = item.Task
        APIBody = item.Body
        APIWebCall = ConfigData.APIUrl.TrimEnd("/"c) & "/" & item.Path
        APIWorkerResult = ""
        ' Reset so APITimer_Tick counts this request from zero.
        APITimeoutCount = 0
        APIStatus.Text = "API..."
        APITimer.Start()
        WriteLogging(cSyslogDebug, "API; " & If(APIBody Is Nothing, "GET ", "POST ") & APIWebCall, "JalmeRix.Log", MessageBoxIcon.None, MessageBoxButtons.OK, True)
        ' Argument array: 0 is the URL, 1 is the body (Nothing for GET), and 2 is the hash header
        ' value, which is an empty string when no licence passphrase is set.
        APIWorker.RunWorkerAsync(New String() {APIWebCall, APIBody, If(ConfigData.appLicensePSK <> "", PrepAPIPasswordHash(), "")})
    End Sub

    ''' <summary>
    ''' Makes the web call; an answer with an error status comes back as "ERROR status: text".
    ''' </summary>
    Private Sub APIWorker_DoWork(sender As Object, e As DoWorkEventArgs) Handles APIWorker.DoWork
        Dim args() As String = CType(e.Argument, String())
        ' Runs on the worker thread, so it uses only the values in args and touches no controls.
        Dim request As Net.HttpWebRequest = CType(Net.WebRequest.Create(args(0)), Net.HttpWebRequest)
        ' APITimer gives up after APITimeout seconds; the request itself waits a little longer.
        request.Timeout = (APITimeout + 5) * 1000
        ' Both headers go with every request; X-API-Hash is empty when no passphrase is
        ' configured.
        request.Headers.Add("X-API-User", cAPIUsername)
        request.Headers.Add("X-API-Hash", args(2))
        If args(1) IsNot Nothing Then
            ' ContentLength is the count of UTF-8 bytes, not of characters; "é" is one character
            ' but two bytes. It is set before the request stream is opened.
            Dim bytes() As Byte = System.Text.Encoding.UTF8.GetBytes(args(1))
            request.Method = "POST"
            request.ContentType = "text/plain; charset=utf-8"
            request.ContentLength = bytes.Length
            Using stream As IO.Stream = request.GetRequestStream()
                stream.Write(bytes, 0, bytes.Length)
            End Using
        End If
        Dim response As Net.HttpWebResponse
        Dim sPrefix As String = ""
        Try
            ' A reply with an error status throws a WebException that still carries the response.
            ' Failures with no reply at all, such as a refused connection or a timeout, are not
            ' caught here; they reach APIWorker_RunWorkerCompleted as e.Error.
            response = CType(request.GetResponse(), Net.HttpWebResponse)
        Catch ex As Net.WebException When ex.Response IsNot Nothing
            response = CType(ex.Response, Net.HttpWebResponse)
            ' Lets the error body through with the status in front. A 404 with the body "not
            ' found" becomes "ERROR 404: not found", which APITaskDone sees as an error.
            sPrefix = "ERROR " & CInt(response.StatusCode) & ": "
        End Try
        Using reader As New IO.StreamReader(response.GetResponseStream(), System.Text.Encoding.UTF8)
            e.Result = sPrefix & reader.ReadToEnd()
        End Using
        response.Close()
        ' After CancelAsync from APITimer_Tick, this marks the run as cancelled. The completed
        ' handler then reads neither e.Result nor e.Error.
        e.Cancel = APIWorker.CancellationPending
    End Sub

    Private Sub APIWorker_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles APIWorker.RunWorkerCompleted
        APITimer.Stop()
        ' Either case means APITimer_Tick has already given up on this request and reported it, so
        ' the late answer is dropped.
        If e.Cancelled Or APITimeoutCount >= APITimeout Then
            ' APITimer gave up on this request already.
        ElseIf e.Error IsNot Nothing Then
            ' SetAPIOnline clears the queue. The task still gets an "ERROR " result, so its own
            ' error branch runs.
            SetAPIOnline(False, e.Error.Message)
            APITaskDone(APITask, "ERROR API offline: " & e.Error.Message)
        Else
            ' Any reply counts as online, including one with an error status.
            SetAPIOnline(True, "")
            APIWorkerResult = CStr(e.Result)
            APITaskDone(APITask, APIWorkerResult)
        End If
        ' Always moves on. After going offline the queue has been cleared, so nothing more is
        ' sent.
        APINextRequest()
    End Sub

    ''' <summary>
    ''' Counts the seconds of a request; at APITimeout the API counts as offline.
    ''' </summary>
    Private Sub APITimer_Tick(sender As Object, e As EventArgs) Handles APITimer.Tick
        APITimeoutCount += 1
        APIStatus.Text = "API... " & APITimeoutCount
        ' With APITimeout 10, the tenth tick gives up. APITimeoutCount stays at 10, which is how
        ' APIWorker_RunWorkerCompleted recognises the abandoned call.
        If APITimeoutCount >= APITimeout Then
            APITimer.Stop()
            ' CancelAsync only sets CancellationPending. The web call keeps running until it
            ' answers or reaches its own timeout of APITimeout + 5 seconds.
            APIWorker.CancelAsync()
            APIQueue.Clear()
            SetAPIOnline(False, "geen antwoord binnen " & APITimeout & " seconden")
            APITaskDone(APITask, "ERROR API offline: geen antwoord binnen " & APITimeout & " seconden")
        End If
    End Sub

    Private Sub SetAPIOnline(bOnline As Boolean, sReason As String)
        ' Kept as 1 or 0, not as a Boolean.
        APIOnline = If(bOnline, 1, 0)
        APIStatus.Text = If(bOnline, "API online", "API offline")
        APIOnlineLabel.Visible = bOnline
        If Not bOnline Then
            ' Drops every request waiting behind the failed one; for example, the second upload of
            ' BackupGameData is never sent.
            APIQueue.Clear()
            WriteLogging(cSyslogWarning, "API; Offline: " & APIWebCall & ": " & sReason, "JalmeRix.Log", MessageBoxIcon.Exclamation)
        End If
    End Sub

    ''' <summary>
    ''' Acts on the answer of a request, by its task number.
    ''' </summary>
    Private Sub APITaskDone(iTask As Integer, sResult As String)
        ' Both HTTP error replies and offline messages start with "ERROR ". A successful body that
        ' happens to start that way is also treated as an error.
        Dim blnError As Boolean = sResult.StartsWith("ERROR ")
        Select Case iTask
            Case cAPIGETAppLicense
                If blnError Then
                    MsgBox("De licentie kon niet worden gedownload: " & sResult, MsgBoxStyle.Exclamation, "Licentie error")
                    WriteLogging(cSyslogError, "License; License download refused: " & sResult, "JalmeRix.Log", MessageBoxIcon.None, MessageBoxButtons.OK, True)
                Else
                    ' With no licence file set, it goes under GetAppDataPath(). WriteConfig then
                    ' stores that path so the next start can find the file.
                    If ConfigData.appLicenseFile = "" Then ConfigData.appLicenseFile = GetAppDataPath() & "\license.lic"
                    IO.File.WriteAllText(ConfigData.appLicenseFile, sResult)
                    ConfigData.WriteConfig()
                    LoadLicenseFile()
                    ' Chains the next request: once the licence decodes, the start list is
                    ' fetched.
                    If LicenseDecoding(True) Then APIRequest(cAPIGETGameData, "gamedata")
                End If
            Case cAPIGETGameData
                If blnError Then
                    WriteLogging(cSyslogError, "API; Startlijst niet gedownload: " & sResult, "JalmeRix.Log", MessageBoxIcon.Exclamation)
                Else
                    ' ImportPlayerFile reads from a file, so the downloaded CSV is first written
                    ' to the temp folder.
                    Dim sFile As String = IO.Path.Combine(IO.Path.GetTempPath(), "JalmeRix-startlijst.csv")
                    IO.File.WriteAllText(sFile, sResult)
                    ClearFields()
                    ' With iBackup True, the game as it stands goes to the backup file before the
                    ' import, where Importeren > Backup can restore it.
                    WriteInventoryDBFile(True, "")
                    If ImportPlayerFile(sFile, ConfigData.ImportVersionCSV) Then
                        LoadPlayerInfoFromDatabase()
                        ' Written again without a backup, so the backup file keeps the state from
                        ' before the import.
                        WriteInventoryDBFile(False, "")
                    End If
                End If
            Case cAPIGETVersion
                If blnError Then
                    WriteLogging(cSyslogError, "Update; Versie niet opgehaald: " & sResult, "JalmeRix.Log", MessageBoxIcon.Exclamation)
                Else
                    Dim sMessage As String
                    Dim latest As Version = Nothing
                    ' Version compares component by component, so "2.10" is newer than "2.9". A
                    ' text with fewer parts, such as "2.1", counts as lower than 2.1.0.0.
                    If Not Version.TryParse(sResult, latest) Then
                        sMessage = "Onbekende versie: " & sResult
                    ElseIf latest > My.Application.Info.Version Then
                        sMessage = "Er is een nieuwe versie beschikbaar: " & latest.ToString & " (deze versie: " & My.Application.Info.Version.ToString & ")"
                    Else
                        sMessage = "Deze versie (" & My.Application.Info.Version.ToString & ") is de laatste, de API heeft " & latest.ToString
                    End If
                    WriteLogging(cSyslogInformational, "Update; " & sMessage, "JalmeRix.Log", MessageBoxIcon.None, MessageBoxButtons.OK, True)
                    MsgBox(sMessage, MsgBoxStyle.Information, "Check voor update")
                End If
            Case cAPIPOSTAllScores
                WriteLogging(If(blnError, cSyslogError, cSyslogInformational), "API; Upload uitslagen: " & sResult, "JalmeRix.Log", MessageBoxIcon.Information, MessageBoxButtons.OK, Not blnError)
                If Not blnError Then StatusStrip1.Items(0).Text = "Uitslagen geupload"
            Case cAPIPOSTCloudBackupScore
                ' Shows the result on the backup form, where BackupGameData's two uploads report
                ' one after the other.
                frmBackRestore.txtStatus.Text = If(blnError, "Backup mislukt: ", "Backup opgeslagen: ") & sResult
                WriteLogging(If(blnError, cSyslogError, cSyslogInformational), "API; Backup: " & sResult, "JalmeRix.Log", MessageBoxIcon.None, MessageBoxButtons.OK, True)
            Case cAPIGETTestData
                ' The test data is plain text, so it is HTML-encoded inside pre. The scores answer
                ' at cAPIGETScores is shown as HTML as it comes.
                ShowAPIOutput("Testplan", "<html><body><pre>" & Net.WebUtility.HtmlEncode(sResult) & "</pre></body></html>")
            Case cAPIGETScores
                ShowAPIOutput("API Management", sResult)
            Case cAPIGETInstallerFiles
                ShowAPIOutput("Installer files", "<html><body><pre>" & Net.WebUtility.HtmlEncode(sResult) & "</pre></body></html>")
        End Select
    End Sub

    Private Sub ShowAPIOutput(sTitle As String, sHtml As String)
        frmAPIOutput.Text = "API Output - " & sTitle
        ' Setting DocumentText replaces whatever the browser showed before.
        frmAPIOutput.APIOutputBrowser.DocumentText = sHtml
        frmAPIOutput.Show()
    End Sub

    Private Sub DownloadLicentieEnDataToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DownloadLicentieEnDataToolStripMenuItem.Click
        ' Starts the chain licence, then game data, that APITaskDone continues.
        APIRequest(cAPIGETAppLicense, "applicense")
    End Sub

    Private Sub UploadUitslagenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UploadUitslagenToolStripMenuItem.Click
        UpdateGameGrid()
        RecalcAllGame(True)
        ' Uses the same preparation and the same ResultLines(False) lines as the CSV export,
        ' joined with line feeds.
        APIRequest(cAPIPOSTAllScores, "scores", String.Join(vbLf, ResultLines(False)))
    End Sub

    Private Sub BackupToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles BackupToolStripMenuItem1.Click
        UpdateGameGrid()
        frmBackRestore.ShowDialog()
        TimerLicense.Enabled = True
    End Sub

    ''' <summary>
    ''' Sends the game data as backups: the start list, then all scores.
    ''' </summary>
    Public Sub BackupGameData()
        Dim players As New List(Of String)
        For iRow As Integer = 0 To dataGridPlayers.RowCount - 1
            ' One line per entrant with its cells joined by ";". Semicolons inside a value become
            ' commas, and an empty cell gives "", so each line splits back into one field per
            ' column.
            players.Add(String.Join(";", dataGridPlayers.Rows(iRow).Cells.Cast(Of DataGridViewCell).Select(Function(c) Replace(c.Value & "", ";", ","))))
        Next
        ' The two backups are queued in order; the second is sent only after the first has
        ' completed.
        APIRequest(cAPIPOSTCloudBackupScore, "backup?kind=" & cAPIBackupStartlist, String.Join(vbLf, players))
        APIRequest(cAPIPOSTCloudBackupScore, "backup?kind=" & cAPIBackupAllScores, String.Join(vbLf, ResultLines(False)))
    End Sub

    Private Sub CheckVoorUpdateToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CheckVoorUpdateToolStripMenuItem.Click
        APIRequest(cAPIGETVersion, "version")
    End Sub

    Private Sub APIDownloadScoresToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles APIDownloadScoresToolStripMenuItem.Click
        APIRequest(cAPIGETScores, "scores")
    End Sub

    Private Sub ListInstallerFilesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ListInstallerFilesToolStripMenuItem.Click
        APIRequest(cAPIGETInstallerFiles, "installers")
    End Sub

    ''' <summary>
    ''' The test plan: the test data that the API holds for trying the program out.
    ''' </summary>
    Private Sub TestplanToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TestplanToolStripMenuItem.Click
        APIRequest(cAPIGETTestData, "testdata")
    End Sub

End Class
