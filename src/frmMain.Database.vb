Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each entrant gets one dataGridMain row for each of these, in this order (see AddPlayer).
    ''' </summary>
    Public Shared ReadOnly cParcoursTypes() As String = {"Vast Parcours", "Numbered Hoops", "Gevarieerd Parcours"}

    Public Function DBFileName() As String
        Return GetAppDataPath() & "\database.txt"
    End Function

    Public Function DBBackupFileName() As String
        Return GetAppDataPath() & "\database.bak"
    End Function

    ''' <summary>
    ''' A cell as one field of a tab separated line: backslash, tab and line ends escaped.
    ''' </summary>
    Private Shared Function DBField(oValue As Object) As String
        ' The backslash is escaped first, so the backslashes added for tab and line ends are not
        ' doubled. "a<TAB>b\c" becomes "a\tb\\c"; Nothing becomes "".
        Return (oValue & "").Replace("\", "\\").Replace(vbTab, "\t").Replace(vbCr, "\r").Replace(vbLf, "\n")
    End Function

    ''' <summary>
    ''' Undoes DBField: "a\tb\\c" gives back "a&lt;TAB&gt;b\c". An unknown escape keeps the
    ''' character after the backslash ("\x" gives "x"), and a lone backslash at the end stays.
    ''' </summary>
    Private Shared Function DBValue(sField As String) As String
        Dim sb As New System.Text.StringBuilder
        Dim i As Integer = 0
        While i < sField.Length
            If sField(i) = "\"c And i + 1 < sField.Length Then
                i += 1
                Select Case sField(i)
                    Case "t"c : sb.Append(vbTab)
                    Case "r"c : sb.Append(vbCr)
                    Case "n"c : sb.Append(vbLf)
                    Case Else : sb.Append(sField(i))
                End Select
            Else
                sb.Append(sField(i))
            End If
            i += 1
        End While
        Return sb.ToString
    End Function

    Private Shared Sub WriteGridSection(lines As List(Of String), sSection As String, grid As DataGridView)
        ' The section name in brackets is the marker ReadInventoryDBFile switches grids on.
        lines.Add("[" & sSection & "]")
        For iRow As Integer = 0 To grid.RowCount - 1
            Dim fields As New List(Of String)
            For iCol As Integer = 0 To grid.ColumnCount - 1
                fields.Add(DBField(grid(iCol, iRow).Value))
            Next
            ' Escaped tabs from DBField keep each row on one line with exactly one tab between
            ' columns.
            lines.Add(String.Join(vbTab, fields))
        Next
    End Sub

    ''' <summary>
    ''' Writes the game: the parcours settings, dataGridPlayers and dataGridMain, in one text file
    ''' (iFileName, or the database file under GetAppDataPath()). iBackup first keeps the data as
    ''' it is in the backup file, which Importeren > Backup reads back.
    ''' </summary>
    Public Function WriteInventoryDBFile(iBackup As Boolean, iFileName As String) As Boolean
        ' ReadInventoryDBFile checks only the "JalmeRix database" prefix of this line, not the
        ' version after the tab.
        Dim lines As New List(Of String) From {"JalmeRix database" & vbTab & cConfigVersion}
        WriteGridSection(lines, "Settings", frmSettings.gridGameSettings)
        WriteGridSection(lines, "Players", dataGridPlayers)
        WriteGridSection(lines, "Main", dataGridMain)
        Try
            IO.Directory.CreateDirectory(GetAppDataPath())
            ' The backup gets the same lines first, so it holds the state of this call, not the
            ' state before it.
            If iBackup Then IO.File.WriteAllLines(DBBackupFileName(), lines)
            IO.File.WriteAllLines(If(iFileName = "", DBFileName(), iFileName), lines)
            Return True
        Catch ex As Exception
            WriteLogging(cSyslogError, "Database; Could not write " & If(iFileName = "", DBFileName(), iFileName) & ": " & ex.Message, "JalmeRix.Log", MessageBoxIcon.Error)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Reads a file written by WriteInventoryDBFile (iFileName, or the database file) into the
    ''' parcours settings, dataGridPlayers and dataGridMain.
    ''' </summary>
    Public Function ReadInventoryDBFile(iFileName As String) As Boolean
        If iFileName = "" Then iFileName = DBFileName()
        If Not IO.File.Exists(iFileName) Then
            WriteLogging(cSyslogInformational, "Database; No database file " & iFileName, "JalmeRix.Log", MessageBoxIcon.None, MessageBoxButtons.OK, True)
            Return False
        End If
        Dim lines() As String = IO.File.ReadAllLines(iFileName)
        If lines.Length = 0 OrElse Not lines(0).StartsWith("JalmeRix database") Then
            WriteLogging(cSyslogError, "Database; " & iFileName & " is not a database file", "JalmeRix.Log", MessageBoxIcon.Error)
            Return False
        End If
        ' Stays Nothing until the first section marker, so lines before it are skipped.
        Dim grid As DataGridView = Nothing
        ' All three grids are emptied even if the file has no sections.
        frmSettings.gridGameSettings.Rows.Clear()
        dataGridPlayers.Rows.Clear()
        dataGridMain.Rows.Clear()
        For Each sLine As String In lines.Skip(1)
            Select Case sLine
                Case "[Settings]" : grid = frmSettings.gridGameSettings
                Case "[Players]" : grid = dataGridPlayers
                Case "[Main]" : grid = dataGridMain
                Case Else
                    If grid IsNot Nothing Then
                        ' Splitting on tab gives the columns back. Extra fields are dropped and
                        ' missing ones leave their cells empty. An empty line still adds a row.
                        Dim fields() As String = sLine.Split(vbTab)
                        Dim iRow As Integer = grid.Rows.Add()
                        For iCol As Integer = 0 To Math.Min(fields.Length, grid.ColumnCount) - 1
                            grid(iCol, iRow).Value = DBValue(fields(iCol))
                        Next
                    End If
            End Select
        Next
        ShowNumberOfPlayers()
        Return True
    End Function

    Private Sub ShowNumberOfPlayers()
        labNumberOfPlayers.Text = "Aantal deelnemers: " & dataGridPlayers.RowCount
    End Sub

    ''' <summary>
    ''' Importeren > Backup: the data as it was before the last database import.
    ''' </summary>
    Private Sub BackupToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BackupToolStripMenuItem.Click
        If Not IO.File.Exists(DBBackupFileName()) Then
            WriteLogging(cSyslogWarning, "Database; Er is geen backup om terug te zetten", "JalmeRix.Log", MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        ' Reads the backup into the grids and saves it as the database. The backup is not
        ' rewritten, so it can be restored again.
        EnableInputObjects(False)
        ClearFields()
        ReadInventoryDBFile(DBBackupFileName())
        WriteInventoryDBFile(False, "")
        ClearFields()
    End Sub

    ''' <summary>
    ''' Chooses the start list with OpenImportFile and reads it into dataGridPlayers and, one row
    ''' per parcours, dataGridMain. Template version 1 holds start number, licence, handler, dog,
    ''' race, sex, traject, class and group; version 2 adds birth date, titles, notes and NK.
    ''' A line that can't be read is logged and left out; a file from which no entrant is read
    ''' leaves the game as it was.
    ''' </summary>
    Public Function ImportPlayerData() As Boolean
        If OpenImportFile.ShowDialog() <> DialogResult.OK Then Return False
        Return ImportPlayerFile(OpenImportFile.FileName, ConfigData.ImportVersionCSV)
    End Function

    Public Function ImportPlayerFile(iFileName As String, iVersion As Integer) As Boolean
        ' Version 2 needs 13 fields; any other version is read as template version 1 with 9
        ' fields.
        Dim iFields As Integer = If(iVersion = 2, 13, 9)
        Dim lines() As String
        Try
            lines = IO.File.ReadAllLines(iFileName, System.Text.Encoding.UTF8)
        Catch ex As Exception
            WriteLogging(cSyslogError, "Import; " & iFileName & " kon niet worden gelezen: " & ex.Message, "JalmeRix.Log", MessageBoxIcon.Error)
            Return False
        End Try
        Dim players As New List(Of String())
        Dim sErrors As String = ""
        For iLine As Integer = 0 To lines.Length - 1
            ' Blank lines and header lines starting with "Startnummer" are skipped and not
            ' reported as errors.
            If Trim(lines(iLine)) = "" Or lines(iLine).StartsWith("Startnummer") Then Continue For
            Dim fields() As String = lines(iLine).Split(";"c)
            ' OrElse stops at the first failing check, so fields(7), the class, is read only when
            ' enough fields exist. A line with 8 fields is reported, not indexed.
            If fields.Length < iFields OrElse Not IsNumeric(fields(0)) OrElse Trim(fields(7)) = "" Then
                ' iLine + 1 gives the line number as an editor shows it, counting from 1.
                sErrors &= "Regel " & (iLine + 1) & ": " & lines(iLine) & vbNewLine
                Continue For
            End If
            ' The array runs from 0 to ggColumnQualifier. The nine template fields go to
            ' consecutive columns from ggColumnStartNumber, so the grid's columns must follow the
            ' template's order.
            Dim values(ggColumnQualifier) As String
            For iField As Integer = 0 To 8
                values(ggColumnStartNumber + iField) = Trim(fields(iField))
            Next
            If iVersion = 2 Then
                values(ggColumnBirthdate) = Trim(fields(9))
                values(ggColumnTitles) = Trim(fields(10))
                values(ggColumnNotes) = Trim(fields(11))
                values(ggColumnQualifier) = Trim(fields(12))
            End If
            ' Imported entrants start as not cancelled.
            values(ggColumnCancelled) = "0"
            players.Add(values)
        Next
        ' The grids are replaced only when at least one entrant was read; otherwise the current
        ' game stays.
        If players.Count > 0 Then
            dataGridPlayers.Rows.Clear()
            dataGridMain.Rows.Clear()
            For Each values As String() In players
                AddPlayer(values)
            Next
        End If
        ShowNumberOfPlayers()
        If sErrors <> "" Then
            WriteLogging(cSyslogError, "Import; Deze regels konden niet worden gelezen:" & vbNewLine & sErrors, "JalmeRix.Log", MessageBoxIcon.Exclamation)
        End If
        Return players.Count > 0
    End Function

    ''' <summary>
    ''' Adds an entrant to dataGridPlayers and its run of each parcours type to dataGridMain.
    ''' </summary>
    Private Sub AddPlayer(values() As String)
        dataGridPlayers.Rows.Add(values)
        For Each sType As String In cParcoursTypes
            ' Each run is its own copy with its parcours set, so values, already in
            ' dataGridPlayers, stays as it was.
            Dim run() As String = CType(values.Clone(), String())
            run(ggColumnParcours) = sType
            For iCol As Integer = ggColumnPF To ggColumnML
                ' Score columns from ggColumnPF to ggColumnML start at "0", except
                ' ggColumnTimeFault, which keeps whatever values holds.
                If iCol <> ggColumnTimeFault Then run(iCol) = "0"
            Next
            dataGridMain.Rows.Add(run)
        Next
    End Sub

    ''' <summary>
    ''' Adds an entrant entered in frmEdit; the parcours list follows, keeping the values of the
    ''' parcours that were already there.
    ''' </summary>
    Private Sub butAdd_Click(sender As Object, e As EventArgs) Handles butAdd.Click
        Dim iNext As Integer = 1
        For iRow As Integer = 0 To dataGridPlayers.RowCount - 1
            ' Val of an empty or non-numeric cell is 0. Start numbers 3, 7 and 5 give 8; an empty
            ' grid gives 1.
            iNext = Math.Max(iNext, Val(dataGridPlayers(ggColumnStartNumber, iRow).Value & "") + 1)
        Next
        For iCnt As Integer = 0 To dataGridPlayers.ColumnCount - 1
            If dataGridPlayers.Columns(iCnt).Visible = True Then
                ' One edit row per visible column, in column order, labelled with that column's
                ' header. The reading loop below depends on this order.
                frmEdit.GridPlayer.Rows.Add(If(iCnt = ggColumnStartNumber, CStr(iNext), ""))
                frmEdit.GridPlayer.Rows(frmEdit.GridPlayer.RowCount - 1).HeaderCell.Value = dataGridPlayers.Columns(iCnt).HeaderText
            End If
        Next
        EditType = editPlayer
        If frmEdit.ShowDialog = DialogResult.OK Then
            Dim values(ggColumnQualifier) As String
            Dim rowsCount As Integer = 0
            For iCnt As Integer = 0 To dataGridPlayers.ColumnCount - 1
                If dataGridPlayers.Columns(iCnt).Visible = True Then
                    ' rowsCount walks the edit rows in the same visible-column order; hidden
                    ' columns stay Nothing.
                    values(iCnt) = Trim(frmEdit.GridPlayer(0, rowsCount).Value & "")
                    rowsCount += 1
                End If
            Next
            If values(ggColumnCancelled) = "" Then values(ggColumnCancelled) = "0"
            ' A start number, a traject and a class are all needed; otherwise nothing is added or
            ' saved.
            If Not IsNumeric(values(ggColumnStartNumber)) Or values(ggColumnTraject) = "" Or values(ggColumnClass) = "" Then
                WriteLogging(cSyslogError, "Handler/hond niet toegevoegd: startnummer, traject en klasse zijn nodig", "JalmeRix.Log", MessageBoxIcon.Exclamation)
            Else
                AddPlayer(values)
                Dim saved As New Dictionary(Of String, Object())
                For iRow As Integer = 0 To frmSettings.gridGameSettings.RowCount - 1
                    ' The settings rows are kept by the value in their first cell. If two rows
                    ' share a value, the later one wins.
                    saved(frmSettings.gridGameSettings(0, iRow).Value) = frmSettings.gridGameSettings.Rows(iRow).Cells.Cast(Of DataGridViewCell).Select(Function(c) c.Value).ToArray
                Next
                LoadPlayerInfoFromDatabase()
                For iRow As Integer = 0 To frmSettings.gridGameSettings.RowCount - 1
                    ' Rows whose first cell matches a saved row get their old values back; new
                    ' rows keep what LoadPlayerInfoFromDatabase gave them.
                    If saved.ContainsKey(frmSettings.gridGameSettings(0, iRow).Value) Then frmSettings.gridGameSettings.Rows(iRow).SetValues(saved(frmSettings.gridGameSettings(0, iRow).Value))
                Next
                ShowNumberOfPlayers()
                WriteInventoryDBFile(False, "")
                FillCombos()
            End If
        End If
        ' Runs after OK and Cancel alike, so the next edit starts with an empty list.
        frmEdit.GridPlayer.Rows.Clear()
    End Sub

    ''' <summary>
    ''' Writes the rows of dataGridMain (all, or only those marked NK) as a CSV file with a header.
    ''' </summary>
    Public Function ExportResults(iFileName As String, iOnlyNK As Boolean) As Boolean
        UpdateGameGrid()
        RecalcAllGame(True)
        Dim lines As List(Of String) = ResultLines(iOnlyNK)
        Try
            IO.File.WriteAllLines(iFileName, lines, System.Text.Encoding.UTF8)
            ' Count - 1 leaves the header line out of the number reported.
            WriteLogging(cSyslogInformational, "Export; " & (lines.Count - 1) & " regels geschreven naar " & iFileName, "JalmeRix.Log", MessageBoxIcon.Information)
            Return True
        Catch ex As Exception
            WriteLogging(cSyslogError, "Export; " & iFileName & " kon niet worden geschreven: " & ex.Message, "JalmeRix.Log", MessageBoxIcon.Error)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' The rows of dataGridMain (all, or only those marked NK) as CSV lines under a header line.
    ''' </summary>
    Public Function ResultLines(iOnlyNK As Boolean) As List(Of String)
        Dim lines As New List(Of String)
        Dim fields As New List(Of String)
        For iCol As Integer = 0 To dataGridMain.ColumnCount - 1
            fields.Add(dataGridMain.Columns(iCol).HeaderText)
        Next
        lines.Add(String.Join(";", fields))
        For iRow As Integer = 0 To dataGridMain.RowCount - 1
            ' With iOnlyNK, only rows whose qualifier cell is exactly "NK" are kept.
            If iOnlyNK And dataGridMain(ggColumnQualifier, iRow).Value <> "NK" Then Continue For
            fields.Clear()
            For iCol As Integer = 0 To dataGridMain.ColumnCount - 1
                ' Semicolons become commas and line feeds become spaces, so each row stays on one
                ' line with one field per column.
                fields.Add(Replace(Replace(dataGridMain(iCol, iRow).Value & "", ";", ","), vbLf, " "))
            Next
            lines.Add(String.Join(";", fields))
        Next
        Return lines
    End Function

    ''' <summary>
    ''' Both menu items use this handler; the sender decides whether only NK rows are written.
    ''' </summary>
    Private Sub AlleUitslagenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AlleUitslagenToolStripMenuItem.Click, NKUitslagenToolStripMenuItem.Click
        ExportFile.FilterIndex = 1
        ExportFile.DefaultExt = "csv"
        If ExportFile.ShowDialog() = DialogResult.OK Then ExportResults(ExportFile.FileName, sender Is NKUitslagenToolStripMenuItem)
    End Sub

    ''' <summary>
    ''' Saves the game database; iSilent writes the database file, otherwise a file chosen with
    ''' ExportFile gets a copy.
    ''' </summary>
    Public Sub ExportDatabase(iSilent As Boolean)
        If iSilent Then
            ' Silent saving goes to the database file; neither case writes a backup.
            WriteInventoryDBFile(False, "")
        Else
            If ExportFile.ShowDialog() = DialogResult.OK Then WriteInventoryDBFile(False, ExportFile.FileName)
        End If
    End Sub

    Private Sub DatabaseToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DatabaseToolStripMenuItem.Click
        ' UpdateGameGrid runs before the grids are written to the file.
        UpdateGameGrid()
        ExportDatabase(False)
    End Sub

End Class
