' Prints the grid of one parcours (start list, results, veterans or championship views) through a
' paged print document, and handles the menus that open the print, about and settings dialogs. A
' print job sets PrintType, shows or hides grid columns with ResetGameGridView, sorts the grid,
' and opens the preview. The preview raises BeginPrint, which resets mRow and newpage, and then
' PrintPage once per page. PrintPage uses mRow to carry the next row to print from one page to the
' next. After the preview closes, the caller restores application mode, the entry columns and the
' start-number sort.
Imports System.IO
Imports System.ComponentModel

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns the current user's Documents folder through Environment.GetFolderPath.
    ''' </summary>
    Function GetDocsDataPath() As String
        Return System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
    End Function

    ''' <summary>
    ''' Draws one page. When newpage is set, it first draws the logo, the event line, a title that
    ''' depends on PrintType, the footer and the column headers. It then draws the rows from mRow
    ''' onward until the page is full. Column widths come from the on-screen cell sizes, scaled by
    ''' ConfigData.PrintZoom.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(sender As Object, e As Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' LineLimit draws only whole lines that fit, and text that is too long ends in an
        ' ellipsis. This one format object is shared by every cell, so its Alignment is set again
        ' for each cell.
        Dim format As New StringFormat(StringFormatFlags.LineLimit)
        format.LineAlignment = StringAlignment.Center
        format.Trimming = StringTrimming.EllipsisCharacter

        ' Only print from the current row
        Dim counter As Integer

        ' The header row starts 80 pixels below the top margin, which leaves room for the logo and
        ' the title lines drawn between Top-50 and Top+50.
        Dim top As Integer = e.MarginBounds.Top + 80

        Dim cellBounds As Rectangle
        Dim left As Integer
        Dim width As Integer

        Dim maxRowHeight As Integer = 0

        Dim currentRow As DataGridViewRow

        Dim ParcoursCompleted As Integer = 0
        ' The application icon is the default logo. It is replaced below only when gamelogo.png
        ' exists and a competition or championship game is selected in settings.
        Dim LogoImage As Image = My.Resources.appicon
        Dim drawPoint As Point
        Dim t As String

        If newpage Then
            'Print parcours information
            If File.Exists(Application.StartupPath & "\data\gamelogo.png") Then
                If frmSettings.chkCompetitionGame.Checked = True Or frmSettings.chkChampionshipGame.Checked = True Then
                    LogoImage = Image.FromFile(IO.Path.Combine(Application.StartupPath, "data", "gamelogo.png"))
                End If
            End If
            drawPoint = New Point(e.MarginBounds.Right - LogoImage.Width, e.MarginBounds.Top - 50)
            e.Graphics.DrawImage(LogoImage, drawPoint)
            ' The logo is drawn only once per page, so it is disposed right after drawing.
            LogoImage.Dispose()
            t = ""
            ' Games that are not competition games get an extra suffix on the event line.
            If frmSettings.chkCompetitionGame.Checked = False Then t = "  |  Fun wedstrijd"
            drawPoint = New Point(e.MarginBounds.Left, e.MarginBounds.Top - 10)
            e.Graphics.DrawString(frmSettings.txtOrganizer.Text & "  |  " & frmSettings.txtGameLocation.Text & "  |  " & frmSettings.txtGameDate.Text & t, labSPT.Font, Brushes.DarkBlue, drawPoint)

            drawPoint.Y = e.MarginBounds.Top + 20
            Select Case PrintType
                Case ptStartlist
                    e.Graphics.DrawString("Startlijst", labSPT.Font, Brushes.Black, drawPoint)
                Case ptResults 'Output Parcours results
                    If txtKeurmeester.Text <> "" Then
                        e.Graphics.DrawString(comboGame.Text & "  |  Keurmeester: " & txtKeurmeester.Text, labSPT.Font, Brushes.Black, drawPoint)
                    Else
                        e.Graphics.DrawString(comboGame.Text, labSPT.Font, Brushes.Black, drawPoint)
                    End If

                    ' ParcoursCompleted2 returns a completion percentage. Below 100 it is appended
                    ' to the length/SPT/MPT line, e.g. 75 gives "75% ingevoerd".
                    ParcoursCompleted = ParcoursCompleted2(comboGame.Text, "")
                    If ParcoursCompleted < 100 Then t = ParcoursCompleted & "% ingevoerd" Else t = ""
                    drawPoint.Y = e.MarginBounds.Top + 50
                    e.Graphics.DrawString("Lengte: " & txtLength.Text & " meter  |  SPT: " & txtSPT.Text & " seconden  |  MPT: " & txtMPT.Text & " seconden" & t, labKeurmeester.Font, Brushes.DarkBlue, drawPoint)

                Case ptResultsChampionshipStartlist
                    ' Championship titles take the traject, class and group from the first grid
                    ' row, so every printed row is assumed to share them.
                    e.Graphics.DrawString(GameGrid(ggColumnTraject, 0).Value & " " & GameGrid(ggColumnClass, 0).Value & " " & GameGrid(ggColumnGroup, 0).Value & "  |  NK Finale wedstrijd startlijst / tussenstand", labSPT.Font, Brushes.Black, drawPoint)
                Case ptResultsChampionship
                    e.Graphics.DrawString(GameGrid(ggColumnTraject, 0).Value & " " & GameGrid(ggColumnClass, 0).Value & " " & GameGrid(ggColumnGroup, 0).Value & "  |  NK Uitslag", labSPT.Font, Brushes.Black, drawPoint)
                Case ptResultsVeterans
                    Dim sTitle As String()
                    ' The veterans title keeps the first four space-separated words and shortens
                    ' the second one to its first letter, e.g. "A Bcd E F" becomes "A B E F". The
                    ' game name must therefore have at least four words.
                    sTitle = comboGame.Text.Split(" ")
                    If txtKeurmeester.Text <> "" Then
                        e.Graphics.DrawString(sTitle(0) & " " & sTitle(1).Substring(0, 1) & " " & sTitle(2) & " " & sTitle(3) & "  |  Keurmeester: " & txtKeurmeester.Text, labSPT.Font, Brushes.Black, drawPoint)
                    Else
                        e.Graphics.DrawString(sTitle(0) & " " & sTitle(1).Substring(0, 1) & " " & sTitle(2) & " " & sTitle(3), labSPT.Font, Brushes.Black, drawPoint)
                    End If

                    ParcoursCompleted = ParcoursCompleted2(comboGame.Text, "")
                    If ParcoursCompleted < 100 Then t = ParcoursCompleted & "% ingevoerd" Else t = ""
                    drawPoint.Y = e.MarginBounds.Top + 50
                    e.Graphics.DrawString("Lengte: " & txtLength.Text & " meter  |  SPT: " & txtSPT.Text & " seconden  |  MPT: " & txtMPT.Text & " seconden" & t, labKeurmeester.Font, Brushes.DarkBlue, drawPoint)
            End Select

            'Print Footer
            If My.Application.Info.Version.Build = 0 Then
                ' A build number of 0 is left out, giving Major.Minor. Otherwise the footer shows
                ' Major.Minor.Build.
                t = My.Application.Info.Description & "  v" & My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor
            Else
                t = My.Application.Info.Description & "  v" & My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor & "." & My.Application.Info.Version.Build
            End If
            drawPoint.X = e.MarginBounds.Left
            drawPoint.Y = e.MarginBounds.Bottom + 30
            e.Graphics.DrawString(t & "  |   Copyright © 2025 - Synelor Hoopers Nederland", dataGridMain.Font, Brushes.Black, drawPoint)

            ' If mRow points past the last row, an error is logged and mRow is clamped to the last
            ' index, so Rows(mRow) cannot go out of range.
            If mRow > GameGrid.RowCount - 1 Then
                WriteLogging(cSyslogError, "Error; mRow value to high (" & mRow & "), lowering to max (" & GameGrid.RowCount - 1 & ")", "JalmeRix.Log", MessageBoxIcon.None, MessageBoxButtons.OK, False)
                mRow = GameGrid.RowCount - 1
            End If
            currentRow = GameGrid.Rows(mRow)
            left = e.MarginBounds.Left


            'Output the column headers
            For Each cell As DataGridViewCell In currentRow.Cells
                If cell.Visible Then
                    ' Handler, dog, time and titles columns get 20 extra pixels after zoom
                    ' scaling. For example, a 100 px cell at PrintZoom 80 prints 100 px wide,
                    ' while other columns print 80 px wide.
                    If cell.ColumnIndex = ggColumnHandler Or cell.ColumnIndex = ggColumnDog Or cell.ColumnIndex = ggColumnTime Or cell.ColumnIndex = ggColumnTitles Then
                        width = CInt(cell.Size.Width * (ConfigData.PrintZoom / 100)) + 20
                        cellBounds = New Rectangle(left, top,
                                                   width, cell.Size.Height)
                    Else
                        width = cell.Size.Width * (ConfigData.PrintZoom / 100)
                        cellBounds = New Rectangle(left, top,
                                                   width, cell.Size.Height)
                    End If


                    'Print Column Header Background
                    e.Graphics.FillRectangle(Brushes.LightGray, cellBounds)
                    e.Graphics.DrawRectangle(Pens.DarkGray, cellBounds)

                    'Select the format for the destination cell
                    Select Case GameGrid.Columns(cell.ColumnIndex).DefaultCellStyle.Alignment
                        Case DataGridViewContentAlignment.MiddleRight,
                            DataGridViewContentAlignment.BottomRight
                            format.Alignment = StringAlignment.Far
                            ' Right-aligned text is nudged 1 px left and left-aligned text 2 px
                            ' right, as padding. The background is already filled, and the width
                            ' is unchanged, so the columns still line up.
                            cellBounds.Offset(-1, 0)
                        Case DataGridViewContentAlignment.MiddleCenter,
                            DataGridViewContentAlignment.BottomCenter
                            format.Alignment = StringAlignment.Center
                        Case Else
                            format.Alignment = StringAlignment.Near
                            cellBounds.Offset(2, 0)
                    End Select

                    'Print specified columns
                    e.Graphics.DrawString(GameGrid.Columns(cell.ColumnIndex).HeaderText, GameGrid.Font,
                         Brushes.Black, cellBounds, format)

                    'Move the left edge for the next column
                    left += cellBounds.Width

                    'Note the tallest cell height in the row
                    maxRowHeight = Math.Max(maxRowHeight, cellBounds.Height)

                End If
            Next


            ' The rows start below the tallest header cell.
            top += maxRowHeight
        End If

        ' Reset NewPage (might be set after a page break)
        newpage = False



        ' Starts at mRow, which is 0 on the first page and the first unprinted row on later pages.
        ' The new-row placeholder ends the loop.
        For counter = mRow To GameGrid.RowCount - 1
            If GameGrid.Rows(counter).IsNewRow Then Exit For

            ' Cancelled rows (value "1") are skipped, except on the start list, where they are
            ' printed struck through.
            If GameGrid(ggColumnCancelled, counter).Value <> "1" Or PrintType = ptStartlist Then
                ' The championship results print only rows whose qualifier is "NK". Every other
                ' print type takes every remaining row.
                If PrintType <> ptResultsChampionship Or (PrintType = ptResultsChampionship And GameGrid(ggColumnQualifier, counter).Value = "NK") Then
                    currentRow = GameGrid.Rows(counter)
                    left = e.MarginBounds.Left
                    maxRowHeight = 0

                    'Print each visible cell
                    For Each cell As DataGridViewCell In currentRow.Cells

                        If cell.Visible Then
                            If cell.ColumnIndex = ggColumnHandler Or cell.ColumnIndex = ggColumnDog Or cell.ColumnIndex = ggColumnTime Or cell.ColumnIndex = ggColumnTitles Then
                                width = CInt(cell.Size.Width * (ConfigData.PrintZoom / 100)) + 20
                                cellBounds = New Rectangle(left, top, width, cell.Size.Height)
                            Else
                                width = CInt(cell.Size.Width * (ConfigData.PrintZoom / 100))
                                cellBounds = New Rectangle(left, top, width, cell.Size.Height)
                            End If

                            ' Data cells get a white background and the same gray border as the
                            ' headers.
                            e.Graphics.FillRectangle(Brushes.White, cellBounds)
                            e.Graphics.DrawRectangle(Pens.DarkGray, cellBounds)

                            'Select the format for the destination cell
                            Select Case GameGrid.Columns(cell.ColumnIndex).DefaultCellStyle.Alignment
                                Case DataGridViewContentAlignment.MiddleRight,
                                    DataGridViewContentAlignment.BottomRight
                                    format.Alignment = StringAlignment.Far
                                    cellBounds.Offset(-1, 0)
                                Case DataGridViewContentAlignment.MiddleCenter,
                                    DataGridViewContentAlignment.BottomCenter
                                    format.Alignment = StringAlignment.Center
                                Case Else
                                    format.Alignment = StringAlignment.Near
                                    cellBounds.Offset(2, 0)
                            End Select

                            'Print specified columns
                            If PrintType <> ptStartlist And PrintType <> ptResultsChampionshipStartlist And GameGrid(ggColumnPoints, counter).Value = "0" Then
                                e.Graphics.DrawString(cell.FormattedValue.ToString, GameGrid.Font, Brushes.DarkGray, cellBounds, format)
                            Else
                                e.Graphics.DrawString(cell.FormattedValue.ToString, GameGrid.Font, Brushes.Black, cellBounds, format)
                                labStrikethrough.Font = New Font(GameGrid.Font, FontStyle.Strikeout)
                                ' On the start list, a cancelled row draws its text a second time
                                ' in a gray strikeout font over the black text.
                                If PrintType = ptStartlist And GameGrid(ggColumnCancelled, counter).Value = "1" Then
                                    e.Graphics.DrawString(cell.FormattedValue.ToString, labStrikethrough.Font, Brushes.Gray, cellBounds, format)
                                End If
                            End If

                            'Move the left edge for the next column
                            left += cellBounds.Width

                            'Note the tallest cell height in the row
                            maxRowHeight = Math.Max(maxRowHeight, cellBounds.Height)

                        End If


                    Next

                    'Move the top of the area to the next row
                    top += maxRowHeight

                    'Check to see if the next row will fit on the page
                    mRow = counter + 1
                    ' mRow is moved past the row just drawn before the fit check, so the next page
                    ' resumes there. The check estimates the next row's height from the row just
                    ' drawn. It stops the page only when rows remain, which sets HasMorePages and
                    ' newpage so the next page draws its headers again.
                    If top + maxRowHeight > e.MarginBounds.Bottom And mRow < GameGrid.RowCount Then
                        'No room for the next row.
                        ' Set HasMorePages to True and then exit
                        e.HasMorePages = True
                        newpage = True
                        Exit Sub
                    End If

                End If
            End If

        Next

        ' This line is reached only on the last page, because earlier pages leave the method when
        ' they break. The player combo is then rebuilt from the grid's current rows.
        FillPlayerCombo()

    End Sub

    ''' <summary>
    ''' Runs when a print or preview job starts. Resetting mRow and newpage makes every render begin
    ''' at row 0 with headers.
    ''' </summary>
    Private Sub PrintDocument1_BeginPrint(sender As Object, e As Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint

        mRow = 0
        newpage = True

        ' A start list leaves the stored runs as they are.
        If PrintType <> ptStartlist Then RecalcCurrentGame()

        ' The preview opens on the first page at 100% zoom.
        PrintPreviewDialog1.PrintPreviewControl.StartPage = 0
        PrintPreviewDialog1.PrintPreviewControl.Zoom = 1.0
    End Sub

    ''' <summary>
    ''' The license timer is paused while the about dialog is open. A status below 10 is set to 2
    ''' for the duration and to 0 afterward. Statuses of 10 and up are left as they are.
    ''' </summary>
    Private Sub AboutToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AboutToolStripMenuItem.Click

        If AppStatus < 10 Then AppStatus = 2
        TimerLicense.Enabled = False
        frmAbout.ShowDialog()

        ' A status of 100 after the dialog opens settings on tab index 3 and then sets the status
        ' to 0. A status above 100 closes the main form.
        If (AppStatus = 100) Then
            frmSettings.TabControl1.SelectedIndex = 3
            frmSettings.ShowDialog()
            AppStatus = 0
        End If

        If AppStatus > 100 Then Me.Close()
        TimerLicense.Enabled = True
        If AppStatus < 10 Then AppStatus = 0
    End Sub

    ''' <summary>
    ''' Does nothing on an empty grid. Otherwise it recalculates, sorts by ranking, shows the result
    ''' columns in landscape and opens the preview, which drives BeginPrint and PrintPage. Afterward
    ''' it returns to application mode and the start-number sort. The auto-hide timer is off for the
    ''' whole print.
    ''' </summary>
    Private Sub PrintParcoursUitslag()

        If GameGrid.RowCount > 0 Then
            TimerAutoHide.Enabled = False
            UpdateGameGrid()
            If AppStatus < 10 Then AppStatus = 2
            Me.Cursor = Cursors.WaitCursor
            RecalcCurrentGame()
            If Me.Visible Then StatusStrip1.Items(0).Text = "Sorting..."

            Dim saveSortOn As Integer
            ' With no sorted column the value falls back to index 1.
            If GameGrid.SortedColumn Is Nothing Then
                saveSortOn = 1
            Else
                saveSortOn = GameGrid.SortedColumn.Index
            End If

            SortOnRanking(False)

            If Me.Visible Then StatusStrip1.Items(0).Text = "Printing..."
            ' PrintType is still the print mode here, so ResetGameGridView shows ranking instead
            ' of the cancelled column. The later call, after PrintType becomes ptApplication,
            ' reverses that.
            ResetGameGridView(True)
            PrintDocument1.DefaultPageSettings.Landscape = True
            ' The printer dialog appears only when the setting asks for it. Its result is not
            ' checked, and the preview opens either way.
            If ConfigData.SelectPrinterDialog Then PrintDialog1.ShowDialog()
            PrintPreviewDialog1.ShowDialog()
            If AppStatus < 10 Then AppStatus = 0
            PrintType = ptApplication
            ResetGameGridView(True)
            SortOnStartnumber(False)
            Me.Cursor = Cursors.Default
            If Me.Visible Then StatusStrip1.Items(0).Text = "Ready"
            TimerAutoHide.Enabled = True
        End If


    End Sub
    ''' <summary>
    ''' Handles both the menu item and the print button. Both print the plain results, not a
    ''' combined group.
    ''' </summary>
    Private Sub PrintParcoursUitslagToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PrintParcoursUitslagToolStripMenuItem.Click, butPrint.Click
        PrintType = ptResults
        PrintCombinedGroup = False
        PrintParcoursUitslag()

    End Sub

    ''' <summary>
    ''' Acts only when AppStatus is exactly 2. It copies into GameGrid, column by column, each
    ''' dataGridMain row whose parcours value equals that of the first row. This assumes both grids
    ''' use the same column indexes.
    ''' </summary>
    Private Sub LoadPlayerlist()
        Dim gridRow = 0
        If AppStatus = 2 Then


            GameGrid.Rows.Clear()

            For drow As Integer = 0 To dataGridMain.RowCount - 1
                Dim ProgLevel As String = dataGridMain.Item(ggColumnParcours, drow).Value
                If ProgLevel = dataGridMain.Item(ggColumnParcours, 0).Value Then
                    GameGrid.Rows.Add()
                    For gcol As Integer = 0 To GameGrid.ColumnCount - 1
                        GameGrid(gcol, gridRow).Value = dataGridMain(gcol, drow).Value
                        ' This check runs after each column copy, so a cancelled row ends with
                        ' "Afgemeld" in its traject column whichever of the two columns comes
                        ' first.
                        If GameGrid(ggColumnCancelled, gridRow).Value = "1" Then GameGrid(ggColumnTraject, gridRow).Value = "Afgemeld"
                    Next
                    gridRow += 1

                End If
            Next

        End If
    End Sub
    ''' <summary>
    ''' cShow True shows the result columns and hides licence, traject, class and group. False does
    ''' the opposite, for a start-list view. The refused column also needs ConfigData.ShowRefused.
    ''' </summary>
    Public Sub ResetGameGridView(Optional cShow As Boolean = False)
        GameGrid.Columns(ggColumnRanking).Visible = cShow
        GameGrid.Columns(ggColumnLicenseID).Visible = Not cShow
        GameGrid.Columns(ggColumnTraject).Visible = Not cShow
        GameGrid.Columns(ggColumnClass).Visible = Not cShow
        GameGrid.Columns(ggColumnGroup).Visible = Not cShow
        GameGrid.Columns(ggColumnTime).Visible = cShow
        GameGrid.Columns(ggColumnPF).Visible = cShow
        GameGrid.Columns(ggColumnF).Visible = cShow
        GameGrid.Columns(ggColumnW).Visible = cShow And ConfigData.ShowRefused
        GameGrid.Columns(ggColumnVak).Visible = cShow
        GameGrid.Columns(ggColumnML).Visible = cShow
        GameGrid.Columns(ggColumnDisk).Visible = cShow
        GameGrid.Columns(ggColumnPoints).Visible = cShow
        GameGrid.Columns(ggColumnTitles).Visible = cShow

        ' PrintType then overrides the ranking, cancelled and time-fault columns. Only application
        ' mode shows the cancelled column. Time faults appear only on non-start-list prints.
        If PrintType = ptApplication Then
            GameGrid.Columns(ggColumnRanking).Visible = False
            GameGrid.Columns(ggColumnCancelled).Visible = True
            GameGrid.Columns(ggColumnTimeFault).Visible = False
        Else
            GameGrid.Columns(ggColumnRanking).Visible = True
            GameGrid.Columns(ggColumnCancelled).Visible = False
            If PrintType = ptStartlist Then
                GameGrid.Columns(ggColumnTimeFault).Visible = False
            Else
                GameGrid.Columns(ggColumnTimeFault).Visible = True
            End If
        End If
        ' Auto-resizing here sets the cell sizes that PrintPage scales into printed column widths.
        GameGrid.AutoResizeColumns()
    End Sub
    ''' <summary>
    ''' Shows or hides only the scoring and cancelled columns. It leaves ranking and the identity
    ''' columns alone.
    ''' </summary>
    Public Sub HideGameGridPoints(cShow As Boolean)
        GameGrid.Columns(ggColumnTime).Visible = cShow
        GameGrid.Columns(ggColumnPF).Visible = cShow
        GameGrid.Columns(ggColumnF).Visible = cShow
        GameGrid.Columns(ggColumnW).Visible = cShow And ConfigData.ShowRefused
        GameGrid.Columns(ggColumnCancelled).Visible = cShow
        GameGrid.Columns(ggColumnVak).Visible = cShow
        GameGrid.Columns(ggColumnDisk).Visible = cShow
        GameGrid.Columns(ggColumnML).Visible = cShow
        GameGrid.Columns(ggColumnPoints).Visible = cShow
        GameGrid.Columns(ggColumnTitles).Visible = cShow
    End Sub

    ''' <summary>
    ''' ClearFields empties GameGrid first. When the main grid has rows, it loads the first
    ''' parcours, hides the result columns, sorts by start number and previews. It then clears again
    ''' and returns to application mode.
    ''' </summary>
    Private Sub PrintStartLijstToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PrintStartLijstToolStripMenuItem.Click
        ClearFields()
        If dataGridMain.RowCount > 0 Then
            TimerAutoHide.Enabled = False
            If AppStatus < 10 Then AppStatus = 2
            LoadPlayerlist()

            PrintType = ptStartlist
            ResetGameGridView(False)
            SortOnStartnumber(True)
            PrintDocument1.DefaultPageSettings.Landscape = True
            PrintPreviewDialog1.ShowDialog()
            If AppStatus < 10 Then AppStatus = 0
            ClearFields()
            FillCombos()
            PrintType = ptApplication
            ResetGameGridView(True)
            TimerAutoHide.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Resets the entry controls and the parcours progress, disables the parcours fields, empties
    ''' GameGrid and refills the combos. A parcours must then be chosen again before entry.
    ''' </summary>
    Public Sub ClearFields()
        PlayerIndex = 0
        comboGame.Items.Clear()
        txtLength.Text = ""
        txtSPT.Text = ""
        txtMPT.Text = ""
        txtKeurmeester.Text = ""
        txtLength.Enabled = False
        txtSPT.Enabled = False
        txtMPT.Enabled = False
        txtKeurmeester.Enabled = False

        comboPlayer.Items.Clear()
        txtTime.Text = ""
        nudParcoursFault.Value = 0
        nudFault.Value = 0
        nudRefused.Value = 0
        chkDisc.Checked = False
        chkVak.Checked = False
        chkML.Checked = False
        txtPoints.Text = ""


        labParcoursProgress.Text = "Parcours ingevoerd:"
        ProgressBarParcours.Value = 0

        labGameListStatus.Visible = False
        GameGrid.Rows.Clear()

        FillCombos()
        GameValueCheck(False, True)

    End Sub

    ''' <summary>
    ''' Opens settings on tab 3. A status of exactly 0 is set to 2 while the dialog is open.
    ''' Statuses below 10 return to 0 at the end.
    ''' </summary>
    Private Sub LicentieToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LicentieToolStripMenuItem.Click

        If AppStatus = 0 Then AppStatus = 2
        WriteLogging(cSyslogDebug, "Settings; Showing settings - License", "JalmeRix.Log", MessageBoxIcon.None, MessageBoxButtons.OK, False)
        ClearFields()

        frmSettings.TabControl1.SelectTab(3)
        ' On OK, the settings are applied, the input state is kept from txtTime.Enabled, and the
        ' games are recalculated. Status 4 recalculates all with True, disables input and clears
        ' the fields. Any other status recolors the grid.
        If frmSettings.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            AppSettingsOverride(False, False)
            EnableInputObjects(txtTime.Enabled)
            If AppStatus <> 4 Or AppStatus = 11 Then
                RecalcAllGame(False)
                RecalcCurrentGame()
                ColorCodingGrid(0)
            Else
                RecalcAllGame(True)
                EnableInputObjects(False)
                ClearFields()
            End If
            WriteLogging(cSyslogNotice, "App.Settings; Setting maximum values of NumUpDown objects", "JalmeRix.Log", MessageBoxIcon.None, MessageBoxButtons.OK, False)
            ' NumUpDown maxima are reset after the settings may have changed, and the scoring
            ' columns are shown again.
            SetNumUpDownValues()
            HideGameGridPoints(True)
        End If
        ' The checkbox follows the stored printer-dialog setting whether or not the dialog was
        ' confirmed.
        chkSelectPrinter.Checked = ConfigData.SelectPrinterDialog

        If AppStatus < 10 Then AppStatus = 0

    End Sub
    ''' <summary>
    ''' Follows the same flow as the license item but opens tab 0, and it does not clear the fields
    ''' before showing the dialog.
    ''' </summary>
    Private Sub InstellingenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles InstellingenToolStripMenuItem.Click
        If AppStatus = 0 Then AppStatus = 2
        WriteLogging(cSyslogDebug, "Settings; Showing settings - Settings", "JalmeRix.Log", MessageBoxIcon.None, MessageBoxButtons.OK, False)
        frmSettings.TabControl1.SelectTab(0)
        If frmSettings.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            AppSettingsOverride(False, False)
            EnableInputObjects(txtTime.Enabled)
            If AppStatus <> 4 Or AppStatus = 11 Then
                RecalcAllGame(False)
                RecalcCurrentGame()
                ColorCodingGrid(0)
            Else
                RecalcAllGame(True)
                EnableInputObjects(False)
                ClearFields()
            End If
            WriteLogging(cSyslogNotice, "App.Settings; Setting maximum values of NumUpDown objects", "JalmeRix.Log", MessageBoxIcon.None, MessageBoxButtons.OK, False)
            SetNumUpDownValues()
            HideGameGridPoints(True)
        End If
        chkSelectPrinter.Checked = ConfigData.SelectPrinterDialog
        If AppStatus < 10 Then AppStatus = 0
    End Sub

    ''' <summary>
    ''' Rebuilds the player combo as "start number - handler - dog", skipping rows without a start
    ''' number. PreviousPlayerIndex is reset to -1 before the first entry is selected.
    ''' </summary>
    Private Sub FillPlayerCombo()
        Dim player As String

        If GameGrid.RowCount > 0 Then
            comboPlayer.Items.Clear()
            ' BeginUpdate/EndUpdate keep the combo from redrawing after each added item.
            comboPlayer.BeginUpdate()
            PreviousPlayerIndex = -1
            For icnt = 0 To GameGrid.RowCount - 1
                player = GameGrid(ggColumnStartNumber, icnt).Value & " - " & GameGrid(ggColumnHandler, icnt).Value & " - " & GameGrid(ggColumnDog, icnt).Value
                ' Line feeds are removed so that multi-line cell values fit on one combo line.
                player = Replace(player, vbLf, "")
                If player <> Nothing And GameGrid(ggColumnStartNumber, icnt).Value <> "" Then
                    comboPlayer.Items.Add(player)
                End If
            Next
            comboPlayer.EndUpdate()
            If comboPlayer.Items.Count > 0 Then
                comboPlayer.SelectedIndex = 0
            End If
        End If
    End Sub

End Class
