Imports System.Drawing.Printing

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reloads the parcours shown in comboGame, which undoes what a print changed in GameGrid.
    ''' </summary>
    Private Sub ReloadShownParcours()
        ' Calls the selection handler directly so GameGrid is refilled for the selected parcours;
        ' with no selection (index -1) nothing is reloaded and GameGrid keeps what the print put
        ' in it.
        If comboGame.SelectedIndex >= 0 Then comboGame_SelectedIndexChanged(comboGame, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' The result of the shown parcours together with the other groups of its class (Gs and Gc
    ''' print as G), ranked on the points each run has in its own parcours.
    ''' </summary>
    Private Sub PrintGecombineerdeUitslagToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PrintGecombineerdeUitslagToolStripMenuItem.Click
        If GameGrid.RowCount = 0 Then Exit Sub
        UpdateGameGrid()
        EnableInputObjects(False)
        RecalcAllGame(False)
        ' iFirst is the dataGridMain row that the rows below are compared against; when it is
        ' negative, no row is added.
        Dim iFirst As Integer = FindMainRow(0)
        GameGrid.Rows.Clear()
        For iRow As Integer = 0 To dataGridMain.RowCount - 1
            ' The group column is not compared, so every entrant with the same traject, class and
            ' parcours as the reference row is added, whatever its group.
            If iFirst >= 0 AndAlso dataGridMain(ggColumnTraject, iRow).Value = dataGridMain(ggColumnTraject, iFirst).Value And dataGridMain(ggColumnClass, iRow).Value = dataGridMain(ggColumnClass, iFirst).Value And dataGridMain(ggColumnParcours, iRow).Value = dataGridMain(ggColumnParcours, iFirst).Value Then
                AddGameGridRow(iRow)
            End If
        Next
        PrintType = ptResultsCombinedGroup
        ' The flag is set only for the duration of PrintParcoursUitslag and cleared right after,
        ' so later prints do not see the combined mode.
        PrintCombinedGroup = True
        PrintParcoursUitslag()
        PrintCombinedGroup = False
        ReloadShownParcours()
    End Sub

    ''' <summary>
    ''' The NK prints of the shown parcours through PrintDocument1: PrintType 4 the result of the
    ''' NK entrants, PrintType 5 the start list with the standing so far; both in the order of the
    ''' championship standing.
    ''' </summary>
    Private Sub PrintChampionship(iPrintType As Integer)
        If GameGrid.RowCount = 0 Then Exit Sub
        ' The timer stays off for the whole print run so its tick cannot hide points in GameGrid
        ' while the pages are built; it is switched on again at the end.
        TimerAutoHide.Enabled = False
        UpdateGameGrid()
        EnableInputObjects(False)
        If AppStatus < 10 Then AppStatus = 2
        ' The second argument is True only for the results print, not for the start list.
        SortOnChampionship(False, iPrintType = ptResultsChampionship, True, True)
        PrintType = iPrintType
        ResetGameGridView(True)
        PrintDocument1.DefaultPageSettings.Landscape = True
        If ConfigData.SelectPrinterDialog Then PrintDialog1.ShowDialog()
        PrintPreviewDialog1.ShowDialog()
        If AppStatus < 10 Then AppStatus = 0
        ' PrintType and the grid view are set back before the reload, so the parcours reappears in
        ' its normal application form.
        PrintType = ptApplication
        ResetGameGridView(True)
        ReloadShownParcours()
        TimerAutoHide.Enabled = True
    End Sub

    Private Sub PrintNKUitslagen_Click(sender As Object, e As EventArgs) Handles PrintNKUitslagenToolStripMenuItem.Click, butPrintChampionship.Click
        PrintChampionship(ptResultsChampionship)
    End Sub

    Private Sub butPrintChampionshipStartlist_Click(sender As Object, e As EventArgs) Handles butPrintChampionshipStartlist.Click
        PrintChampionship(ptResultsChampionshipStartlist)
    End Sub

    ''' <summary>
    ''' The results sheet of the shown parcours: each entrant in start order with its run.
    ''' </summary>
    Private Sub PrintUitslagenBladToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PrintUitslagenBladToolStripMenuItem.Click
        If GameGrid.RowCount = 0 Then Exit Sub
        UpdateGameGrid()
        RecalcCurrentGame()
        SortOnStartnumber(False)
        PrintDocumentResults.DefaultPageSettings.Landscape = True
        If ConfigData.SelectPrinterDialog Then
            ' The dialog is pointed at PrintDocumentResults only while it is shown, then set back
            ' to PrintDocument1, which the other print paths use with PrintDialog1.
            PrintDialog1.Document = PrintDocumentResults
            PrintDialog1.ShowDialog()
            PrintDialog1.Document = PrintDocument1
        End If
        PrintPreviewDialogResults.ShowDialog()
        FillPlayerCombo()
    End Sub

    Private Sub PrintDocumentResults_BeginPrint(sender As Object, e As PrintEventArgs) Handles PrintDocumentResults.BeginPrint
        ' Each run starts again from the first entrant, so the preview and a print started from it
        ' both begin at row 0.
        mRow = 0
    End Sub

    Private Sub PrintDocumentResults_PrintPage(sender As Object, e As PrintPageEventArgs) Handles PrintDocumentResults.PrintPage
        Dim format As New StringFormat(StringFormatFlags.LineLimit)
        format.LineAlignment = StringAlignment.Center
        format.Trimming = StringTrimming.EllipsisCharacter
        Dim columns As New List(Of Integer) From {ggColumnStartNumber, ggColumnHandler, ggColumnDog, ggColumnTime, ggColumnPF, ggColumnF}
        If ConfigData.ShowRefused Then columns.Add(ggColumnW)
        columns.AddRange({ggColumnVak, ggColumnDisk, ggColumnML, ggColumnPoints})
        ' Only handler and dog have fixed widths. With a margin width of 1000 and the W column
        ' shown (11 columns), each other column gets (1000 - 180 - 150) \ 9 = 74; without W (10
        ' columns) it gets 670 \ 8 = 83.
        Dim widths As New Dictionary(Of Integer, Integer) From {{ggColumnHandler, 180}, {ggColumnDog, 150}}
        ' The other columns share what is left of the width between the margins.
        Dim iWidth As Integer = (e.MarginBounds.Width - widths(ggColumnHandler) - widths(ggColumnDog)) \ (columns.Count - widths.Count)

        ' The header lines and the footer are drawn at fixed offsets from the margins on every
        ' page, not only on the first.
        Dim drawPoint As New Point(e.MarginBounds.Left, e.MarginBounds.Top - 10)
        e.Graphics.DrawString(frmSettings.txtOrganizer.Text & "  |  " & frmSettings.txtGameLocation.Text & "  |  " & frmSettings.txtGameDate.Text, labSPT.Font, Brushes.DarkBlue, drawPoint)
        drawPoint.Y = e.MarginBounds.Top + 20
        e.Graphics.DrawString("Uitslagen blad  |  " & comboGame.Text & If(txtKeurmeester.Text <> "", "  |  Keurmeester: " & txtKeurmeester.Text, ""), labSPT.Font, Brushes.Black, drawPoint)
        drawPoint.Y = e.MarginBounds.Top + 50
        e.Graphics.DrawString("Lengte: " & txtLength.Text & " meter  |  SPT: " & txtSPT.Text & " seconden  |  MPT: " & txtMPT.Text & " seconden", labKeurmeester.Font, Brushes.DarkBlue, drawPoint)
        drawPoint.Y = e.MarginBounds.Bottom + 30
        e.Graphics.DrawString(My.Application.Info.Description & "  v" & My.Application.Info.Version.ToString(3) & "  |  " & cCopyrightString, dataGridMain.Font, Brushes.Black, drawPoint)

        Dim top As Integer = e.MarginBounds.Top + 80
        Dim rowHeight As Integer = CInt(GameGrid.Font.GetHeight(e.Graphics)) + 8
        ' Index -1 draws the gray header row, so each page starts with the column titles.
        For iRow As Integer = -1 To GameGrid.RowCount - 1
            ' Rows printed on earlier pages are skipped; mRow holds the first row not yet printed.
            If iRow >= 0 And iRow < mRow Then Continue For
            Dim left As Integer = e.MarginBounds.Left
            For Each iCol As Integer In columns
                Dim cellBounds As New Rectangle(left, top, If(widths.ContainsKey(iCol), widths(iCol), iWidth), rowHeight)
                Dim sText As String
                If iRow < 0 Then
                    sText = GameGrid.Columns(iCol).HeaderText
                    e.Graphics.FillRectangle(Brushes.LightGray, cellBounds)
                ElseIf iCol = ggColumnTime And GameGrid(ggColumnCancelled, iRow).Value = "1" Then
                    sText = "Afgemeld"
                Else
                    ' Appending an empty string turns a Nothing value into empty text.
                    sText = GameGrid(iCol, iRow).Value & ""
                End If
                e.Graphics.DrawRectangle(Pens.DarkGray, cellBounds)
                cellBounds.Offset(2, 0)
                e.Graphics.DrawString(sText, GameGrid.Font, Brushes.Black, cellBounds, format)
                left += cellBounds.Width
            Next
            top += rowHeight
            ' The header pass does not advance mRow; only data rows do.
            If iRow >= 0 Then mRow = iRow + 1
            ' A page break happens when one more row would cross the bottom margin while rows
            ' remain. With 20 rows and only 12 fitting, the first page sets mRow to 12 and the
            ' next page resumes at row 12.
            If top + rowHeight > e.MarginBounds.Bottom And mRow < GameGrid.RowCount Then
                e.HasMorePages = True
                Exit Sub
            End If
        Next
        ' All rows are printed, so the document ends here.
        e.HasMorePages = False
    End Sub

End Class
