''' <summary>
''' The program's settings (frmMain.ConfigData). They are kept as Name=Value lines in
''' config.cfg under GetAppDataPath(), headed by the cConfigVersion they were written with.
''' </summary>
Public Class ConfigType
    Public PrintZoom As Integer = 100
    Public SelectPrinterDialog As Boolean = False
    Public ImportVersionCSV As Integer = 2
    Public ShowRefused As Boolean = True
    Public AutoHidePoints As Boolean = False
    Public loglevel As Integer = 6
    Public displaylevel As Integer = 3
    ' The licence passphrase, 3DES encrypted with the computer name as key.
    Public appLicensePSK As String = ""
    Public appLicenseFile As String = ""
    ' The licence as read from appLicenseFile; not kept in the settings file.
    Public LicenseHash As String = ""
    ' Address of the club's web API.
    Public APIUrl As String = "http://127.0.0.1:8765/"

    Public Shared Function ConfigFileName() As String
        Return GetAppDataPath() & "\config.cfg"
    End Function

    ''' <summary>
    ''' Reads the settings file; a missing file or setting keeps its default.
    ''' </summary>
    Public Shared Function ReadConfig(Optional ByVal iFileName As String = "") As ConfigType
        Dim cfg As New ConfigType
        If iFileName = "" Then iFileName = ConfigFileName()
        If Not IO.File.Exists(iFileName) Then Return cfg
        For Each sLine As String In IO.File.ReadAllLines(iFileName)
            Dim iPos As Integer = sLine.IndexOf("="c)
            If iPos < 1 Then Continue For
            Dim sValue As String = sLine.Substring(iPos + 1)
            Select Case sLine.Substring(0, iPos)
                Case "PrintZoom" : cfg.PrintZoom = CInt(sValue)
                Case "SelectPrinterDialog" : cfg.SelectPrinterDialog = CBool(sValue)
                Case "ImportVersionCSV" : cfg.ImportVersionCSV = CInt(sValue)
                Case "ShowRefused" : cfg.ShowRefused = CBool(sValue)
                Case "AutoHidePoints" : cfg.AutoHidePoints = CBool(sValue)
                Case "loglevel" : cfg.loglevel = CInt(sValue)
                Case "displaylevel" : cfg.displaylevel = CInt(sValue)
                Case "appLicensePSK" : cfg.appLicensePSK = sValue
                Case "appLicenseFile" : cfg.appLicenseFile = sValue
                Case "APIUrl" : cfg.APIUrl = sValue
            End Select
        Next
        Return cfg
    End Function

    Public Sub WriteConfig(Optional ByVal iFileName As String = "")
        If iFileName = "" Then iFileName = ConfigFileName()
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(iFileName))
        IO.File.WriteAllLines(iFileName, {
            "ConfigVersion=" & frmMain.cConfigVersion,
            "PrintZoom=" & PrintZoom,
            "SelectPrinterDialog=" & SelectPrinterDialog,
            "ImportVersionCSV=" & ImportVersionCSV,
            "ShowRefused=" & ShowRefused,
            "AutoHidePoints=" & AutoHidePoints,
            "loglevel=" & loglevel,
            "displaylevel=" & displaylevel,
            "appLicensePSK=" & appLicensePSK,
            "appLicenseFile=" & appLicenseFile,
            "APIUrl=" & APIUrl})
    End Sub
End Class
