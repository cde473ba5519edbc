' The teams tab: add, edit, delete, search, fees
Public Class TeamTests
    <Fact>
    Public Sub AddButtonEntersTheDialogsTeamWithTheNextNumbers()
        Ui.Run(Sub(Main)
                   ' Answers are used in the order the dialogs open: two teams are entered, then
                   ' the third dialog is cancelled and adds nothing.
                   Ui.Answer(Ui.Team("Alice", "Bob", "Lyon"), Ui.Team("Carla", "Dan", "Nice"), Ui.Press(DialogResult.Cancel))
                   Main.buttonJoueurAjouter.PerformClick()
                   Main.buttonJoueurAjouter.PerformClick()
                   Main.buttonJoueurAjouter.PerformClick()
                   Assert.Equal(2, Main.GridControl1.Rows.Count)
                   Dim Row As DataGridViewRow = Main.GridControl1.Rows(1)
                   ' The second team gets number 2 in both number columns and an unticked fee,
                   ' followed by club and names as typed.
                   Assert.Equal({"2", "False", "2", "Nice", "Carla", "Dan"}, {Main.ColumnOne, Main.CheckBoxColumnOne, Main.ColumnTwo, Main.ColumnThree, Main.ColumnFour, Main.ColumnFive}.Select(Function(C) CStr(Row.Cells(C.Index).Value)).ToArray())
               End Sub)
    End Sub

    <Fact>
    Public Sub EditOpensTheRowsTeamAndWritesTheChangesBack()
        Ui.Run(Sub(Main)
                   Ui.Teams(Main, 3)
                   ' The current cell chooses which row the edit button opens.
                   Main.GridControl1.CurrentCell = Main.GridControl1.Rows(1).Cells(Main.ColumnFour.Index)
                   Ui.Answer(Sub(Dialog)
                                 ' The dialog opens already filled with the row's team, here Nom2.
                                 Assert.Equal("Nom2", CType(Dialog, frm_AddTeam).NameJ1TextBox.Text)
                                 Ui.Team("Zoe", "Yann", "Metz")(Dialog)
                             End Sub)
                   Main.buttonJoueurModifier.PerformClick()
                   ' The change is written both to the team stored under key "2" and to the grid
                   ' row.
                   Assert.Equal("Zoe", CType(Main.ColEquipe("2"), cls_Equipe).Nom_1)
                   Assert.Equal("Metz", CStr(Main.GridControl1.Rows(1).Cells(Main.ColumnThree.Index).Value))
               End Sub)
    End Sub

    <Fact>
    Public Sub DeleteRemovesTheSelectedTeamAndLeavesAnEmptyGridAlone()
        Ui.Run(Sub(Main)
                   ' Deleting with an empty grid must not fail.
                   Main.buttonJoueurSupprimer.PerformClick()
                   Ui.Teams(Main, 3)
                   Main.GridControl1.CurrentCell = Main.GridControl1.Rows(1).Cells(Main.ColumnOne.Index)
                   ' Removing team 2 leaves numbers 1 and 3, so the remaining teams keep their
                   ' numbers.
                   Main.buttonJoueurSupprimer.PerformClick()
                   Assert.Equal({"1", "3"}, Main.GridControl1.Rows.Cast(Of DataGridViewRow)().Select(Function(R) CStr(R.Cells(Main.ColumnOne.Index).Value)).ToArray())
                   Assert.Equal(2, Main.ColEquipe.Count)
               End Sub)
    End Sub

    <Fact>
    Public Sub SearchShowsTheTeamsMatchingEveryCriterionAndResetShowsAll()
        Ui.Run(Sub(Main)
                   Ui.Teams(Main, 12)
                   ' The name filter matches a lowercase "autre1" against Autre1, Autre10, Autre11
                   ' and Autre12, and highlights the found rows in GreenYellow.
                   Main.textBoxJoueurNom.Text = "autre1"
                   Main.buttonJoueurRechercher.PerformClick()
                   Assert.Equal({"1", "10", "11", "12"}, Main.GridControl1.Rows.Cast(Of DataGridViewRow)().Select(Function(R) CStr(R.Cells(Main.ColumnTwo.Index).Value)).ToArray())
                   Assert.Equal(Color.GreenYellow, Main.GridControl1.Rows(0).DefaultCellStyle.BackColor)
                   ' All criteria must hold together. Club1 is contained in Club11, so only team
                   ' 11 remains.
                   Main.textBoxJoueurEquipe.Text = "11"
                   Main.textBoxJoueurClub.Text = "Club1"
                   Main.buttonJoueurRechercher.PerformClick()
                   Assert.Equal(1, Main.GridControl1.Rows.Count)
                   ' The reset button shows all twelve teams again. It leaves the team-number box
                   ' holding a single space and the other two boxes blank once trimmed.
                   Main.buttonJoueursInit.PerformClick()
                   Assert.Equal(12, Main.GridControl1.Rows.Count)
                   Assert.Equal(" ", Main.textBoxJoueurEquipe.Text & Main.textBoxJoueurNom.Text.Trim() & Main.textBoxJoueurClub.Text.Trim())
               End Sub)
    End Sub

    <Fact>
    Public Sub ANonNumericTeamNumberShowsTheMessageAndKeepsTheGrid()
        Ui.Run(Sub(Main)
                   Ui.Teams(Main, 3)
                   ' A team number that is not numeric opens a message box, and the search then
                   ' leaves the grid unfiltered.
                   Main.textBoxJoueurEquipe.Text = "deux"
                   Assert.True(Ui.Asks(DialogResult.OK, AddressOf Main.buttonJoueurRechercher.PerformClick))
                   Assert.Equal(3, Main.GridControl1.Rows.Count)
               End Sub)
    End Sub

    <Fact>
    Public Sub TickingTheFeeSetsTheTeamsPaymentAndTheMenuTicksOrClearsAll()
        Ui.Run(Sub(Main)
                   Ui.Teams(Main, 3)
                   Dim Cell As DataGridViewCell = Main.GridControl1.Rows(1).Cells(Main.CheckBoxColumnOne.Index)
                   Main.GridControl1.CurrentCell = Cell
                   ' The click is sent through the grid's mouse handlers, as a real mouse click
                   ' would be, so that the checkbox handler runs.
                   Ui.Click(Main.GridControl1, Cell)
                   ' Only team 2 has its fee marked, and it is stored as the text "True".
                   Assert.Equal({"False", "True", "False"}, Main.ColEquipe.Cast(Of cls_Equipe)().Select(Function(E) E.PaieInscription).ToArray())
                   ' The two menu items set the fee of every team to "True" or "False".
                   Main.selectionnerToutToolStripMenuItem1.PerformClick()
                   Assert.All(Main.ColEquipe.Cast(Of cls_Equipe)(), Sub(E) Assert.Equal("True", E.PaieInscription))
                   Main.deselectionnerToutToolStripMenuItem.PerformClick()
                   Assert.All(Main.ColEquipe.Cast(Of cls_Equipe)(), Sub(E) Assert.Equal("False", E.PaieInscription))
               End Sub)
    End Sub
End Class
