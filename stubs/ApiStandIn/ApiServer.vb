' Stand-in for the club's web API, which can't be had here: a small HttpListener server on
' 127.0.0.1 that serves the requests the program's jobs make. It keeps what is posted (start list
' backups, scores, backups) in the folder store/ of its own folder and serves it back; the version
' comes from version.txt, the installer list from installers/ and the start list to download from
' startlist.csv in its folder. Its licence requests always refuse.
Imports System.Net
Imports System.Text

Public Class ApiServer
    Private ReadOnly Listener As New HttpListener
    Private ReadOnly Folder As String

    Public Sub New(port As Integer, folder As String)
        Me.Folder = folder
        Listener.Prefixes.Add("http://127.0.0.1:" & port & "/")
    End Sub

    Public Sub Start()
        IO.Directory.CreateDirectory(StorePath(""))
        Listener.Start()
        Listener.BeginGetContext(AddressOf OnRequest, Nothing)
    End Sub

    Public Sub [Stop]()
        Listener.Close()
    End Sub

    Private Function StorePath(name As String) As String
        Return IO.Path.Combine(Folder, "store", name)
    End Function

    Private Sub OnRequest(result As IAsyncResult)
        Dim context As HttpListenerContext
        Try
            context = Listener.EndGetContext(result)
            Listener.BeginGetContext(AddressOf OnRequest, Nothing)
        Catch ex As Exception
            Return ' stopped
        End Try
        Dim status As Integer = 200
        Dim answer As String
        Try
            Dim body As String = New IO.StreamReader(context.Request.InputStream, Encoding.UTF8).ReadToEnd()
            answer = Handle(context.Request.HttpMethod, context.Request.Url.AbsolutePath.Trim("/"c), context.Request.QueryString("kind"), body, status)
        Catch ex As Exception
            status = 500
            answer = ex.Message
        End Try
        Dim bytes As Byte() = Encoding.UTF8.GetBytes(answer)
        context.Response.StatusCode = status
        context.Response.ContentType = "text/plain; charset=utf-8"
        context.Response.OutputStream.Write(bytes, 0, bytes.Length)
        context.Response.Close()
    End Sub

    ''' <summary>
    ''' The answer to one request; status is set for a refusal or a missing item.
    ''' </summary>
    Public Function Handle(method As String, path As String, kind As String, body As String, ByRef status As Integer) As String
        Select Case method & " " & path
            Case "GET version"
                Return ReadFile(IO.Path.Combine(Folder, "version.txt"), status).Trim()
            Case "GET installers"
                Dim dir As String = IO.Path.Combine(Folder, "installers")
                If Not IO.Directory.Exists(dir) Then Return ""
                Return String.Join(vbLf, IO.Directory.GetFiles(dir).Select(Function(f) IO.Path.GetFileName(f)).OrderBy(Function(f) f))
            Case "GET testdata"
                Return ReadFile(IO.Path.Combine(Folder, "testdata.csv"), status)
            Case "GET gamedata"
                Return ReadFile(IO.Path.Combine(Folder, "startlist.csv"), status)
            Case "POST scores"
                IO.File.WriteAllText(StorePath("scores.csv"), body, Encoding.UTF8)
                Return "OK " & body.Split({vbLf}, StringSplitOptions.RemoveEmptyEntries).Length & " regels"
            Case "POST backup"
                IO.File.WriteAllText(StorePath("backup-" & Val(kind) & ".txt"), body, Encoding.UTF8)
                Return "OK backup " & Val(kind)
            Case "GET scores"
                Dim html As New StringBuilder("<html><body><h1>Uitslagen</h1><table>")
                If IO.File.Exists(StorePath("scores.csv")) Then
                    For Each line As String In IO.File.ReadAllLines(StorePath("scores.csv"), Encoding.UTF8)
                        html.Append("<tr><td>" & String.Join("</td><td>", line.Split(";"c).Select(Function(c) WebUtility.HtmlEncode(c))) & "</td></tr>")
                    Next
                End If
                html.Append("</table><h1>Backups</h1><ul>")
                For Each f As String In IO.Directory.GetFiles(StorePath(""), "backup-*.txt").OrderBy(Function(x) x)
                    html.Append("<li>" & IO.Path.GetFileName(f) & ": " & IO.File.ReadAllLines(f).Length & " regels</li>")
                Next
                Return html.Append("</ul></body></html>").ToString()
            Case "GET license", "GET applicense", "POST activelicense", "POST license", "POST applicense"
                status = 403
                Return "Licentie geweigerd"
        End Select
        status = 404
        Return "Onbekend verzoek: " & method & " " & path
    End Function

    Private Shared Function ReadFile(file As String, ByRef status As Integer) As String
        If IO.File.Exists(file) Then Return IO.File.ReadAllText(file, Encoding.UTF8)
        status = 404
        Return "Niet gevonden: " & IO.Path.GetFileName(file)
    End Function
End Class
