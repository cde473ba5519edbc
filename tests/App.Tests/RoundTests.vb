' Rounds, scores, standings, results, printing
Public Class RoundTests
    <Fact>
    Public Sub NextRoundDrawsTheFirstRoundInTeamOrderWithArbitresAndTerrainsInTurn()
        ' Four teams drawn in team order give matches 1-2 and 3-4. Arbitres and terrains are
        ' numbered in the same turn as the rows.
        Ui.Run(Sub(Main)
                   Ui.FirstRound(Main, 4)
                   ' Pairs reads the second space-separated token of each team cell, so a cell
                   ' like " 3 Nom3" splits into "", "3", "Nom3" and gives "3".
                   Assert.Equal({"1-2", "3-4"}, Ui.Pairs(Main))
                   Assert.Equal({"Arbitre 1", "Arbitre 2"}, Main.GridControl_match.Rows.Cast(Of DataGridViewRow)().Select(Function(R) CStr(R.Cells(Main.ColumnSeven.Index).Value)).ToArray())
                   Assert.Equal({"1", "2"}, Main.GridControl_match.Rows.Cast(Of DataGridViewRow)().Select(Function(R) CStr(R.Cells(Main.ColumnEight.Index).Value)).ToArray())
                   ' The round label carries a leading space before the round number.
                   Assert.Equal(" 1", Main.labelTour.Text)
                   ' Rencontre and TabMatch hold one row per match, so four teams give two rows
                   ' each.
                   Assert.Equal(2, Main.Rencontre.GetLength(0))
                   Assert.Equal(2, Main.TabMatch.GetLength(0))
               End Sub)
    End Sub

    <Fact>
    Public Sub LaterRoundsPairByStandingAndNeverRepeatAPair()
        ' After round 1, each pair is stored with its numbers sorted, so "2-1" and "1-2" collide
        ' in Seen and a repeat fails the Add.
        Ui.Run(Sub(Main)
                   Ui.Teams(Main, 4)
                   Main.TabControl1.SelectedTab = Main.TabPage2
                   Dim Seen As New HashSet(Of String)
                   For Round As Integer = 1 To 3
                       Main.buttonConcoursSuivant.PerformClick()
                       For Each Pair As String In Ui.Pairs(Main)
                           Assert.True(Seen.Add(String.Join("-", Pair.Split("-"c).OrderBy(Function(T) T))), Pair)
                       Next
                       ' Round 2 is played inside the first pass. Setting Round to 2 makes Next
                       ' move the loop to 3, so the loop body clicks three times in all.
                       If Round = 1 Then
                           Ui.Scores(Main, 5)
                           Main.buttonConcoursSuivant.PerformClick()
                           ' Every match of round 1 was won 13-5 by the first team, so winners 1
                           ' and 3 meet, and losers 2 and 4 meet.
                           Assert.Equal({"1-3", "2-4"}, Ui.Pairs(Main))
                           Ui.Scores(Main, 5)
                           Round = 2
                       End If
                   Next
                   ' Three rounds of two matches leave six rows in Rencontre, so earlier rounds
                   ' are kept rather than replaced.
                   Assert.Equal(6, Main.Rencontre.GetLength(0))
               End Sub)
    End Sub

    <Theory>
    <InlineData(5)>
    <InlineData(7)>
    Public Sub WithAnOddCountEachRoundShowsOnlyItsMatchesAndAnotherTeamSitsOut(ByVal Count As Integer)
        ' With 5 teams each round has 2 matches, and with 7 teams it has 3. The one team missing
        ' from the pairs sat out that round.
        Ui.Run(Sub(Main)
                   Ui.Teams(Main, Count)
                   Main.TabControl1.SelectedTab = Main.TabPage2
                   Dim SatOut As New List(Of String)
                   For Round As Integer = 1 To 3
                       Main.buttonConcoursSuivant.PerformClick()
                       Ui.Scores(Main, Round)
                       ' The grid shows only the current round, while Rencontre grows by Count \ 2
                       ' rows per round, e.g. 2, 4, 6 for five teams.
                       Assert.Equal(Count \ 2, Main.GridControl_match.Rows.Count)
                       Assert.Equal(Round * (Count \ 2), Main.Rencontre.GetLength(0))
                       Dim Playing As String = String.Join("-", Ui.Pairs(Main))
                       ' Single fails unless exactly one team number is absent, so no team may sit
                       ' out twice in the same round or be left unseen.
                       SatOut.Add(Enumerable.Range(1, Count).Select(Function(T) CStr(T)).Single(Function(T) Not Playing.Split("-"c).Contains(T)))
                   Next
                   ' Three rounds must rest three different teams.
                   Assert.Equal(3, SatOut.Distinct().Count())
                   ' For each row of Rencontre, the TabMatch row at the same index must hold the
                   ' same two team entries.
                   For Row As Integer = 0 To Main.Rencontre.GetUpperBound(0)
                       Assert.Equal(Main.TabMatch(Row, 1) & Main.TabMatch(Row, 2), Main.Rencontre(Row, 1) & Main.Rencontre(Row, 2))
                   Next
               End Sub)
    End Sub

    <Fact>
    Public Sub ScoresUpdateTheStandingsAndOpenTheNextRoundOnlyWhenComplete()
        Ui.Run(Sub(Main)
                   ' Scoring only the first match keeps the next-round button off. The first
                   ' standings row then reads 1, 1, 0, 13, 7, and 6, which is 13 minus 7.
                   Ui.FirstRound(Main, 4)
                   Ui.Edit(Main.GridControl_match, 0, Main.columnConcoursScore1, "13")
                   Ui.Edit(Main.GridControl_match, 0, Main.columnConcoursScore2, "7")
                   Assert.False(Main.buttonConcoursSuivant.Enabled)
                   Assert.Equal({"1", "1", "0", "13", "7", "6"}, Enumerable.Range(0, 6).Select(Function(C) CStr(Main.dataGridViewConcoursClassement.Rows(0).Cells(C).Value)).ToArray())
                   Ui.Edit(Main.GridControl_match, 1, Main.columnConcoursScore1, "4")
                   Ui.Edit(Main.GridControl_match, 1, Main.columnConcoursScore2, "13")
                   ' The button turns on only after both scores of every match are entered.
                   Assert.True(Main.buttonConcoursSuivant.Enabled)
                   ' Score 1 and score 2 are stored in TabMatch columns 3 and 4 of the match's
                   ' row.
                   Assert.Equal("4", Main.TabMatch(1, 3))
                   Assert.Equal("13", Main.TabMatch(1, 4))
               End Sub)
    End Sub

    <Fact>
    Public Sub AWrongScoreTurnsTheCellRedWithTheMessage()
        Ui.Run(Sub(Main)
                   Ui.FirstRound(Main, 4)
                   ' A non-numeric score opens a message box, which Asks answers with OK and
                   ' reports as True.
                   Assert.True(Ui.Asks(DialogResult.OK, Sub() Ui.Edit(Main.GridControl_match, 0, Main.columnConcoursScore1, "x")))
                   Assert.Equal(Color.Red, Main.GridControl_match.Rows(0).Cells(Main.columnConcoursScore1.Index).Style.BackColor)
                   Assert.False(Main.buttonConcoursSuivant.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub ArbitreTerrainAndTickGoIntoTheMatchTables()
        ' The arbitre cell goes to TabMatch column 5 and Rencontre column 3. The terrain goes to
        ' TabMatch column 6 and Rencontre column 4.
        Ui.Run(Sub(Main)
                   Ui.FirstRound(Main, 4)
                   Ui.Edit(Main.GridControl_match, 1, Main.ColumnSeven, "Paul")
                   Ui.Edit(Main.GridControl_match, 1, Main.ColumnEight, "9")
                   Assert.Equal({"Paul", "9"}, {Main.TabMatch(1, 5), Main.TabMatch(1, 6)})
                   Assert.Equal({"Paul", "9"}, {Main.Rencontre(1, 3), Main.Rencontre(1, 4)})
               End Sub)
    End Sub

    <Fact>
    Public Sub PreviousRoundShowsItLockedAndTheMenuComesBackToTheCurrentOne()
        Ui.Run(Sub(Main)
                   Ui.Teams(Main, 4)
                   Main.TabControl1.SelectedTab = Main.TabPage2
                   ' Going back before any round is drawn leaves the displayed round at 0.
                   Main.buttonConcoursPrecedent.PerformClick()
                   Assert.Equal(0, Main.TourAffich)
                   Main.buttonConcoursSuivant.PerformClick()
                   Ui.Scores(Main, 2)
                   Main.buttonConcoursSuivant.PerformClick()
                   ' Going back from round 2 shows round 1 with its stored scores, where 13-2
                   ' leaves "2" in the second match, and locks the score columns.
                   Main.buttonConcoursPrecedent.PerformClick()
                   Assert.Equal(1, Main.TourAffich)
                   Assert.Equal({"1-2", "3-4"}, Ui.Pairs(Main))
                   Assert.Equal("2", CStr(Main.GridControl_match.Rows(1).Cells(Main.columnConcoursScore2.Index).Value))
                   Assert.True(Main.columnConcoursScore1.ReadOnly)
                   ' Going back from round 1 stays on round 1. The refresh menu item then returns
                   ' to the current round and unlocks the scores.
                   Main.buttonConcoursPrecedent.PerformClick()
                   Assert.Equal(1, Main.TourAffich)
                   Main.RafraichirLaVueToolStripMenuItem.PerformClick()
                   Assert.Equal(2, Main.TourAffich)
                   Assert.Equal({"1-3", "2-4"}, Ui.Pairs(Main))
                   Assert.False(Main.columnConcoursScore1.ReadOnly)
               End Sub)
    End Sub

    <Fact>
    Public Sub ResetEmptiesRoundsStandingsAndResultsButKeepsTheTeams()
        Ui.Run(Sub(Main)
                   Ui.FirstRound(Main, 4)
                   Ui.Scores(Main, 3)
                   ' The reset button clears the rounds, the round counter and all three grids but
                   ' keeps the four teams. A new draw then starts again from 1-2, 3-4.
                   Main.Button12.PerformClick()
                   Assert.Null(Main.Rencontre)
                   Assert.Equal(0, Main.TourActuel)
                   Assert.Equal(0, Main.GridControl_match.Rows.Count + Main.dataGridViewConcoursClassement.Rows.Count + Main.dataGridViewResultatClassement.Rows.Count)
                   Assert.Equal(4, Main.GridControl1.Rows.Count)
                   Main.buttonConcoursSuivant.PerformClick()
                   Assert.Equal({"1-2", "3-4"}, Ui.Pairs(Main))
               End Sub)
    End Sub

    <Fact>
    Public Sub ResultsShowTheRankingThePodiumAndTheTeamsPlayers()
        Ui.Run(Sub(Main)
                   ' With two players per team, the results text boxes show both names of a team.
                   Main.TypeEquipe = 2
                   Ui.FirstRound(Main, 4)
                   ' Team 2 beats team 1 by 13 to 2, and team 3 beats team 4 by 13 to 12. The
                   ' ranking by difference is then 2 (+11), 3 (+1), 4 (-1), 1 (-11).
                   Ui.Edit(Main.GridControl_match, 0, Main.columnConcoursScore1, "2")
                   Ui.Edit(Main.GridControl_match, 0, Main.columnConcoursScore2, "13")
                   Ui.Edit(Main.GridControl_match, 1, Main.columnConcoursScore1, "13")
                   Ui.Edit(Main.GridControl_match, 1, Main.columnConcoursScore2, "12")
                   ' The top row reads rank 1, team 2, one win, no loss, 13 for, 2 against, and 11
                   ' difference.
                   Assert.Equal({"1", "2", "1", "0", "13", "2", "11"}, Enumerable.Range(0, 7).Select(Function(C) CStr(Main.dataGridViewResultatClassement.Rows(0).Cells(C).Value)).ToArray())
                   Assert.Equal({"2", "3", "4", "1"}, Main.dataGridViewResultatClassement.Rows.Cast(Of DataGridViewRow)().Select(Function(R) CStr(R.Cells(Main.ColumnTwenty.Index).Value)).ToArray())
                   Assert.Contains("Nom2 Autre2", Main.TextBox_1.Text)
                   Assert.Contains("Nom3", Main.TextBox_2.Text)
                   ' The protected OnCellMouseEnter is called through reflection so that the hover
                   ' handler fills the tooltip of row 2, the third-placed team 4, with its
                   ' players.
                   GetType(DataGridView).GetMethod("OnCellMouseEnter", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Main.dataGridViewResultatClassement, {New DataGridViewCellEventArgs(1, 2)})
                   Assert.Equal("Nom4 Autre4", Main.dataGridViewResultatClassement.Rows(2).Cells(1).ToolTipText)
               End Sub)
    End Sub

    <Fact>
    Public Sub PrintWritesTheDisplayedRoundAsAPageAndShowsIt()
        Ui.Run(Sub(Main)
                   Ui.FirstRound(Main, 4)
                   ' All scores of round 1 are 13-8, so the match between teams 3 and 4 appears
                   ' with those numbers in the printed row.
                   Ui.Scores(Main, 8)
                   ' The viewer that printing opens is closed as soon as it shows, so that the
                   ' click returns.
                   Ui.Answer(Sub(Dialog) Dialog.Close())
                   Main.btn_printer.PerformClick()
                   ' Printing writes the displayed round to Tour_1.html in the program's temp
                   ' folder.
                   Dim Page As String = File.ReadAllText(Path.Combine(Main.TEMPFolder, "Tour_1.html"))
                   Assert.Contains("<td> 3 Nom3</td><td>13</td><td>8</td><td> 4 Nom4</td>", Page)
               End Sub)
    End Sub

    <Fact>
    Public Sub LabelsWriteAPagePerTeamAndTheViewerMovesBetweenThem()
        Ui.Run(Sub(Main)
                   Ui.Teams(Main, 3)
                   Dim Counters As New List(Of String)
                   ' The handler records the page counter, clicks Next three times, then Previous
                   ' once, before closing the viewer.
                   Ui.Answer(Sub(Dialog)
                                 Dim Viewer As frm_HTML_Viewer = CType(Dialog, frm_HTML_Viewer)
                                 Counters.Add(Viewer.ToolStripStatusLabel_PageAct.Text & "/" & Viewer.ToolStripStatusLabel_PageTot.Text)
                                 Viewer.ToolStripButton_NavSuiv.PerformClick()
                                 Viewer.ToolStripButton_NavSuiv.PerformClick()
                                 Viewer.ToolStripButton_NavSuiv.PerformClick()
                                 Counters.Add(Viewer.ToolStripStatusLabel_PageAct.Text)
                                 Viewer.ToolStripButton_NavPrec.PerformClick()
                                 Counters.Add(Viewer.ToolStripStatusLabel_PageAct.Text)
                                 Dialog.Close()
                             End Sub)
                   Main.buttonEtiquettes.PerformClick()
                   ' With three teams the counter starts at 0 of 2. Three Next clicks stop at 2
                   ' rather than wrapping, and Previous steps back to 1.
                   Assert.Equal("0/2", Counters(0))
                   Assert.Equal("2", Counters(1))
                   Assert.Equal("1", Counters(2))
                   ' Each team gets its own label file, named by team number.
                   Assert.Contains("Nom3", File.ReadAllText(Path.Combine(Main.TEMPFolder, "Etiquettes_3.html")))
               End Sub)
    End Sub
End Class
