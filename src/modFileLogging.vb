Module modFileLogging


#Region "Logging"

    ''' <summary>
    ''' Gets the AppData path for the current application (Win7 or higher)
    ''' </summary>
    Function GetAppDataPath() As String
        Return Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\JalmeRix"
    End Function

    ''' <summary>
    ''' Shows the message and writes the logging to AppData
    ''' </summary>
    ''' <param name="iLogLevel">syslog-niveau: frmMain.cSyslogEmergency (0) t/m cSyslogDebug (7)</param>
    ''' <param name="iLogText">Tekst die gelogt moet worden</param>
    ''' <param name="iMsgBoxHeader">Custom header</param>
    ''' <param name="iMsgBoxIcon">Icon van de Kader</param>
    ''' <param name="iMsgBoxBut">Buttons bij de kader</param>
    Sub WriteLogging(ByVal iLogLevel As Integer, ByVal iLogText As String, Optional ByVal iMsgBoxHeader As String = "JalmeRix.Log", Optional ByVal iMsgBoxIcon As MessageBoxIcon = MessageBoxIcon.None, Optional ByVal iMsgBoxBut As MessageBoxButtons = MessageBoxButtons.OK, Optional ByVal SuppressMessage As Boolean = False)
        ' Messagebox tonen
        If frmMain.ConfigData.displaylevel >= iLogLevel And Not SuppressMessage Then
            ' Display and file logging are decided separately, so a shown message may not be
            ' written.
            MessageBox.Show(iLogText, iMsgBoxHeader, iMsgBoxBut, iMsgBoxIcon)
        End If

        ' Wegschrijven naar logfile als logging dat wel oplegt 
        If Not frmMain.ConfigData.loglevel < iLogLevel Then
            ' Lower numbers are more severe. With loglevel 2, levels 0 to 2 are written and level
            ' 3 is not.
            WriteLogFile(iLogLevel & "; " & iLogText, iLogLevel)
        End If

    End Sub

    ''' <summary>
    ''' Write logging to AppData
    ''' </summary>
    ''' <param name="iLogging">String met de log</param>
    Sub WriteLogFile(ByVal iLogging As String, ByVal iDisplaylevel As Integer)
        Try
            ' If creating the folder fails, the write below fails too and is swallowed.
            If Not IO.Directory.Exists(GetAppDataPath() & "\log") Then IO.Directory.CreateDirectory(GetAppDataPath() & "\log")
        Catch ex As Exception
            ' Do Nothing
        End Try
        Try
            ' One file per day, e.g. logging_20240131.log, appended to. Any write failure is
            ' swallowed, so a lost entry never reaches the caller.
            My.Computer.FileSystem.WriteAllText(GetAppDataPath() & "\log\logging_" & Now.ToString("yyyyMMdd") & ".log", Now & ": " & iLogging & vbCrLf, True)
        Catch ex As Exception
            ' Do nothing
        End Try
    End Sub

#End Region ' Logging

End Module
