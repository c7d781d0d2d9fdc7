' Handles the main form's edit, print and load actions. Double clicks on either grid copy the
' row's visible cells into frmEdit.GridPlayer, one dialog row per visible column, and on OK write
' them back in the same order. Printing is paged and driven by shared state: BeginPrint resets
' MultiPagesCount, mRow and newpage. Each PrintPage call then rebuilds GameGrid for one
' gridGameSettings row, draws it from mRow, and either asks for a continuation page or moves on to
' the next parcours. Loading a database rebuilds the parcours list in frmSettings.gridGameSettings
' from dataGridPlayers.
Imports System.Math

Partial Public Class frmMain
    Inherits Form

    ''' <summary>
    ''' Drops the last character when the text is not numeric and not empty, so calling it after
    ''' each keystroke takes back the character just typed: "12a" becomes "12". Only one character
    ''' is removed per call, and any exception is swallowed.
    ''' </summary>
    Sub TextboxOnlyNumbers(ByRef objTxtBox As TextBox)
        If IsNumeric(objTxtBox.Text) = False Then
            If objTxtBox.Text.Length > 0 Then
                Try
                    'Contents of txtBox minus the last character
                    objTxtBox.Text = objTxtBox.Text.Substring(0, objTxtBox.Text.Length - 1)
                    'Puts the focus back on the end of the textBox
                    objTxtBox.Select(objTxtBox.Text.Length + 1, 1)
                Catch ex As Exception
                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' Each of the three counters recalculates points as soon as its value changes, by the same
    ''' CalcPoints(False) call.
    ''' </summary>
    Private Sub nudParcoursFault_ValueChanged(sender As Object, e As EventArgs) Handles nudParcoursFault.ValueChanged
        CalcPoints(False)
    End Sub

    Private Sub nudFault_ValueChanged(sender As Object, e As EventArgs) Handles nudFault.ValueChanged
        CalcPoints(False)
    End Sub

    Private Sub nudRefused_ValueChanged(sender As Object, e As EventArgs) Handles nudRefused.ValueChanged
        CalcPoints(False)
    End Sub

    ''' <summary>
    ''' Dialog row k holds the k-th visible column, with that column's header text as the row
    ''' header. The write-back below relies on that mapping.
    ''' </summary>
    Private Sub dataGridPlayers_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dataGridPlayers.CellDoubleClick
        ' A double click on a column header has no row to edit.
        If e.RowIndex < 0 Then Exit Sub
        'Show all fields double clicked
        For iCnt As Integer = 0 To dataGridPlayers.ColumnCount - 1
            If dataGridPlayers.Columns(iCnt).Visible = True Then
                frmEdit.GridPlayer.Rows.Add(dataGridPlayers(iCnt, e.RowIndex).Value)
                frmEdit.GridPlayer.Rows(frmEdit.GridPlayer.RowCount - 1).HeaderCell.Value = dataGridPlayers.Columns(iCnt).HeaderText
            End If
        Next
        frmEdit.GridPlayer.Columns(0).SortMode = DataGridViewColumnSortMode.NotSortable
        ' The first shown field is the value compared against dataGridMain's start number column
        ' below, so it is locked to keep that match valid.
        frmEdit.GridPlayer.Rows(0).ReadOnly = True

        ' EditType tells the shared edit dialog which kind of record it holds: editPlayer here,
        ' editResults in the results handler.
        EditType = editPlayer
        If frmEdit.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim rowsCount As Integer = 0
            Dim checkPlayer As String
            ' Walks the visible columns in the same order used to fill the dialog. rowsCount
            ' counts only visible columns, so with columns 0, 2 and 3 visible, dialog rows 0, 1
            ' and 2 go back to columns 0, 2 and 3.
            For iCnt As Integer = 0 To dataGridPlayers.ColumnCount - 1
                If dataGridPlayers.Columns(iCnt).Visible = True Then
                    dataGridPlayers(iCnt, e.RowIndex).Value = frmEdit.GridPlayer(0, rowsCount).Value
                    rowsCount = rowsCount + 1
                End If
            Next

            ' Perform also for dataGridMain
            PlayerIndex = -1
            For lCnt As Integer = 0 To dataGridMain.RowCount - 1
                ' Line feeds are removed from the main grid's start number before it is compared
                ' with the dialog's first field.
                checkPlayer = dataGridMain(ggColumnStartNumber, lCnt).Value.ToString
                checkPlayer = Replace(checkPlayer, vbLf, "")
                If checkPlayer = frmEdit.GridPlayer(0, 0).Value.ToString Then
                    PlayerIndex = lCnt
                End If

                ' Every matching main-grid row gets the visible player columns at the same column
                ' indexes, so both grids must share that column layout. Resetting PlayerIndex
                ' means only rows that match on their own pass are copied.
                If PlayerIndex >= 0 Then
                    For iCnt As Integer = 0 To dataGridPlayers.ColumnCount - 1
                        If dataGridPlayers.Columns(iCnt).Visible = True Then
                            dataGridMain(iCnt, PlayerIndex).Value = dataGridPlayers(iCnt, e.RowIndex).Value
                        End If
                    Next
                    PlayerIndex = -1
                End If
            Next

            ' ClearFields runs only after an accepted edit.
            ClearFields()

        End If
        ' The edit grid is emptied whether the dialog was accepted or cancelled, so the next
        ' double click starts from no rows.
        frmEdit.GridPlayer.Rows.Clear()
    End Sub

    ''' <summary>
    ''' Works like the player edit, but the first three shown fields are locked and no second grid
    ''' is updated. Instead, RecalcAllGame(True) runs over the edited main grid.
    ''' </summary>
    Private Sub dataGridMain_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dataGridMain.CellDoubleClick
        ' A double click on a column header has no row to edit.
        If e.RowIndex < 0 Then Exit Sub
        'Show all fields double clicked
        For iCnt As Integer = 0 To dataGridMain.ColumnCount - 1
            If dataGridMain.Columns(iCnt).Visible = True Then
                frmEdit.GridPlayer.Rows.Add(dataGridMain(iCnt, e.RowIndex).Value)
                frmEdit.GridPlayer.Rows(frmEdit.GridPlayer.RowCount - 1).HeaderCell.Value = dataGridMain.Columns(iCnt).HeaderText
            End If
        Next
        frmEdit.GridPlayer.Columns(0).SortMode = DataGridViewColumnSortMode.NotSortable
        ' Locking rows 0 to 2 needs at least three visible columns in dataGridMain.
        frmEdit.GridPlayer.Rows(0).ReadOnly = True
        frmEdit.GridPlayer.Rows(1).ReadOnly = True
        frmEdit.GridPlayer.Rows(2).ReadOnly = True

        EditType = editResults
        If frmEdit.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim rowsCount As Integer = 0

            For iCnt As Integer = 0 To dataGridMain.ColumnCount - 1
                If dataGridMain.Columns(iCnt).Visible = True Then
                    dataGridMain(iCnt, e.RowIndex).Value = frmEdit.GridPlayer(0, rowsCount).Value
                    rowsCount = rowsCount + 1
                End If
            Next

            ' Recalculation, then EnableInputObjects(False) and ClearFields, run only when the
            ' edit was accepted.
            RecalcAllGame(True)
            EnableInputObjects(False)
            ClearFields()

        End If
        ' Cleared on both OK and cancel, like the player edit.
        frmEdit.GridPlayer.Rows.Clear()
    End Sub

    ''' <summary>
    ''' Calls HideGameGridPoints(False) only when ConfigData.AutoHidePoints is set. Hovering stops
    ''' the timer and leaving restarts it, so ticks only arrive after the mouse has left the grid.
    ''' </summary>
    Private Sub TimerAutoHide_Tick(sender As Object, e As EventArgs) Handles TimerAutoHide.Tick
        If ConfigData.AutoHidePoints Then
            HideGameGridPoints(False)
        End If
    End Sub

    Private Sub GameGrid_MouseHover(sender As Object, e As EventArgs) Handles GameGrid.MouseHover
        HideGameGridPoints(True)
        TimerAutoHide.Enabled = False
    End Sub

    Private Sub GameGrid_MouseLeave(sender As Object, e As EventArgs) Handles GameGrid.MouseLeave
        TimerAutoHide.Enabled = True
    End Sub

    ''' <summary>
    ''' The timer is stopped for the whole print so a tick cannot call HideGameGridPoints mid-print.
    ''' AppStatus is set to 2 and later back to 0 only when it is below 10, so values of 10 and up
    ''' survive printing.
    ''' </summary>
    Private Sub PrintAlleUitslagenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PrintAlleUitslagenToolStripMenuItem.Click
        TimerAutoHide.Enabled = False
        UpdateGameGrid()
        If AppStatus < 10 Then AppStatus = 2

        Cursor = Cursors.WaitCursor
        If Me.Visible Then
            StatusStrip1.Items(0).Text = "Herberekenen uitslagen..."
        End If

        ' Results are recalculated and exported before any page is drawn.
        RecalcAllGame(True)
        ExportDatabase(True)

        If Me.Visible Then
            StatusStrip1.Items(0).Text = "Printing..."
        End If

        ' PrintType selects the title block PrintPage draws, and whether zero-point rows are
        ' grayed.
        PrintType = ptResults

        ' NumberOfGames, read next, is the stop value PrintPage compares MultiPagesCount against,
        ' one gridGameSettings row per parcours.
        ResetGameGridView(True)

        ' Get total number of games
        NumberOfGames = frmSettings.gridGameSettings.RowCount

        ' Landscape is default
        PrintDocument2.DefaultPageSettings.Landscape = True

        If ConfigData.SelectPrinterDialog Then
            PrintDialog1.ShowDialog()
        End If

        ' ShowDialog is modal, so the restore steps below run only after the preview window is
        ' closed.
        PrintPreviewDialog2.ShowDialog()

        If AppStatus < 10 Then AppStatus = 0

        ' Puts the grid back into application mode and re-enables the timer that was stopped at
        ' the start.
        PrintType = ptApplication
        ResetGameGridView(True)
        ClearFields()
        EnableInputObjects(False)

        Cursor = Cursors.Default
        If Me.Visible Then
            StatusStrip1.Items(0).Text = "Ready"
        End If
        TimerAutoHide.Enabled = True
    End Sub

    ''' <summary>
    ''' Runs once per page. MultiPagesCount picks the gridGameSettings row being printed, mRow is
    ''' the next GameGrid row to draw, and newpage says the header block must be drawn. Every call
    ''' rebuilds GameGrid from dataGridMain for that parcours.
    ''' </summary>
    Private Sub PrintDocument2_PrintPage(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument2.PrintPage
        Dim sf As New StringFormat(StringFormatFlags.LineLimit)
        sf.LineAlignment = StringAlignment.Center
        sf.Trimming = StringTrimming.EllipsisCharacter

        ' Rows start 80 units below the top margin, below the text lines drawn at top -10, +20 and
        ' +50.
        Dim Y As Integer = e.MarginBounds.Top + 80
        Dim cellBounds As Rectangle
        Dim X As Integer
        Dim rowHeight As Integer = 0
        Dim currentRow As DataGridViewRow
        Dim currentCell As DataGridViewCell
        Dim selPlayer As Integer = 0
        Dim strHeading As String
        Dim newParc As String = ""
        Dim ParcoursCompleted As Integer = 0

        ' Copies the current parcours' length, SPT, MPT and judge into the form's input boxes
        ' before GameValueCheck runs.
        If frmSettings.gridGameSettings.RowCount > 0 Then
            newParc = frmSettings.gridGameSettings(0, MultiPagesCount).Value

            txtLength.Text = frmSettings.gridGameSettings(1, MultiPagesCount).Value
            txtSPT.Text = frmSettings.gridGameSettings(2, MultiPagesCount).Value
            txtMPT.Text = frmSettings.gridGameSettings(3, MultiPagesCount).Value
            txtKeurmeester.Text = frmSettings.gridGameSettings(4, MultiPagesCount).Value
            labParcours.Text = newParc
            GameValueCheck(True, False)
        End If

        If Me.Visible Then
            StatusStrip1.Items(0).Text = "Loading..."
        End If
        ' GameGrid is refilled from scratch on every page, including continuation pages of the
        ' same parcours.
        GameGrid.Rows.Clear()

        selPlayer = 0

        ' The second word of the parcours name decides how each row's heading is built. With
        ' traject "A", class "G", group "s" and parcours "Vast Parcours", the heading is "A Gs
        ' Vast Parcours". This matches the names LoadPlayerInfoFromDatabase writes.
        Dim split As String() = labParcours.Text.Split(New Char() {" "c})

        For row As Integer = 0 To dataGridMain.RowCount - 1
            If split(1).Length = 1 Then
                ' A single character parcours name (V, C, G)
                strHeading = dataGridMain(ggColumnTraject, row).Value & " " & dataGridMain(ggColumnClass, row).Value & " " & dataGridMain(ggColumnParcours, row).Value
            Else
                ' A two character parcours name (Vs, Vc, Gs, Gc)
                strHeading = (dataGridMain(ggColumnTraject, row).Value & " " & dataGridMain(ggColumnClass, row).Value & dataGridMain(ggColumnGroup, row).Value & " " & dataGridMain(ggColumnParcours, row).Value)
            End If
            ' A row is taken only when its heading equals the settings name exactly. It is copied
            ' into the first GameGrid.ColumnCount columns in the same order.
            If strHeading = newParc Then
                GameGrid.Rows.Add()
                For Gcol As Integer = 0 To GameGrid.ColumnCount - 1
                    GameGrid.Item(Gcol, selPlayer).Value = dataGridMain.Item(Gcol, row).Value
                Next
                selPlayer = selPlayer + 1
            End If
        Next

        If Me.Visible Then
            StatusStrip1.Items(0).Text = "Sorting..."
        End If

        ' Get current column
        Dim currentColumn As Integer
        If GameGrid.SortedColumn Is Nothing Then
            currentColumn = 1
        Else
            currentColumn = GameGrid.SortedColumn.Index
        End If

        ' Sort on ranking
        SortOnRanking(False)

        ' newpage stays False only when the previous call finished a parcours without a page
        ' break. The next parcours therefore restarts at row 0 with a fresh header.
        If newpage = False And MultiPagesCount > 0 Then
            mRow = 0
            newpage = True
        End If

        If newpage = True Then
            If Me.Visible Then
                StatusStrip1.Items(0).Text = "Preparing preview..."
            End If

            ' The game logo is used by default and swapped for the app logo when the game is not a
            ' competition. Each image is disposed after drawing, which releases the file FromFile
            ' opened.
            Dim logoimgSynelor As Image = Image.FromFile(IO.Path.Combine(Application.StartupPath, "data", "gamelogo.png"))
            If frmSettings.chkCompetitionGame.Checked = False Then
                logoimgSynelor.Dispose()
                logoimgSynelor = Image.FromFile(IO.Path.Combine(Application.StartupPath, "data", "applogo.png"))
            End If

            ' The logo is right-aligned to the right margin, 50 units above the top margin.
            Dim drawPoint As New Point(e.MarginBounds.Right - logoimgSynelor.Width, e.MarginBounds.Top - 50)
            e.Graphics.DrawImage(logoimgSynelor, drawPoint)
            logoimgSynelor.Dispose()

            drawPoint = New Point(e.MarginBounds.Left, e.MarginBounds.Top - 10)
            Dim strAddline As String = ""
            If frmSettings.chkCompetitionGame.Checked = False Then
                strAddline = "  |  Fun wedstrijd"
            End If
            e.Graphics.DrawString(frmSettings.txtOrganizer.Text & "  |  " & frmSettings.txtGameLocation.Text & "  |  " & frmSettings.txtGameDate.Text & strAddline,
                labSPT.Font, Brushes.DarkBlue, drawPoint)

            ' Title lines: the print type decides whether a startlist title or the parcours name
            ' with judge and game values is drawn.
            drawPoint.Y = e.MarginBounds.Top + 20
            Select Case PrintType
                Case ptStartlist
                    e.Graphics.DrawString("Startlijst",
                        labSPT.Font, Brushes.Black, drawPoint)
                Case ptResults
                    ' The judge is appended only when the settings row has one.
                    If frmSettings.gridGameSettings.Item(4, MultiPagesCount).Value <> "" Then
                        e.Graphics.DrawString(frmSettings.gridGameSettings.Item(0, MultiPagesCount).Value & "  |  Keurmeester: " & frmSettings.gridGameSettings.Item(4, MultiPagesCount).Value,
                            labSPT.Font, Brushes.Black, drawPoint)
                    Else
                        e.Graphics.DrawString(frmSettings.gridGameSettings.Item(0, MultiPagesCount).Value, labSPT.Font, Brushes.Black, drawPoint)
                    End If

                    ' The entry percentage is shown only while it is below 100.
                    ParcoursCompleted = ParcoursCompleted2(newParc, "")
                    If ParcoursCompleted < 100 Then
                        strAddline = "  |  " & ParcoursCompleted & "% ingevoerd"
                    Else
                        strAddline = ""
                    End If

                    drawPoint.Y = e.MarginBounds.Top + 50
                    e.Graphics.DrawString("Lengte: " & frmSettings.gridGameSettings.Item(1, MultiPagesCount).Value & " meter  |  SPT: " & frmSettings.gridGameSettings.Item(2, MultiPagesCount).Value & " seconden  |  MPT: " & frmSettings.gridGameSettings.Item(3, MultiPagesCount).Value & " seconden" & strAddline,
                        labKeurmeester.Font, Brushes.DarkBlue, drawPoint)
            End Select

            ' Get app version
            Dim appVersion As String
            ' The build number is left out when it is zero, giving "v2.3" instead of "v2.3.1".
            If My.Application.Info.Version.Build = 0 Then
                appVersion = My.Application.Info.Description & "  v" & My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor
            Else
                appVersion = My.Application.Info.Description & "  v" & My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor & "." & My.Application.Info.Version.Build
            End If

            drawPoint.X = e.MarginBounds.Left
            ' The footer is drawn 30 units below the bottom margin.
            drawPoint.Y = e.MarginBounds.Bottom + 30
            e.Graphics.DrawString(appVersion & "  |  Copyright © 2025 - Voorbeeld Vereniging",
                        dataGridMain.Font, Brushes.Black, drawPoint)

            ' The header row is drawn from the cells of row mRow, using their widths and
            ' visibility. An mRow above the row count resets to 0. An mRow equal to the row count
            ' is logged and lowered to the last row.
            If GameGrid.RowCount > 0 Then
                If mRow > GameGrid.RowCount Then mRow = 0
                If mRow > GameGrid.RowCount - 1 Then
                    WriteLogging(cSyslogError, "Error; mRow value to high (" & mRow & "), lowering to max (" & GameGrid.RowCount - 1 & ")", "JalmeRix.Log", MessageBoxIcon.None, MessageBoxButtons.OK, False)
                    mRow = GameGrid.RowCount - 1
                End If

                currentRow = GameGrid.Rows(mRow)

                X = e.MarginBounds.Left
                For Each currentCell In currentRow.Cells
                    If currentCell.Visible = False Then
                        ' Skip hidden columns
                    Else
                        ' Widths scale with PrintZoom as a percent, and the handler, dog and time
                        ' columns get 20 extra units. A cell 80 wide at zoom 125 becomes 100, or
                        ' 120 in those three columns.
                        If currentCell.ColumnIndex = ggColumnHandler Or currentCell.ColumnIndex = ggColumnDog Or currentCell.ColumnIndex = ggColumnTime Then
                            cellBounds = New Rectangle(X, Y, (currentCell.Size.Width * (ConfigData.PrintZoom / 100)) + 20, currentCell.Size.Height)
                        Else
                            cellBounds = New Rectangle(X, Y, currentCell.Size.Width * (ConfigData.PrintZoom / 100), currentCell.Size.Height)
                        End If
                        ' Paint the cell background gray.
                        e.Graphics.FillRectangle(Brushes.LightGray, cellBounds)
                        ' Draw a dark gray rectangle around the cell.
                        e.Graphics.DrawRectangle(Pens.DarkGray, cellBounds)

                        ' Set the alignment of sf StringFormat to match the cell.
                        Select Case GameGrid.Columns(currentCell.ColumnIndex).DefaultCellStyle.Alignment
                            ' Right-aligned text moves 1 unit left and left-aligned text 2 units
                            ' right, keeping it off the cell border.
                            Case DataGridViewContentAlignment.MiddleRight, DataGridViewContentAlignment.BottomRight
                                sf.Alignment = StringAlignment.Far
                                cellBounds.Offset(-1, 0)
                            Case DataGridViewContentAlignment.MiddleCenter,
                                DataGridViewContentAlignment.BottomCenter
                                sf.Alignment = StringAlignment.Center
                            Case Else
                                sf.Alignment = StringAlignment.Near
                                cellBounds.Offset(2, 0)
                        End Select

                        ' Draw the header strings into the cell.
                        e.Graphics.DrawString(GameGrid.Columns(currentCell.ColumnIndex).HeaderText,
                            GameGrid.Font, Brushes.Black, cellBounds, sf)

                        ' Track the maximum height of this row.
                        X = X + cellBounds.Width
                        rowHeight = Math.Max(rowHeight, cellBounds.Height)
                    End If
                Next

                ' Increment to the next row top.
                Y = Y + rowHeight
            End If

            ' Draw the rows.
            newpage = False

            For rowIndex As Integer = mRow To GameGrid.RowCount - 1
                If GameGrid.Rows(rowIndex).IsNewRow Then Exit For

                ' Cancelled players (value "1") are not drawn and do not advance mRow.
                If GameGrid.Item(ggColumnCancelled, rowIndex).Value = "1" Then
                    ' Skip cancelled players
                Else
                    currentRow = GameGrid.Rows(rowIndex)
                    X = e.MarginBounds.Left

                    ' Reset the row height
                    rowHeight = 0

                    For Each currentCell In currentRow.Cells
                        If currentCell.Visible = False Then
                            ' Skip hidden columns
                        Else
                            If currentCell.ColumnIndex = ggColumnHandler Or currentCell.ColumnIndex = ggColumnDog Or currentCell.ColumnIndex = ggColumnTime Then
                                cellBounds = New Rectangle(X, Y, (currentCell.Size.Width * (ConfigData.PrintZoom / 100)) + 20, currentCell.Size.Height)
                            Else
                                cellBounds = New Rectangle(X, Y, currentCell.Size.Width * (ConfigData.PrintZoom / 100), currentCell.Size.Height)
                            End If
                            ' Paint the cell background white.
                            e.Graphics.FillRectangle(Brushes.White, cellBounds)
                            ' Draw a dark gray rectangle around the cell.
                            e.Graphics.DrawRectangle(Pens.DarkGray, cellBounds)

                            ' Set the alignment of sf StringFormat to match the cell.
                            Select Case GameGrid.Columns(currentCell.ColumnIndex).DefaultCellStyle.Alignment
                                Case DataGridViewContentAlignment.MiddleRight, DataGridViewContentAlignment.BottomRight
                                    sf.Alignment = StringAlignment.Far
                                    cellBounds.Offset(-1, 0)
                                Case DataGridViewContentAlignment.MiddleCenter, DataGridViewContentAlignment.BottomCenter
                                    sf.Alignment = StringAlignment.Center
                                Case Else
                                    sf.Alignment = StringAlignment.Near
                                    cellBounds.Offset(2, 0)
                            End Select

                            ' Draw the string into the cell.
                            If PrintType <> ptStartlist And GameGrid.Item(ggColumnPoints, rowIndex).Value = "0" Then
                                e.Graphics.DrawString(currentCell.FormattedValue.ToString(), GameGrid.Font, Brushes.DarkGray, cellBounds, sf)
                            Else
                                e.Graphics.DrawString(currentCell.FormattedValue.ToString(), GameGrid.Font, Brushes.Black, cellBounds, sf)
                            End If

                            ' Track the maximum height of this row.
                            X = X + cellBounds.Width
                            rowHeight = Math.Max(rowHeight, cellBounds.Height)
                        End If
                    Next

                    ' Increment to the next row top.
                    Y = Y + rowHeight
                    ' Records the next row so a continuation page resumes there.
                    mRow = rowIndex + 1

                    ' If more lines exist, print another page.
                    If Y + rowHeight > e.MarginBounds.Bottom And mRow < GameGrid.RowCount Then
                        e.HasMorePages = True
                        newpage = True
                        Exit Sub
                    End If
                End If
            Next
        End If

        ' Each finished parcours moves on to the next, so every parcours starts on its own page.
        ' Pages are requested until MultiPagesCount reaches NumberOfGames.
        MultiPagesCount += 1

        If MultiPagesCount = NumberOfGames Then
            e.HasMorePages = False
        Else
            e.HasMorePages = True
        End If
    End Sub

    ''' <summary>
    ''' Resets the paging state before every print or preview run, so a second run starts again at
    ''' the first parcours and row 0.
    ''' </summary>
    Private Sub PrintDocument2_BeginPrint(sender As Object, e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument2.BeginPrint
        MultiPagesCount = 0
        mRow = 0
        newpage = True
        PrintPreviewDialog1.PrintPreviewControl.StartPage = 0
        PrintPreviewDialog1.PrintPreviewControl.Zoom = 1
    End Sub

    Private Sub WedstrijdDataToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles WedstrijdDataToolStripMenuItem.Click
        ' The auto-hide timer is paused while the import dialog is open.
        TimerAutoHide.Enabled = False

        ' The inventory file is written and read back whether or not the import succeeded. The
        ' parcours list is rebuilt only on success.
        If frmImport.ShowDialog() = DialogResult.OK Then
            ClearFields()
            Dim loadSuccess As Boolean = ImportPlayerData()
            WriteInventoryDBFile(False, "")
            ReadInventoryDBFile("")
            If loadSuccess Then
                LoadPlayerInfoFromDatabase()
            End If
        End If

        TimerAutoHide.Enabled = True
    End Sub

    Private Sub DatabaseToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles DatabaseToolStripMenuItem1.Click
        ' Opening a database puts the form into startlist mode with the points hidden. The chosen
        ' file is read and the parcours list is rebuilt from it.
        If OpenImportFile.ShowDialog() = DialogResult.OK Then
            PrintType = ptStartlist
            ResetGameGridView(False)
            ClearFields()
            EnableInputObjects(False)
            HideGameGridPoints(True)
            WriteInventoryDBFile(True, "")
            ReadInventoryDBFile(OpenImportFile.FileName)
            LoadPlayerInfoFromDatabase()
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds gridGameSettings with three parcours rows for each distinct group, all with zero
    ''' length, SPT and MPT. The group is traject plus class, with the group letter added for
    ''' classes other than V and C. Returns False and leaves the settings untouched when
    ''' dataGridPlayers has no rows.
    ''' </summary>
    Public Function LoadPlayerInfoFromDatabase() As Boolean
        Dim iMaxGame As Integer = 0
        Dim GameExist As Boolean = False
        Dim tempGrp As String = ""

        'Search database for players
        If dataGridPlayers.RowCount > 0 Then
            frmSettings.gridGameSettings.Rows.Clear()

            For iCnt As Integer = 0 To dataGridPlayers.RowCount - 1
                If dataGridPlayers.Item(ggColumnStartNumber, iCnt).Value <> Nothing Then
                    If CInt(dataGridPlayers.Item(ggColumnStartNumber, iCnt).Value) > iMaxGame Then
                        iMaxGame = dataGridPlayers.Item(ggColumnStartNumber, iCnt).Value
                    End If

                    ' Classes V and C get no group letter, matching the single-character case
                    ' PrintPage uses when it builds headings.
                    If dataGridPlayers(ggColumnClass, iCnt).Value = "V" Or dataGridPlayers(ggColumnClass, iCnt).Value = "C" Then
                        tempGrp = dataGridPlayers(ggColumnTraject, iCnt).Value & " " & dataGridPlayers(ggColumnClass, iCnt).Value
                    Else
                        tempGrp = dataGridPlayers(ggColumnTraject, iCnt).Value & " " & dataGridPlayers(ggColumnClass, iCnt).Value & dataGridPlayers(ggColumnGroup, iCnt).Value
                    End If

                    ' Fill the gridGameSettings grid
                    GameExist = False
                    ' A group counts as present when its "Vast Parcours" row exists, because all
                    ' three rows are always added together.
                    For iAnt As Integer = 0 To frmSettings.gridGameSettings.RowCount - 1
                        If frmSettings.gridGameSettings.Item(0, iAnt).Value.ToString = tempGrp & " Vast Parcours" Then
                            GameExist = True
                            Exit For
                        End If
                    Next
                    If GameExist = False Then
                        ' Splitting "name;0;0;0;" on ";" gives five values: the name, three zeros,
                        ' and an empty fifth cell, which PrintPage reads as no judge.
                        Dim sArray As String() = (tempGrp & " Vast Parcours;0;0;0;").Split(";")
                        frmSettings.gridGameSettings.Rows.Add(sArray)
                        sArray = (tempGrp & " Numbered Hoops;0;0;0;").Split(";")
                        frmSettings.gridGameSettings.Rows.Add(sArray)
                        sArray = (tempGrp & " Gevarieerd Parcours;0;0;0;").Split(";")
                        frmSettings.gridGameSettings.Rows.Add(sArray)
                    End If
                End If
            Next
            LoadPlayerInfoFromDatabase = True
            ClearFields()
        Else
            LoadPlayerInfoFromDatabase = False
        End If
    End Function

    ''' <summary>
    ''' Only runs when the first GameGrid row has class "V". It first triggers the parcours result
    ''' print, then prints a day ranking sorted by championship through PrintDocument1. Afterwards
    ''' every game is recalculated and the grid goes back to application mode.
    ''' </summary>
    Private Sub PrintVeteranenDaguitslagToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PrintVeteranenDaguitslagToolStripMenuItem.Click
        If GameGrid.Item(ggColumnClass, 0).Value = "V" Then
            PrintParcoursUitslagToolStripMenuItem.PerformClick()

            ' The day ranking is printed only when GameGrid still has rows after the parcours
            ' print.
            If GameGrid.RowCount > 0 Then
                TimerAutoHide.Enabled = False
                UpdateGameGrid()
                If AppStatus < 10 Then AppStatus = 2

                Me.Cursor = Cursors.WaitCursor

                ' Calculate points for the current parcours
                RecalcCurrentGame()

                PrintType = ptResultsVeterans

                ' Sort on championship ranking
                SortOnChampionship(False, False, True, False)

                If Me.Visible Then
                    StatusStrip1.Items(0).Text = "Printing..."
                End If

                ResetGameGridView(True)

                PrintDocument1.DefaultPageSettings.Landscape = True
                If ConfigData.SelectPrinterDialog Then
                    PrintDialog1.ShowDialog()
                End If

                PrintPreviewDialog1.ShowDialog()

                ' AppStatus is restored to 0 only if it was below 10, as in the results print.
                If AppStatus < 10 Then AppStatus = 0

                PrintType = ptApplication
                ResetGameGridView(True)
                RecalcAllGame(True)
                EnableInputObjects(False)
                ClearFields()

                Me.Cursor = Cursors.Default
                If Me.Visible Then
                    StatusStrip1.Items(0).Text = "Ready"
                End If
                TimerAutoHide.Enabled = True
            End If
        Else
            MsgBox("Selecteer een Veteranen parcours en print de daguitslage via deze optie")
        End If
    End Sub

End Class
