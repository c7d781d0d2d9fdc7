''' <summary>
''' Enters runs on the scores tab the way an operator would, by setting time, faults and disk and
''' pressing Next or Back, and checks points, time faults, ranking, row colours, sorting, progress
''' and warnings. ShowFirstParcours sets SPT 30 and MPT 60 for the first parcours of three entrants.
''' EnterRun fills the entry fields and clicks Next, after which the run shows in GameGrid and in
''' dataGridMain. Times are typed with a decimal comma and stored with a point, and several
''' assertions depend on this. PointsRuleBranches calls CalcRunPoints directly to pin down its cases
''' without the form.
''' </summary>
Public Class ScoringTests

    ''' <summary>
    ''' The imported sample with SPT 30 and MPT 60 for "A V Vast Parcours", shown on the scores tab.
    ''' </summary>
    Private Shared Function ShowFirstParcours() As frmMain
        Dim main As frmMain = StartMain()
        Assert.True(ImportSample(main))
        Dim settings As frmSettings = My.MyProject.Forms.frmSettings
        ' Row 0 of the game settings belongs to the first game in comboGame, which index 0 then
        ' shows.
        settings.gridGameSettings(1, 0).Value = "120"
        settings.gridGameSettings(2, 0).Value = "30"
        settings.gridGameSettings(3, 0).Value = "60"
        main.comboGame.SelectedIndex = 0
        Return main
    End Function

    Private Shared Sub EnterRun(main As frmMain, sTime As String, iPF As Integer, Optional bDisk As Boolean = False)
        main.txtTime.Text = sTime
        main.nudParcoursFault.Value = iPF
        ' bDisk sets the disk box, so a disked run can be entered with or without a time.
        main.chkDisc.Checked = bDisk
        ClickOn(main.butNext)
    End Sub

    <Fact>
    Public Sub ChoosingAParcoursListsItsEntrants()
        Dim main As frmMain = ShowFirstParcours()
        Assert.Equal("A V Vast Parcours", main.labParcours.Text)
        Assert.Equal("30", main.txtSPT.Text)
        Assert.Equal({"1", "2", "3"}, main.GameGrid.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(1).Value).ToArray)
        Assert.Equal("1 - Anna - Bo", main.comboPlayer.Text)
        Assert.True(main.txtTime.Enabled)
        ' Back is disabled on the first entrant, since nobody comes before them.
        Assert.False(main.butBack.Enabled)
    End Sub

    <Fact>
    Public Sub EnteredRunsGivePointsRankingAndColours()
        Dim main As frmMain = ShowFirstParcours()
        ' Before any entry the fields show the 50-point maximum; one fault costs 5 and gives 45.
        Assert.Equal("50", main.txtPoints.Text)
        main.nudFault.Value = 1
        Assert.Equal("45", main.txtPoints.Text)
        main.nudFault.Value = 0
        ' Anna's 25,5 s with one parcours fault gives 50 - 5 = 45; Bert's 32 s is two over SPT 30,
        ' two time-fault points, 48; Carla is disked and gets 0 despite a fast time.
        EnterRun(main, "25,5", 1)
        EnterRun(main, "32", 0)
        EnterRun(main, "20", 0, True)
        Assert.Equal({"45", "48", "0"}, main.GameGrid.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(frmMain.ggColumnPoints).Value).ToArray)
        ' Higher points rank first and the disked run ranks last: ranks 2, 1 and 3.
        Assert.Equal({"2", "1", "3"}, main.GameGrid.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(frmMain.ggColumnRanking).Value).ToArray)
        Assert.Equal("2", main.GameGrid(frmMain.ggColumnTimeFault, 1).Value)
        ' The comma typed in the field is stored with a point in dataGridMain, and Bert's first
        ' parcours is main row 3.
        Assert.Equal("25.5", main.dataGridMain(frmMain.ggColumnTime, 0).Value)
        Assert.Equal("48", main.dataGridMain(frmMain.ggColumnPoints, 3).Value)
        ' Carla's disked row changes from LightYellow to MistyRose once Anna is chosen, and Bert's
        ' row shows Honeydew.
        Assert.Equal(Color.LightYellow, main.GameGrid.Rows(2).DefaultCellStyle.BackColor)
        main.comboPlayer.SelectedIndex = 0
        Assert.Equal(Color.MistyRose, main.GameGrid.Rows(2).DefaultCellStyle.BackColor)
        Assert.Equal(Color.Honeydew, main.GameGrid.Rows(1).DefaultCellStyle.BackColor)
    End Sub

    <Fact>
    Public Sub NextAndBackKeepRunsAlsoAfterRestart()
        Dim main As frmMain = ShowFirstParcours()
        EnterRun(main, "25,5", 1)
        Assert.Equal(1, main.comboPlayer.SelectedIndex)
        Assert.True(main.butBack.Enabled)
        ' The typed 33 is not entered with Next, but pressing Back still stores it for Bert before
        ' moving to Anna.
        main.txtTime.Text = "33"
        ClickOn(main.butBack)
        Assert.Equal(0, main.comboPlayer.SelectedIndex)
        ' Anna's stored 25.5 returns in the field with a comma.
        Assert.Equal("25,5", main.txtTime.Text)
        Assert.Equal(1D, main.nudParcoursFault.Value)
        Assert.Equal("33", main.dataGridMain(frmMain.ggColumnTime, 3).Value)

        ' Clearing the grids and reading the file shows that Next and Back wrote the runs
        ' themselves, with no explicit write.
        main.dataGridMain.Rows.Clear()
        main.dataGridPlayers.Rows.Clear()
        My.MyProject.Forms.frmSettings.gridGameSettings.Rows.Clear()
        main.ReadInventoryDBFile("")
        ' ClearFields and then choosing the parcours again refill the entry fields, SPT included,
        ' from the data just read.
        main.ClearFields()
        main.comboGame.SelectedIndex = 0
        Assert.Equal("30", main.txtSPT.Text)
        Assert.Equal("25,5", main.txtTime.Text)
        Assert.Equal("45", main.txtPoints.Text)
        main.comboPlayer.SelectedIndex = 1
        Assert.Equal("33", main.txtTime.Text)
    End Sub

    <Fact>
    Public Sub ChoosingAnotherEntrantKeepsTheTypedRun()
        Dim main As frmMain = ShowFirstParcours()
        ' Changing entrant stores the typed time and fault without pressing Next.
        main.txtTime.Text = "28,4"
        main.nudFault.Value = 2
        main.comboPlayer.SelectedIndex = 1
        Assert.Equal("28.4", main.dataGridMain(frmMain.ggColumnTime, 0).Value)
        main.comboPlayer.SelectedIndex = 0
        Assert.Equal("28,4", main.txtTime.Text)
        Assert.Equal(2D, main.nudFault.Value)
    End Sub

    <Fact>
    Public Sub PageDownAndPageUpMoveBetweenEntrants()
        Dim main As frmMain = ShowFirstParcours()
        Dim pressKey = Sub(key As Keys)
                           ' &H100 is WM_KEYDOWN; ProcessKeyMessage is protected, so the key goes
                           ' through the text box's own key handling as a real press would.
                           Dim msg As Message = Message.Create(main.txtTime.Handle, &H100, New IntPtr(key), IntPtr.Zero)
                           GetType(Control).GetMethod("ProcessKeyMessage", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(main.txtTime, {msg})
                       End Sub
        main.txtTime.Text = "31"
        ' PageDown stores Anna's 31 and moves on; PageUp on the first entrant stays there.
        pressKey(Keys.PageDown)
        Assert.Equal(1, main.comboPlayer.SelectedIndex)
        Assert.Equal("31", main.dataGridMain(frmMain.ggColumnTime, 0).Value)
        pressKey(Keys.PageUp)
        Assert.Equal(0, main.comboPlayer.SelectedIndex)
        pressKey(Keys.PageUp)
        Assert.Equal(0, main.comboPlayer.SelectedIndex)
    End Sub

    <Fact>
    Public Sub SortingReordersTheGrid()
        Dim main As frmMain = ShowFirstParcours()
        ' Anna's 40 s is 10 over SPT and scores 40, while Bert's 25 and Carla's 30 both score 50,
        ' so ranking order is Bert, Carla, Anna.
        EnterRun(main, "40", 0)
        EnterRun(main, "25", 0)
        EnterRun(main, "30", 0)
        Dim order = Function() main.GameGrid.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(1).Value)).ToArray
        ClickOn(main.SorteerOpRankingToolStripMenuItem)
        Assert.Equal({"2", "3", "1"}, order())
        ' After the sort the chosen entrant is Carla, with her 30 in the fields.
        Assert.Equal("3 - Carla - Max", main.comboPlayer.Text)
        Assert.Equal("30", main.txtTime.Text)
        ClickOn(main.SorteerOpStartnummerToolStripMenuItem)
        Assert.Equal({"1", "2", "3"}, order())

        ' Anna scores best on the other parcours, which makes her first in the championship.
        main.dataGridMain(frmMain.ggColumnTime, 1).Value = "20"
        main.dataGridMain(frmMain.ggColumnTime, 2).Value = "20"
        ClickOn(main.SorteerOpKampioenschapToolStripMenuItem)
        Assert.Equal({"1", "2", "3"}, order())
        Assert.Equal("1", main.GameGrid(frmMain.ggColumnRanking, 0).Value)
        ' Emptying those times brings the championship order back to the single parcours' ranking.
        main.dataGridMain(frmMain.ggColumnTime, 1).Value = ""
        main.dataGridMain(frmMain.ggColumnTime, 2).Value = ""
        ClickOn(main.SorteerOpKampioenschapToolStripMenuItem)
        Assert.Equal({"2", "3", "1"}, order())
    End Sub

    <Fact>
    Public Sub ProgressAndStatisticsCountWhatWasEntered()
        Dim main As frmMain = ShowFirstParcours()
        EnterRun(main, "25", 0)
        ' A disk with no time still counts as entered, so two of three gives 66.
        EnterRun(main, "", 0, True)
        Assert.Equal(66, main.ParcoursCompleted2("A V Vast Parcours", ""))
        Assert.Equal(66, main.ProgressBarParcours.Value)
        Assert.Equal("Parcours ingevoerd: 66%", main.labParcoursProgress.Text)
        ' Cancelling the last entrant completes the parcours at 100 and leaves that row with no
        ' ranking.
        main.chkCancelled.Checked = True
        ClickOn(main.butNext)
        Assert.Equal(100, main.ParcoursCompleted2("A V Vast Parcours", ""))
        Assert.Contains("A V Vast Parcours: 3 deelnemers, 2 ingevoerd, 1 disk, 1 afgemeld", main.GameStatistics())
        Assert.Contains("Deelnemers: 5", main.GameStatistics())
        Assert.Equal("", main.GameGrid(frmMain.ggColumnRanking, 2).Value)
    End Sub

    <Fact>
    Public Sub ParcoursWithoutSptIsReported()
        Dim main As frmMain = StartMain()
        Assert.True(ImportSample(main))
        ' Game 1 has no SPT in the settings, so the check fails until values are typed.
        main.comboGame.SelectedIndex = 1
        Assert.False(main.GameValueCheck(True, False))
        Assert.Contains("SPT ontbreekt", main.WarningLabel.Text)
        ' SPT 70 above MPT 50 is refused; raising MPT to 80 passes the check and clears the
        ' warning.
        main.txtLength.Text = "100" : main.txtSPT.Text = "70" : main.txtMPT.Text = "50"
        Assert.False(main.GameValueCheck(True, False))
        Assert.Contains("SPT is groter dan MPT", main.WarningLabel.Text)
        main.txtMPT.Text = "80"
        Assert.True(main.GameValueCheck(True, False))
        Assert.Equal("", main.WarningLabel.Text)
    End Sub

    <Fact>
    Public Sub TextSizeAndAutoHideChangeTheGrid()
        Dim main As frmMain = ShowFirstParcours()
        Dim sngSize As Single = main.GameGrid.Font.Size
        ClickOn(main.butSizeUp)
        ' Each click changes the grid font by one point, and the label shows the whole size.
        Assert.Equal(sngSize + 1, main.GameGrid.Font.Size)
        Assert.Equal("Tekst grootte " & CInt(sngSize + 1), main.labTextSize.Text)
        ClickOn(main.butSizeDown)
        Assert.Equal(sngSize, main.GameGrid.Font.Size)

        ' OnTick is raised directly; with AutoHidePoints off the points column stays visible, and
        ' with it on the tick hides the column.
        RaiseOn(main.TimerAutoHide, "OnTick")
        Assert.True(main.GameGrid.Columns(frmMain.ggColumnPoints).Visible)
        main.ConfigData.AutoHidePoints = True
        RaiseOn(main.TimerAutoHide, "OnTick")
        Assert.False(main.GameGrid.Columns(frmMain.ggColumnPoints).Visible)
        main.HideGameGridPoints(True)
    End Sub

    <Fact>
    Public Sub PointsRuleBranches()
        Dim main As frmMain = StartMain()
        Dim tf As Integer
        ' With no time and no disk the result is empty rather than 0.
        Assert.Equal("", main.CalcRunPoints("", "30", "60", 0, 0, 0, False, False, False, tf))
        ' The second flag alone gives 0 with no time, as a disked run does.
        Assert.Equal("0", main.CalcRunPoints("", "30", "60", 0, 0, 0, False, True, False, tf))
        ' 60,5 exceeds MPT 60, which gives 0.
        Assert.Equal("0", main.CalcRunPoints("60,5", "30", "60", 0, 0, 0, False, False, False, tf))
        ' Without SPT and MPT no time limit applies, so 60 s still gives the full 50.
        Assert.Equal("50", main.CalcRunPoints("60", "", "", 0, 0, 0, False, False, False, tf))
        ' 30,2 is only 0.2 over SPT yet costs one whole time-fault point, returned in tf; with two
        ' counts of 1 at 5 each, 50 - 10 - 1 = 39.
        Assert.Equal("39", main.CalcRunPoints("30,2", "30", "60", 1, 1, 0, False, False, False, tf))
        Assert.Equal(1, tf)
        Assert.Equal("30", main.CalcRunPoints("20", "30", "60", 0, 0, 1, True, False, True, tf))
        Assert.Equal(0, tf)
        Assert.Equal("0", main.CalcRunPoints("59", "30", "60", 4, 4, 4, True, False, True, tf))
        ' With ShowRefused off, the third count of 3 no longer lowers the 50.
        main.ConfigData.ShowRefused = False
        Assert.Equal("50", main.CalcRunPoints("20", "30", "60", 0, 0, 3, False, False, False, tf))
    End Sub
End Class
