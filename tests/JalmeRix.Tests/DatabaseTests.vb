''' <summary>
''' Drives the main form through importing start lists and databases, adding and editing entrants,
''' writing and re-reading the database file, and exporting results, and checks the two grids, the
''' game list and the written files after each step. Menu clicks and button presses run inside a
''' DialogCloser whose lambda answers each dialog the action opens, so no user is needed. Most tests
''' start from ImportSample or from a start list built by StartListFile. The template version in
''' ConfigData has to match the start list, or its lines are reported and the current game and file
''' are left as they were.
''' </summary>
Public Class DatabaseTests

    Private Shared Function Settings() As frmSettings
        Return My.MyProject.Forms.frmSettings
    End Function

    <Fact>
    Public Sub ImportsStartListInBothTemplateVersions()
        Dim main As frmMain = StartMain()
        ' ImportVersionCSV is set to 1 to match the StartListFile(1, ...) template; each string
        ' after it is one entrant line of semicolon fields.
        main.ConfigData.ImportVersionCSV = 1
        main.OpenImportFile.FileName = StartListFile(1, "7;L7;Gijs;Odin;Herder;Reu;A;C;", "8;L8;Hanna;Luna;Collie;Teef;B;G;s")
        Using closer As New DialogCloser(Function(f) DialogResult.OK)
            ClickOn(main.WedstrijdDataToolStripMenuItem)
        End Using
        ' Two entrants give six main rows, three parcours each; the game names join the last
        ' fields, so "B;G;s" yields the group "B Gs".
        Assert.Equal(2, main.dataGridPlayers.RowCount)
        Assert.Equal(6, main.dataGridMain.RowCount)
        Assert.Equal({"A C Vast Parcours", "A C Numbered Hoops", "A C Gevarieerd Parcours", "B Gs Vast Parcours", "B Gs Numbered Hoops", "B Gs Gevarieerd Parcours"},
                     main.comboGame.Items.Cast(Of String).ToArray)
        Assert.Equal("Aantal deelnemers: 2", main.labNumberOfPlayers.Text)

        ' ImportSample replaces the first import, giving 15 main rows, three for each of its five
        ' entrants.
        Assert.True(ImportSample(main))
        Assert.Equal(15, main.dataGridMain.RowCount)
        Assert.Equal("NK", main.dataGridPlayers(frmMain.ggColumnQualifier, 0).Value)
        Assert.Equal("2015", main.dataGridMain(frmMain.ggColumnBirthdate, 2).Value)
    End Sub

    <Fact>
    Public Sub StartListLineThatCantBeReadIsReported()
        Dim main As frmMain = StartMain()
        main.ConfigData.ImportVersionCSV = 1
        ' "twee" is not a number, so that whole line is rejected while the lines before and after
        ' it still load.
        main.OpenImportFile.FileName = StartListFile(1, "1;L1;Anna;Bo;Collie;Teef;A;V;", "twee;L2;Bert", "3;L3;Carla;Max;Poedel;Reu;A;V;")
        Using closer As New DialogCloser(Function(f) DialogResult.OK)
            ClickOn(main.WedstrijdDataToolStripMenuItem)
        End Using
        Assert.Equal(2, main.dataGridPlayers.RowCount)
        Assert.Contains("Regel 3: twee;L2;Bert", LogText())
    End Sub

    <Fact>
    Public Sub StartListInTheWrongTemplateVersionLeavesTheGame()
        Dim main As frmMain = StartMain()
        Assert.True(ImportSample(main))
        ' A time is set and written first, so the grid and the file have a known state to compare
        ' with after the failed import.
        main.dataGridMain(frmMain.ggColumnTime, 0).Value = "28.5"
        main.WriteInventoryDBFile(False, "")
        Dim sBefore As String = IO.File.ReadAllText(main.DBFileName())
        main.OpenImportFile.FileName = StartListFile(1, "7;L7;Gijs;Odin;Herder;Reu;A;C;")
        Using closer As New DialogCloser(Function(f) DialogResult.OK)
            ClickOn(main.WedstrijdDataToolStripMenuItem)
        End Using
        Assert.Contains("Regel 2: 7;L7;Gijs", LogText())
        Assert.Equal(5, main.dataGridPlayers.RowCount)
        Assert.Equal("28.5", main.dataGridMain(frmMain.ggColumnTime, 0).Value)
        ' The database file is unchanged byte for byte, so a rejected start list writes nothing.
        Assert.Equal(sBefore, IO.File.ReadAllText(main.DBFileName()))
    End Sub

    <Fact>
    Public Sub AddedAndEditedEntrantSurviveRestart()
        Dim main As frmMain = StartMain()
        Assert.True(ImportSample(main))
        ' The edit form opens with start number "6", one past the five entrants; rows 2 and 3 take
        ' the two names, and rows 6 and 7 take the letters that form the game name.
        Using closer As New DialogCloser(Function(f)
                                             Dim grid As DataGridView = CType(f, frmEdit).GridPlayer
                                             Assert.Equal("6", grid(0, 0).Value)
                                             grid(0, 2).Value = "Fien"
                                             grid(0, 3).Value = "Pip"
                                             grid(0, 6).Value = "B"
                                             grid(0, 7).Value = "V"
                                             Return DialogResult.OK
                                         End Function)
            ClickOn(main.butAdd)
        End Using
        ' One new entrant adds three main rows, from 15 to 18, and a game "B V Vast Parcours"
        ' built from rows 6 and 7.
        Assert.Equal(6, main.dataGridPlayers.RowCount)
        Assert.Equal(18, main.dataGridMain.RowCount)
        Assert.Contains("B V Vast Parcours", main.comboGame.Items.Cast(Of String))

        ' OnCellDoubleClick is protected, so it is raised by reflection on cell (1, 0), as a
        ' user's double click would be.
        Dim raise = GetType(DataGridView).GetMethod("OnCellDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Using closer As New DialogCloser(Function(f)
                                             CType(f, frmEdit).GridPlayer(0, 2).Value = "Anne"
                                             Return DialogResult.OK
                                         End Function)
            raise.Invoke(main.dataGridPlayers, {New DataGridViewCellEventArgs(1, 0)})
        End Using
        ' The edit reaches both grids: Anna's player row and her main rows, of which row 1 is her
        ' second parcours.
        Assert.Equal("Anne", main.dataGridPlayers(frmMain.ggColumnHandler, 0).Value)
        Assert.Equal("Anne", main.dataGridMain(frmMain.ggColumnHandler, 1).Value)

        ' A double click on a column header, row -1, opens no edit. Mono's grid fails before it
        ' raises the event for a header, so the handlers are called as the grid calls them.
        Using closer As New DialogCloser()
            For Each sGrid As String In {"dataGridPlayers", "dataGridMain"}
                GetType(frmMain).GetMethod(sGrid & "_CellDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(main, {Nothing, New DataGridViewCellEventArgs(1, -1)})
            Next
            Assert.Empty(closer.Texts)
        End Using
        ' Writing before clearing is what lets the read below prove that the changes persist.
        main.WriteInventoryDBFile(False, "")

        ' All three grids, including the game settings on the settings form, are emptied so that
        ' only ReadInventoryDBFile can refill them.
        main.dataGridPlayers.Rows.Clear()
        main.dataGridMain.Rows.Clear()
        Settings().gridGameSettings.Rows.Clear()
        Assert.True(main.ReadInventoryDBFile(""))
        Assert.Equal(6, main.dataGridPlayers.RowCount)
        Assert.Equal("Anne", main.dataGridMain(frmMain.ggColumnHandler, 0).Value)
        ' The added entrant comes back as the sixth player row, index 5.
        Assert.Equal("Fien", main.dataGridPlayers(frmMain.ggColumnHandler, 5).Value)
    End Sub

    <Fact>
    Public Sub ImportedDatabaseIsUndoneByBackup()
        Dim main As frmMain = StartMain()
        main.ConfigData.ImportVersionCSV = 1
        main.OpenImportFile.FileName = StartListFile(1, "9;L9;Ivo;Kas;Spaniel;Reu;A;C;")
        Using closer As New DialogCloser(Function(f) DialogResult.OK)
            ClickOn(main.WedstrijdDataToolStripMenuItem)
        End Using
        ' A GUID in the name keeps repeated or parallel runs from sharing the file.
        Dim sOther As String = IO.Path.Combine(IO.Path.GetTempPath(), "other-" & Guid.NewGuid().ToString("N") & ".csv")
        ' A non-empty name writes the database to that path; the empty string used elsewhere
        ' writes to DBFileName.
        main.WriteInventoryDBFile(False, sOther)

        Assert.True(ImportSample(main))
        main.OpenImportFile.FileName = sOther
        Using closer As New DialogCloser(Function(f) DialogResult.OK)
            ' Importing the database file replaces all the sample's entrants with its single one.
            ClickOn(main.DatabaseToolStripMenuItem1)
        End Using
        Assert.Equal(1, main.dataGridPlayers.RowCount)
        Assert.Equal("Ivo", main.dataGridPlayers(frmMain.ggColumnHandler, 0).Value)

        ' Backup puts back the five-entrant sample that the database import replaced.
        ClickOn(main.BackupToolStripMenuItem)
        Assert.Equal(5, main.dataGridPlayers.RowCount)
        Assert.Equal(15, main.dataGridMain.RowCount)
        Assert.Equal("Anna", main.dataGridPlayers(frmMain.ggColumnHandler, 0).Value)
    End Sub

    <Fact>
    Public Sub ExportsHoldTheEnteredResults()
        Dim main As frmMain = StartMain()
        Assert.True(ImportSample(main))
        ' Columns 2 and 3 of settings row 0 hold SPT 30 and MPT 60 for the first parcours, so the
        ' points below follow from the times.
        Settings().gridGameSettings(2, 0).Value = "30"
        Settings().gridGameSettings(3, 0).Value = "60"
        main.dataGridMain(frmMain.ggColumnTime, 0).Value = "28.5"
        ' Bert's 31 is one second over SPT 30, so his run scores 50 - 1 = 49.
        main.dataGridMain(frmMain.ggColumnTime, 3).Value = "31"

        Dim sAll As String = IO.Path.Combine(IO.Path.GetTempPath(), "alle-" & Guid.NewGuid().ToString("N") & ".csv")
        main.ExportFile.FileName = sAll
        Using closer As New DialogCloser(Function(f) DialogResult.OK)
            ClickOn(main.AlleUitslagenToolStripMenuItem)
        End Using
        Dim lines() As String = IO.File.ReadAllLines(sAll)
        Assert.Equal(16, lines.Length)
        Assert.StartsWith("Ranking;Startnummer;", lines(0))
        Assert.StartsWith("1;1;L1;Anna;Bo;", lines(1))
        Assert.Contains(";28.5;", lines(1))
        Assert.StartsWith("2;2;L2;Bert;", lines(4))
        Assert.Contains(";49;", lines(4))

        Dim sNK As String = IO.Path.Combine(IO.Path.GetTempPath(), "nk-" & Guid.NewGuid().ToString("N") & ".csv")
        main.ExportFile.FileName = sNK
        Using closer As New DialogCloser(Function(f) DialogResult.OK)
            ClickOn(main.NKUitslagenToolStripMenuItem)
        End Using
        lines = IO.File.ReadAllLines(sNK)
        ' Header plus six rows, and every row ends in the NK qualifier.
        Assert.Equal(7, lines.Length)
        Assert.True(lines.Skip(1).All(Function(l) l.EndsWith(";NK")))
    End Sub
End Class
