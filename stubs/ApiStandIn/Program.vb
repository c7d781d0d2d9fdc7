' Stand-in for the club's web API: starts ApiServer. Usage: ApiStandIn <port> [folder]
Module Program
    Sub Main(args As String())
        Dim port As Integer = If(args.Length > 0, CInt(args(0)), 8765)
        Dim folder As String = If(args.Length > 1, args(1), IO.Directory.GetCurrentDirectory())
        Dim server As New ApiServer(port, folder)
        server.Start()
        Console.WriteLine("API stand-in on http://127.0.0.1:" & port & "/ serving " & folder & "; Enter stops it.")
        ' Without a console to read from (started in the background) it runs until it is ended.
        If Console.ReadLine() Is Nothing Then Threading.Thread.Sleep(Threading.Timeout.Infinite)
        server.Stop()
    End Sub
End Module
