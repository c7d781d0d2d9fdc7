''' <summary>
''' Opens each print menu or button of the main form on the sample and checks what the job shows,
''' how many preview pages it makes and what it leaves behind. PreviewsOf runs a job under a
''' DialogCloser that records the page count of every PrintPreviewDialog and cancels it. Its inspect
''' callback reads GameGrid and PrintType while the preview is open, which is when the job has put
''' the grid in print order. Afterwards several tests check that grid order, PrintType and stored
''' runs are as before. PagesWithRowsOnPage reuses a preview's document with narrowed margins to
''' test rows that exactly fill a page.
''' </summary>
Public Class PrintTests

    ''' <summary>
    ''' Runs a print job; each preview it opens is printed through a preview controller, and what
    ''' the job has set up at that moment is kept by Inspect.
    ''' </summary>
    Private Shared Function PreviewsOf(job As Action, Optional inspect As Action(Of PrintPreviewDialog) = Nothing) As List(Of Integer)
        ' One count per preview opened, in order, so a job with two previews returns two entries.
        Dim pages As New List(Of Integer)
        Using closer As New DialogCloser(Function(f)
                                             If TypeOf f Is PrintPreviewDialog Then
                                                 Dim preview As PrintPreviewDialog = CType(f, PrintPreviewDialog)
                                                 pages.Add(PreviewPages(preview.Document).Length)
                                                 If inspect IsNot Nothing Then inspect(preview)
                                             End If
                                             ' Cancel closes each preview without printing.
                                             Return DialogResult.Cancel
                                         End Function)
            job()
        End Using
        Return pages
    End Function

    ''' <summary>
    ''' Previews the document again with the bottom margin set so that the page is full after a
    ''' header and iRows rows of iHeight; the margins are put back afterwards.
    ''' </summary>
    Private Shared Function PagesWithRowsOnPage(doc As Printing.PrintDocument, iHeight As Integer, iRows As Integer) As Integer
        Dim settings As Printing.PageSettings = doc.DefaultPageSettings
        Dim saved As Printing.Margins = CType(settings.Margins.Clone(), Printing.Margins)
        ' In landscape the paper's width is the page's height.
        Dim pageHeight As Integer = If(settings.Landscape, settings.PaperSize.Width, settings.PaperSize.Height)
        ' The printable height becomes 80 plus a header and iRows rows plus half a row, so the
        ' last row fits but another would not; with iHeight 22 and iRows 3 that is 80 + 88 + 11 =
        ' 179 below the top margin.
        settings.Margins.Bottom = pageHeight - (settings.Margins.Top + 80 + (iRows + 1) * iHeight + iHeight \ 2)
        ' Mono takes a landscape page's height from the left and right margins.
        settings.Margins.Left = settings.Margins.Top
        settings.Margins.Right = settings.Margins.Bottom
        ' The finally block puts back a clone taken before the change, because later previews use
        ' the same document settings.
        Try
            Return PreviewPages(doc).Length
        Finally
            settings.Margins = saved
        End Try
    End Function

    Private Shared Function Order(main As frmMain) As String()
        ' Cells(1) holds the start number, so this lists the entrants in grid order.
        Return main.GameGrid.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(1).Value)).ToArray
    End Function

    ''' <summary>
    ''' The sample with the first parcours (class V) shown and partly scored: Anna 45, Bert 48.
    ''' </summary>
    Private Shared Function ScoredSample() As frmMain
        Dim main As frmMain = StartMain()
        Assert.True(ImportSample(main))
        ' Every parcours gets SPT 30 and MPT 60, not only the first, so times set later on other
        ' parcours also score.
        For iRow As Integer = 0 To My.MyProject.Forms.frmSettings.gridGameSettings.RowCount - 1
            My.MyProject.Forms.frmSettings.gridGameSettings(2, iRow).Value = "30"
            My.MyProject.Forms.frmSettings.gridGameSettings(3, iRow).Value = "60"
        Next
        main.comboGame.SelectedIndex = 0
        ' Anna's 25 s with one parcours fault gives 45, Bert's 32 s is two over SPT and gives 48,
        ' and Carla stays unentered.
        main.txtTime.Text = "25" : main.nudParcoursFault.Value = 1
        ClickOn(main.butNext)
        main.txtTime.Text = "32"
        ClickOn(main.butNext)
        Return main
    End Function

    <Fact>
    Public Sub StartListPrintsEveryEntrantOfTheLevel()
        Dim main As frmMain = StartMain()
        Assert.True(ImportSample(main))
        ' Main row 3 is Bert's first parcours; marking it cancelled has to show in the printed
        ' list rather than dropping him.
        main.dataGridMain(frmMain.ggColumnCancelled, 3).Value = "1"
        Dim rows As Integer = 0
        Dim shown As String = ""
        Assert.Equal({1}, PreviewsOf(Sub() ClickOn(main.PrintStartLijstToolStripMenuItem),
                                     Sub(p)
                                         rows = main.GameGrid.RowCount
                                         shown = main.GameGrid(7, 1).Value
                                     End Sub))
        ' Five rows are shown during the preview, and column 7 of row 1 shows the cancelled entry
        ' as "Afgemeld".
        Assert.Equal(5, rows)
        Assert.Equal("Afgemeld", shown)
    End Sub

    <Fact>
    Public Sub StartListPrintLeavesTheStoredRuns()
        Dim main As frmMain = ScoredSample()
        PreviewsOf(Sub() ClickOn(main.PrintStartLijstToolStripMenuItem))
        ' Printing the start list must not overwrite Bert's stored time fault and points.
        Assert.Equal("2", main.dataGridMain(frmMain.ggColumnTimeFault, 3).Value)
        Assert.Equal("48", main.dataGridMain(frmMain.ggColumnPoints, 3).Value)
    End Sub

    <Fact>
    Public Sub ParcoursResultPrintsInRankingOrder()
        Dim main As frmMain = ScoredSample()
        Dim printed As String() = Nothing
        Assert.Equal({1}, PreviewsOf(Sub() ClickOn(main.butPrint), Sub(p) printed = Order(main)))
        ' During the preview the grid is in ranking order (Bert 48, Anna 45, Carla unentered);
        ' afterwards start order and PrintType 0 are back.
        Assert.Equal({"2", "1", "3"}, printed)
        Assert.Equal({"1", "2", "3"}, Order(main))
        Assert.Equal(0, main.PrintType)
        ' Two of three entered gives 66, the integer part of 66.7.
        Assert.Equal(66, main.ParcoursCompleted2("A V Vast Parcours", ""))

        ' The last entrant filling the page takes no further page.
        Dim pages As Integer = 0
        ' The callback repaginates the same document with room for exactly three rows; one page
        ' means no empty trailing page.
        PreviewsOf(Sub() ClickOn(main.butPrint), Sub(p) pages = PagesWithRowsOnPage(p.Document, main.GameGrid.Rows(0).Height, 3))
        Assert.Equal(1, pages)
        Assert.DoesNotContain("mRow value to high", LogText())
    End Sub

    <Fact>
    Public Sub VeteransDayResultPrintsTheDayTotals()
        Dim main As frmMain = ScoredSample()
        ' Main row 5 is Bert's third parcours; 20 s under SPT 30 scores 50, and the recalculation
        ' stores it before printing.
        main.dataGridMain(frmMain.ggColumnTime, 5).Value = "20"
        ClickOn(main.HercalculeerPuntenToolStripMenuItem)
        Dim totals As String() = Nothing
        ' The job opens two previews, and the totals are read only from the one with PrintType 6.
        Dim pages = PreviewsOf(Sub() ClickOn(main.PrintVeteranenDaguitslagToolStripMenuItem),
                               Sub(p) If main.PrintType = 6 Then totals = main.GameGrid.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(1).Value & "=" & r.Cells(frmMain.ggColumnPoints).Value)).ToArray)
        Assert.Equal({1, 1}, pages)
        ' Bert's 48 + 50 = 98 heads the day totals, ahead of Anna's 45 and Carla's 0.
        Assert.Equal({"2=98", "1=45", "3=0"}, totals)
    End Sub

    <Fact>
    Public Sub CombinedGroupPrintsBothGroupsOfTheClass()
        Dim main As frmMain = ScoredSample()
        ' Game 3 holds one entrant; the combined print shows both groups of the class, two rows,
        ' and then returns to the single row.
        main.comboGame.SelectedIndex = 3
        Assert.Equal(1, main.GameGrid.RowCount)
        Dim rows As Integer = 0
        Assert.Equal({1}, PreviewsOf(Sub() ClickOn(main.PrintGecombineerdeUitslagToolStripMenuItem), Sub(p) rows = main.GameGrid.RowCount))
        Assert.Equal(2, rows)
        Assert.Equal(1, main.GameGrid.RowCount)
    End Sub

    <Fact>
    Public Sub AllResultsPrintEachParcoursOnItsOwnPage()
        Dim main As frmMain = ScoredSample()
        ' Nine parcours, one page each, in a single preview.
        Assert.Equal({9}, PreviewsOf(Sub() ClickOn(main.PrintAlleUitslagenToolStripMenuItem)))

        ' The first parcours, of three entrants, filling its page takes no further page.
        Dim pages As Integer = 0
        ' Narrowing the first parcours to exactly three rows must still give nine pages, so a full
        ' page pushes no empty page in before the next parcours.
        PreviewsOf(Sub() ClickOn(main.PrintAlleUitslagenToolStripMenuItem), Sub(p) pages = PagesWithRowsOnPage(p.Document, main.GameGrid.Rows(0).Height, 3))
        Assert.Equal(9, pages)
        Assert.DoesNotContain("mRow value to high", LogText())
    End Sub

    <Fact>
    Public Sub ResultsSheetPrintsTheShownParcours()
        Dim main As frmMain = ScoredSample()
        Dim doc As Printing.PrintDocument = Nothing
        Assert.Equal({1}, PreviewsOf(Sub() ClickOn(main.PrintUitslagenBladToolStripMenuItem), Sub(p) doc = p.Document))
        ' The results sheet uses PrintDocumentResults, which is why that document can be drawn
        ' directly below.
        Assert.Same(main.PrintDocumentResults, doc)

        ' Drawn on a page of the document's size and orientation, nothing lies right of the margin.
        Dim settings As Printing.PageSettings = doc.DefaultPageSettings
        Dim pageSize As New Size(settings.PaperSize.Width, settings.PaperSize.Height)
        ' In landscape the bitmap takes the paper's height as its width.
        If settings.Landscape Then pageSize = New Size(pageSize.Height, pageSize.Width)
        Dim margins As New Rectangle(settings.Margins.Left, settings.Margins.Top, pageSize.Width - settings.Margins.Left - settings.Margins.Right, pageSize.Height - settings.Margins.Top - settings.Margins.Bottom)
        Using page As New Bitmap(pageSize.Width, pageSize.Height), g As Graphics = Graphics.FromImage(page)
            g.Clear(Color.White)
            ' The margin bounds are the page less the document's margins, and the page bounds are
            ' the whole bitmap.
            Dim args As New Printing.PrintPageEventArgs(g, margins, New Rectangle(Point.Empty, pageSize), settings)
            ' OnPrintPage is protected, so it is called by reflection to draw one page into the
            ' bitmap without a printer.
            GetType(Printing.PrintDocument).GetMethod("OnPrintPage", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(doc, {args})
            ' A non-white pixel 30 left of the right margin shows that content reaches near the
            ' edge, so the white check below tests something.
            Assert.NotEqual(Color.White.ToArgb, page.GetPixel(margins.Right - 30, margins.Top + 90).ToArgb)
            ' Every pixel right of the margin, over the height between the margins, must stay
            ' white.
            For x As Integer = margins.Right + 1 To pageSize.Width - 1
                For y As Integer = margins.Top To margins.Bottom
                    Assert.Equal(Color.White.ToArgb, page.GetPixel(x, y).ToArgb)
                Next
            Next
        End Using
    End Sub

    <Fact>
    Public Sub ChampionshipPrintsOrderOnTheStanding()
        Dim main As frmMain = ScoredSample()
        Dim printed As String() = Nothing
        Dim printType As Integer
        Assert.Equal({1}, PreviewsOf(Sub() ClickOn(main.butPrintChampionship),
                                     Sub(p)
                                         printed = main.GameGrid.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(0).Value & ":" & r.Cells(1).Value)).ToArray
                                         printType = main.PrintType
                                     End Sub))
        ' PrintType during the preview marks the championship result.
        Assert.Equal(frmMain.ptResultsChampionship, printType)
        ' The grid then shows standing order, with the entrant who has no standing last and with
        ' an empty first cell.
        Assert.Equal({"1:1", "2:3", ":2"}, printed)
        ' The championship start list prints next and leaves the grid in start order.
        Assert.Equal({1}, PreviewsOf(Sub() ClickOn(main.butPrintChampionshipStartlist), Sub(p) printType = main.PrintType))
        Assert.Equal(frmMain.ptResultsChampionshipStartlist, printType)
        Assert.Equal({"1", "2", "3"}, Order(main))
    End Sub
End Class
