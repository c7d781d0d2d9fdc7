Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Public Const cStartPoints As Integer = 50
    Public Const cFaultPoints As Integer = 5
    Public Const cRunAlongPoints As Integer = 10

    ''' <summary>
    ''' The parcours name of a grid row, as frmSettings.gridGameSettings names it: columns 7, 8
    ''' and 10 for the classes V and C ("A V Vast Parcours"), with column 9 after column 8 for
    ''' the others ("A Gs Vast Parcours").
    ''' </summary>
    Public Function ParcoursName(grid As DataGridView, iRow As Integer) As String
        If grid(ggColumnClass, iRow).Value = "V" Or grid(ggColumnClass, iRow).Value = "C" Then
            Return grid(ggColumnTraject, iRow).Value & " " & grid(ggColumnClass, iRow).Value & " " & grid(ggColumnParcours, iRow).Value
        End If
        Return grid(ggColumnTraject, iRow).Value & " " & grid(ggColumnClass, iRow).Value & grid(ggColumnGroup, iRow).Value & " " & grid(ggColumnParcours, iRow).Value
    End Function

    ''' <summary>
    ''' The dataGridMain row of the entrant and parcours in GameGrid row iGameRow, or -1.
    ''' </summary>
    Private Function FindMainRow(iGameRow As Integer) As Integer
        For iRow As Integer = 0 To dataGridMain.RowCount - 1
            If dataGridMain(ggColumnStartNumber, iRow).Value = GameGrid(ggColumnStartNumber, iGameRow).Value And ParcoursName(dataGridMain, iRow) = ParcoursName(GameGrid, iGameRow) Then Return iRow
        Next
        Return -1
    End Function

    ''' <summary>
    ''' The points of one run; "" while the run is not entered (no time and no disk).
    ''' Rule: 50 start points, less 5 for each parcours fault, fault and refusal (refusals only
    ''' where ShowRefused is set), less 5 for a fault at the 5x5 box (Vak), less 10 for a run-
    ''' along (ML) and less 1 for each started second over the SPT, which is the time fault.
    ''' A disk, or a time over the MPT, scores 0; points never go below 0.
    ''' </summary>
    Public Function CalcRunPoints(sTime As String, sSPT As String, sMPT As String, iPF As Integer, iFault As Integer, iW As Integer,
                                  bVak As Boolean, bDisk As Boolean, bML As Boolean, ByRef iTimeFault As Integer) As String
        iTimeFault = 0
        If bDisk Then Return "0"
        If Trim(sTime) = "" Then Return ""
        Dim dTime As Double = Val(Replace(sTime, sDecimalInput, sDecimalGrid))
        Dim dSPT As Double = Val(Replace(sSPT, sDecimalInput, sDecimalGrid))
        Dim dMPT As Double = Val(Replace(sMPT, sDecimalInput, sDecimalGrid))
        If dMPT > 0 And dTime > dMPT Then Return "0"
        If dSPT > 0 And dTime > dSPT Then iTimeFault = CInt(Math.Ceiling(dTime - dSPT))
        Dim iPoints As Integer = cStartPoints - cFaultPoints * (iPF + iFault) - iTimeFault
        If ConfigData.ShowRefused Then iPoints -= cFaultPoints * iW
        If bVak Then iPoints -= cFaultPoints
        If bML Then iPoints -= cRunAlongPoints
        Return CStr(Math.Max(0, iPoints))
    End Function

    ''' <summary>
    ''' The points of the run in the inputs, shown in txtPoints; iStore also writes them and the
    ''' time fault to the current GameGrid row. Returns "" while the run is not entered.
    ''' </summary>
    Public Function CalcPoints(iStore As Boolean) As String
        Dim iTimeFault As Integer
        Dim sPoints As String = CalcRunPoints(txtTime.Text, txtSPT.Text, txtMPT.Text, nudParcoursFault.Value, nudFault.Value, nudRefused.Value,
                                              chkVak.Checked, chkDisc.Checked, chkML.Checked, iTimeFault)
        ' Before the time is entered, the points that the faults so far leave are shown.
        txtPoints.Text = If(sPoints = "", CalcRunPoints("0", txtSPT.Text, txtMPT.Text, nudParcoursFault.Value, nudFault.Value, nudRefused.Value,
                                                         chkVak.Checked, chkDisc.Checked, chkML.Checked, 0), sPoints)
        If iStore And PlayerIndex >= 0 And PlayerIndex < GameGrid.RowCount Then
            GameGrid(ggColumnTimeFault, PlayerIndex).Value = CStr(iTimeFault)
            GameGrid(ggColumnPoints, PlayerIndex).Value = sPoints
        End If
        Return sPoints
    End Function

    Private Sub RunInput_Changed(sender As Object, e As EventArgs) Handles txtTime.TextChanged, chkDisc.CheckedChanged, chkVak.CheckedChanged, chkML.CheckedChanged, chkCancelled.CheckedChanged
        CalcPoints(False)
    End Sub

    Private Sub txtTime_Click(sender As Object, e As EventArgs) Handles txtTime.Click
        txtTime.SelectAll()
    End Sub

    Private Sub txtTime_KeyUp(sender As Object, e As KeyEventArgs) Handles txtTime.KeyUp
        TextboxOnlyNumbers(txtTime)
    End Sub

    Private Sub comboGame_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboGame.SelectedIndexChanged
        Dim iGame As Integer = comboGame.SelectedIndex
        If iGame < 0 Or iGame >= frmSettings.gridGameSettings.RowCount Then Exit Sub
        UpdateGameGrid()
        Dim sParcours As String = frmSettings.gridGameSettings(0, iGame).Value
        labParcours.Text = sParcours
        txtLength.Text = frmSettings.gridGameSettings(1, iGame).Value
        txtSPT.Text = frmSettings.gridGameSettings(2, iGame).Value
        txtMPT.Text = frmSettings.gridGameSettings(3, iGame).Value
        txtKeurmeester.Text = frmSettings.gridGameSettings(4, iGame).Value

        GameGrid.Rows.Clear()
        For iRow As Integer = 0 To dataGridMain.RowCount - 1
            If ParcoursName(dataGridMain, iRow) = sParcours Then AddGameGridRow(iRow)
        Next
        PlayerIndex = 0
        GameValueCheck(True, False)
        EnableInputObjects(GameGrid.RowCount > 0)
        SortOnStartnumber(False)
        RecalcCurrentGame()
        ShowParcoursProgress()
    End Sub

    ''' <summary>
    ''' Adds a copy of dataGridMain row iMainRow to GameGrid.
    ''' </summary>
    Private Sub AddGameGridRow(iMainRow As Integer)
        Dim iNew As Integer = GameGrid.Rows.Add()
        For iCol As Integer = 0 To GameGrid.ColumnCount - 1
            GameGrid(iCol, iNew).Value = dataGridMain(iCol, iMainRow).Value
        Next
    End Sub

    Private Sub comboPlayer_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboPlayer.SelectedIndexChanged
        If comboPlayer.SelectedIndex < 0 Or comboPlayer.SelectedIndex >= GameGrid.RowCount Then Exit Sub
        ' The run of the entrant shown before is stored, unless the list was just rebuilt.
        If PreviousPlayerIndex >= 0 Then UpdateGameGrid()
        PreviousPlayerIndex = PlayerIndex
        PlayerIndex = comboPlayer.SelectedIndex
        Dim r As Integer = PlayerIndex
        txtTime.Text = Replace(GameGrid(ggColumnTime, r).Value & "", sDecimalGrid, sDecimalInput)
        nudParcoursFault.Value = Math.Min(nudParcoursFault.Maximum, Val(GameGrid(ggColumnPF, r).Value & ""))
        nudFault.Value = Math.Min(nudFault.Maximum, Val(GameGrid(ggColumnF, r).Value & ""))
        nudRefused.Value = Math.Min(nudRefused.Maximum, Val(GameGrid(ggColumnW, r).Value & ""))
        chkVak.Checked = GameGrid(ggColumnVak, r).Value = "1"
        chkDisc.Checked = GameGrid(ggColumnDisk, r).Value = "1"
        chkML.Checked = GameGrid(ggColumnML, r).Value = "1"
        chkCancelled.Checked = GameGrid(ggColumnCancelled, r).Value = "1"
        CalcPoints(False)
        butBack.Enabled = txtTime.Enabled And PlayerIndex > 0
        GameGrid.CurrentCell = GameGrid(ggColumnStartNumber, r)
        ColorCodingGrid(r)
        txtTime.Focus()
    End Sub

    ''' <summary>
    ''' Stores the run in the inputs in GameGrid and dataGridMain, the parcours values in the
    ''' settings, and writes the database file.
    ''' </summary>
    Public Sub UpdateGameGrid()
        If PlayerIndex < 0 Or PlayerIndex >= GameGrid.RowCount Or Not txtTime.Enabled Then Exit Sub
        Dim r As Integer = PlayerIndex
        GameGrid(ggColumnTime, r).Value = Replace(Trim(txtTime.Text), sDecimalInput, sDecimalGrid)
        GameGrid(ggColumnPF, r).Value = CStr(nudParcoursFault.Value)
        GameGrid(ggColumnF, r).Value = CStr(nudFault.Value)
        GameGrid(ggColumnW, r).Value = CStr(nudRefused.Value)
        GameGrid(ggColumnVak, r).Value = If(chkVak.Checked, "1", "0")
        GameGrid(ggColumnDisk, r).Value = If(chkDisc.Checked, "1", "0")
        GameGrid(ggColumnML, r).Value = If(chkML.Checked, "1", "0")
        GameGrid(ggColumnCancelled, r).Value = If(chkCancelled.Checked, "1", "0")
        CalcPoints(True)
        Dim iMain As Integer = FindMainRow(r)
        If iMain >= 0 Then
            For iCol As Integer = ggColumnTime To ggColumnCancelled
                dataGridMain(iCol, iMain).Value = GameGrid(iCol, r).Value
            Next
        End If
        ' The parcours shown in labParcours; comboGame may already name the next one.
        For iGame As Integer = 0 To frmSettings.gridGameSettings.RowCount - 1
            If frmSettings.gridGameSettings(0, iGame).Value = labParcours.Text Then
                frmSettings.gridGameSettings(1, iGame).Value = txtLength.Text
                frmSettings.gridGameSettings(2, iGame).Value = txtSPT.Text
                frmSettings.gridGameSettings(3, iGame).Value = txtMPT.Text
                frmSettings.gridGameSettings(4, iGame).Value = txtKeurmeester.Text
            End If
        Next
        WriteInventoryDBFile(False, "")
    End Sub

    Private Sub butNext_Click(sender As Object, e As EventArgs) Handles butNext.Click
        UpdateGameGrid()
        RecalcCurrentGame()
        ShowParcoursProgress()
        If comboPlayer.SelectedIndex < comboPlayer.Items.Count - 1 Then comboPlayer.SelectedIndex += 1 Else ColorCodingGrid(PlayerIndex)
    End Sub

    Private Sub butBack_Click(sender As Object, e As EventArgs) Handles butBack.Click
        UpdateGameGrid()
        RecalcCurrentGame()
        ShowParcoursProgress()
        If comboPlayer.SelectedIndex > 0 Then comboPlayer.SelectedIndex -= 1
    End Sub

    ''' <summary>
    ''' PgDn and PageUp do what butNext and butBack do, while those are enabled.
    ''' </summary>
    Private Sub frmMain_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.PageDown And butNext.Enabled Then
            butNext_Click(butNext, EventArgs.Empty)
            e.Handled = True
        ElseIf e.KeyCode = Keys.PageUp And butBack.Enabled Then
            butBack_Click(butBack, EventArgs.Empty)
            e.Handled = True
        End If
    End Sub

    Private Sub txtParcoursValue_Leave(sender As Object, e As EventArgs) Handles txtLength.Leave, txtSPT.Leave, txtMPT.Leave
        GameValueCheck(True, False)
        CalcPoints(False)
    End Sub

    ''' <summary>
    ''' Points (columns 16 and 19) and ranking (column 0) of the rows [iFirst..] of a grid that
    ''' belong to one parcours: highest points first, then the fastest time. Withdrawn rows and
    ''' runs not yet entered get no rank.
    ''' </summary>
    Private Sub RankRows(grid As DataGridView, rows As List(Of Integer), sSPT As String, sMPT As String, Optional iKeepPoints As Boolean = False)
        Dim ranked As New List(Of Integer)
        For Each r As Integer In rows
            Dim iTimeFault As Integer
            If Not iKeepPoints Then
                grid(ggColumnPoints, r).Value = CalcRunPoints(grid(ggColumnTime, r).Value & "", sSPT, sMPT, Val(grid(ggColumnPF, r).Value & ""),
                    Val(grid(ggColumnF, r).Value & ""), Val(grid(ggColumnW, r).Value & ""), grid(ggColumnVak, r).Value = "1",
                    grid(ggColumnDisk, r).Value = "1", grid(ggColumnML, r).Value = "1", iTimeFault)
                grid(ggColumnTimeFault, r).Value = CStr(iTimeFault)
            End If
            grid(ggColumnRanking, r).Value = ""
            If grid(ggColumnCancelled, r).Value <> "1" And grid(ggColumnPoints, r).Value <> "" Then ranked.Add(r)
        Next
        ranked.Sort(Function(a, b)
                        Dim c As Integer = Val(grid(ggColumnPoints, b).Value).CompareTo(Val(grid(ggColumnPoints, a).Value))
                        If c = 0 Then c = RunTime(grid, a).CompareTo(RunTime(grid, b))
                        Return c
                    End Function)
        For i As Integer = 0 To ranked.Count - 1
            If i > 0 AndAlso grid(ggColumnPoints, ranked(i)).Value = grid(ggColumnPoints, ranked(i - 1)).Value AndAlso RunTime(grid, ranked(i)) = RunTime(grid, ranked(i - 1)) Then
                grid(ggColumnRanking, ranked(i)).Value = grid(ggColumnRanking, ranked(i - 1)).Value
            Else
                grid(ggColumnRanking, ranked(i)).Value = CStr(i + 1)
            End If
        Next
    End Sub

    Private Function RunTime(grid As DataGridView, r As Integer) As Double
        If grid(ggColumnDisk, r).Value = "1" Or Trim(grid(ggColumnTime, r).Value & "") = "" Then Return Double.MaxValue
        Return Val(grid(ggColumnTime, r).Value)
    End Function

    ''' <summary>
    ''' Points and ranking of the parcours in GameGrid, copied to dataGridMain. A combined group
    ''' holds rows of several parcours: it is ranked on the points each row already has.
    ''' </summary>
    Public Sub RecalcCurrentGame()
        ' A championship or day standing (PrintType 4 to 6) that is being printed stays as it is.
        If GameGrid.RowCount = 0 Or (PrintType >= ptResultsChampionship And Not PrintCombinedGroup) Then Exit Sub
        RankRows(GameGrid, Enumerable.Range(0, GameGrid.RowCount).ToList, txtSPT.Text, txtMPT.Text, PrintCombinedGroup)
        If PrintCombinedGroup Then Exit Sub
        For r As Integer = 0 To GameGrid.RowCount - 1
            Dim iMain As Integer = FindMainRow(r)
            If iMain >= 0 Then
                dataGridMain(ggColumnRanking, iMain).Value = GameGrid(ggColumnRanking, r).Value
                dataGridMain(ggColumnTimeFault, iMain).Value = GameGrid(ggColumnTimeFault, r).Value
                dataGridMain(ggColumnPoints, iMain).Value = GameGrid(ggColumnPoints, r).Value
            End If
        Next
        ColorCodingGrid(PlayerIndex)
    End Sub

    ''' <summary>
    ''' Points and ranking of every parcours in dataGridMain; iSave writes the database file.
    ''' </summary>
    Public Sub RecalcAllGame(iSave As Boolean)
        For iGame As Integer = 0 To frmSettings.gridGameSettings.RowCount - 1
            Dim rows As New List(Of Integer)
            For iRow As Integer = 0 To dataGridMain.RowCount - 1
                If ParcoursName(dataGridMain, iRow) = frmSettings.gridGameSettings(0, iGame).Value Then rows.Add(iRow)
            Next
            RankRows(dataGridMain, rows, frmSettings.gridGameSettings(2, iGame).Value & "", frmSettings.gridGameSettings(3, iGame).Value & "")
        Next
        If iSave Then WriteInventoryDBFile(False, "")
    End Sub

    Private Sub HercalculeerPuntenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HercalculeerPuntenToolStripMenuItem.Click
        UpdateGameGrid()
        RecalcAllGame(True)
        RecalcCurrentGame()
    End Sub

    ''' <summary>
    ''' Colours GameGrid's rows: withdrawn grey, a run with 0 points red, an entered run green,
    ''' and the current entrant iCurrent yellow.
    ''' </summary>
    Public Sub ColorCodingGrid(iCurrent As Integer)
        For r As Integer = 0 To GameGrid.RowCount - 1
            Dim c As Color = Color.White
            If GameGrid(ggColumnCancelled, r).Value = "1" Then
                c = Color.LightGray
            ElseIf GameGrid(ggColumnPoints, r).Value = "0" Then
                c = Color.MistyRose
            ElseIf GameGrid(ggColumnPoints, r).Value & "" <> "" Then
                c = Color.Honeydew
            End If
            If r = iCurrent Then c = Color.LightYellow
            GameGrid.Rows(r).DefaultCellStyle.BackColor = c
        Next
    End Sub

    ''' <summary>
    ''' The percentage of the entrants of parcours sParcours (and of group sGroup, where given)
    ''' whose run is entered; withdrawn entrants don't count.
    ''' </summary>
    Public Function ParcoursCompleted2(sParcours As String, sGroup As String) As Integer
        Dim iTotal As Integer = 0
        Dim iDone As Integer = 0
        For iRow As Integer = 0 To dataGridMain.RowCount - 1
            If ParcoursName(dataGridMain, iRow) = sParcours And (sGroup = "" Or dataGridMain(ggColumnGroup, iRow).Value = sGroup) And dataGridMain(ggColumnCancelled, iRow).Value <> "1" Then
                iTotal += 1
                If Trim(dataGridMain(ggColumnTime, iRow).Value & "") <> "" Or dataGridMain(ggColumnDisk, iRow).Value = "1" Then iDone += 1
            End If
        Next
        If iTotal = 0 Then Return 0
        Return iDone * 100 \ iTotal
    End Function

    Private Sub ShowParcoursProgress()
        Dim iPercent As Integer = ParcoursCompleted2(labParcours.Text, "")
        ProgressBarParcours.Value = iPercent
        labParcoursProgress.Text = "Parcours ingevoerd: " & iPercent & "%"
    End Sub

    ''' <summary>
    ''' A click on the progress lists the entrants of the parcours whose run is not entered yet.
    ''' </summary>
    Private Sub ParcoursProgress_Click(sender As Object, e As EventArgs) Handles ProgressBarParcours.Click, labParcoursProgress.Click
        ShowParcoursProgress()
        Dim sOpen As String = ""
        For r As Integer = 0 To GameGrid.RowCount - 1
            If GameGrid(ggColumnCancelled, r).Value <> "1" And Trim(GameGrid(ggColumnTime, r).Value & "") = "" And GameGrid(ggColumnDisk, r).Value <> "1" Then
                sOpen &= GameGrid(ggColumnStartNumber, r).Value & " - " & GameGrid(ggColumnHandler, r).Value & " - " & GameGrid(ggColumnDog, r).Value & vbNewLine
            End If
        Next
        If sOpen <> "" Then MsgBox("Nog niet ingevoerd:" & vbNewLine & sOpen, MsgBoxStyle.Information, labParcoursProgress.Text)
    End Sub

    ''' <summary>
    ''' Sorts GameGrid on a number column, rows without a number last. The entrant list follows the
    ''' new order, with the entrant that was current selected where iKeepEntrant, else the first.
    ''' </summary>
    Private Sub SortGameGrid(iColumn As Integer, iKeepEntrant As Boolean)
        If GameGrid.RowCount = 0 Then Exit Sub
        GameGrid.Sort(New NumberColumnComparer(iColumn))
        FollowSortedGrid(iKeepEntrant)
    End Sub

    Private Sub FollowSortedGrid(iKeepEntrant As Boolean)
        Dim sCurrent As String = comboPlayer.Text
        FillPlayerCombo()
        If iKeepEntrant And comboPlayer.Items.Contains(sCurrent) Then comboPlayer.SelectedItem = sCurrent
    End Sub

    Private Class NumberColumnComparer
        Implements IComparer
        Private ReadOnly iColumn As Integer
        Public Sub New(iColumn As Integer)
            Me.iColumn = iColumn
        End Sub
        Public Function Compare(x As Object, y As Object) As Integer Implements IComparer.Compare
            Dim a As String = CType(x, DataGridViewRow).Cells(iColumn).Value & ""
            Dim b As String = CType(y, DataGridViewRow).Cells(iColumn).Value & ""
            Dim c As Integer = If(IsNumeric(a), Val(a), Double.MaxValue).CompareTo(If(IsNumeric(b), Val(b), Double.MaxValue))
            If c = 0 Then c = Val(CType(x, DataGridViewRow).Cells(ggColumnStartNumber).Value & "").CompareTo(Val(CType(y, DataGridViewRow).Cells(ggColumnStartNumber).Value & ""))
            Return c
        End Function
    End Class

    ''' <summary>
    ''' iKeepEntrant keeps the current entrant selected in the entrant list, which follows the sort.
    ''' </summary>
    Public Sub SortOnRanking(iKeepEntrant As Boolean)
        SortGameGrid(ggColumnRanking, iKeepEntrant)
    End Sub

    Public Sub SortOnStartnumber(iKeepEntrant As Boolean)
        SortGameGrid(ggColumnStartNumber, iKeepEntrant)
    End Sub

    ''' <summary>
    ''' The championship standing: the points of each entrant in GameGrid summed over all its
    ''' parcours in dataGridMain, ranked in column 0. iRecalc recalculates all parcours first,
    ''' iOnlyNK ranks only the rows marked NK in column 24, iShowTotal puts the total in the
    ''' points column, and iKeepEntrant keeps the current entrant selected.
    ''' </summary>
    Public Sub SortOnChampionship(iKeepEntrant As Boolean, iOnlyNK As Boolean, iShowTotal As Boolean, iRecalc As Boolean)
        If GameGrid.RowCount = 0 Then Exit Sub
        If iRecalc Then RecalcAllGame(False)
        Dim totals As New Dictionary(Of Integer, Integer)
        Dim ranked As New List(Of Integer)
        For r As Integer = 0 To GameGrid.RowCount - 1
            Dim iTotal As Integer = 0
            For iRow As Integer = 0 To dataGridMain.RowCount - 1
                If dataGridMain(ggColumnStartNumber, iRow).Value = GameGrid(ggColumnStartNumber, r).Value Then iTotal += Val(dataGridMain(ggColumnPoints, iRow).Value & "")
            Next
            totals(r) = iTotal
            GameGrid(ggColumnRanking, r).Value = ""
            If iShowTotal Then GameGrid(ggColumnPoints, r).Value = CStr(iTotal)
            If GameGrid(ggColumnCancelled, r).Value <> "1" And (Not iOnlyNK Or GameGrid(ggColumnQualifier, r).Value = "NK") Then ranked.Add(r)
        Next
        ranked.Sort(Function(a, b) totals(b).CompareTo(totals(a)))
        For i As Integer = 0 To ranked.Count - 1
            GameGrid(ggColumnRanking, ranked(i)).Value = If(i > 0 AndAlso totals(ranked(i)) = totals(ranked(i - 1)), GameGrid(ggColumnRanking, ranked(i - 1)).Value, CStr(i + 1))
        Next
        GameGrid.Sort(New NumberColumnComparer(ggColumnRanking))
        FollowSortedGrid(iKeepEntrant)
    End Sub

    Private Sub SorteerOpRankingToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SorteerOpRankingToolStripMenuItem.Click
        UpdateGameGrid()
        RecalcCurrentGame()
        SortOnRanking(True)
    End Sub

    Private Sub SorteerOpStartnummerToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SorteerOpStartnummerToolStripMenuItem.Click
        UpdateGameGrid()
        SortOnStartnumber(True)
    End Sub

    Private Sub SorteerOpKampioenschap_Click(sender As Object, e As EventArgs) Handles SorteerOpKampioenschapToolStripMenuItem.Click, butSortOnChampionship.Click
        UpdateGameGrid()
        SortOnChampionship(True, frmSettings.chkChampionshipGame.Checked, False, True)
    End Sub

    Private Sub butSize_Click(sender As Object, e As EventArgs) Handles butSizeUp.Click, butSizeDown.Click
        Dim sngSize As Single = GameGrid.Font.Size + If(sender Is butSizeUp, 1, -1)
        If sngSize < 6 Or sngSize > 30 Then Exit Sub
        GameGrid.Font = New Font(GameGrid.Font.FontFamily, sngSize, GameGrid.Font.Style)
        GameGrid.AutoResizeColumns()
        GameGrid.AutoResizeRows()
        labTextSize.Text = "Tekst grootte " & CInt(sngSize)
    End Sub

    ''' <summary>
    ''' Per parcours: entrants, runs entered, disqualified and withdrawn.
    ''' </summary>
    Public Function GameStatistics() As String
        Dim sStats As String = "Deelnemers: " & dataGridPlayers.RowCount & vbNewLine
        For iGame As Integer = 0 To frmSettings.gridGameSettings.RowCount - 1
            Dim iTotal, iEntered, iDisk, iCancelled As Integer
            iTotal = 0 : iEntered = 0 : iDisk = 0 : iCancelled = 0
            For iRow As Integer = 0 To dataGridMain.RowCount - 1
                If ParcoursName(dataGridMain, iRow) = frmSettings.gridGameSettings(0, iGame).Value Then
                    iTotal += 1
                    If dataGridMain(ggColumnCancelled, iRow).Value = "1" Then
                        iCancelled += 1
                    ElseIf dataGridMain(ggColumnDisk, iRow).Value = "1" Then
                        iDisk += 1 : iEntered += 1
                    ElseIf Trim(dataGridMain(ggColumnTime, iRow).Value & "") <> "" Then
                        iEntered += 1
                    End If
                End If
            Next
            sStats &= frmSettings.gridGameSettings(0, iGame).Value & ": " & iTotal & " deelnemers, " & iEntered & " ingevoerd, " & iDisk & " disk, " & iCancelled & " afgemeld" & vbNewLine
        Next
        Return sStats
    End Function

    Private Sub WedstrijdStatistiekenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles WedstrijdStatistiekenToolStripMenuItem.Click
        UpdateGameGrid()
        MsgBox(GameStatistics(), MsgBoxStyle.Information, "Wedstrijd statistieken")
    End Sub

End Class
