' The tournament file, start-up, settings, language, help
Public Class ConcoursTests
    ''' <summary>
    ''' Each test gets its own path in a shared folder under the system temp directory.
    ''' CreateDirectory does nothing when the folder already exists, and deleting any leftover file
    ''' means a test never reads output from an earlier run.
    ''' </summary>
    Private Shared Function TempFile(ByVal Name As String) As String
        Dim Folder As String = Path.Combine(Path.GetTempPath(), "Petanque_CUP_tests")
        Directory.CreateDirectory(Folder)
        Dim FileName As String = Path.Combine(Folder, Name)
        File.Delete(FileName)
        Return FileName
    End Function

    ''' <summary>
    ''' Checks the values loaded at start-up from the shipped option and auto-completion files. It
    ''' then checks that the add-team dialog uses the very same club collection the form holds, not
    ''' a separate one.
    ''' </summary>
    <Fact>
    Public Sub StartUpReadsTheShippedOptionsAndAutoCompletion()
        Ui.Run(Sub(Main)
                   Assert.Equal("fr", Main.LangageUI)
                   Assert.True(Main.SuggestName And Main.SuggestClub)
                   Assert.Equal(10, Main.ListeTerrain.Count)
                   Assert.Equal("Arbitre 2", Main.ListeArbitre(2))
                   Assert.Contains("Boule Lyonnaise", Main.AutoCompleteSourceClubs.Cast(Of String)())
                   Assert.True(Directory.Exists(Main.TEMPFolder))
                   Assert.Equal(" ", Main.textBoxJoueurEquipe.Text)
                   ' The dialog handler is registered before the click that opens the dialog. It
                   ' closes the dialog, so the test goes on.
                   Ui.Answer(Sub(Dialog)
                                 Assert.Same(Main.AutoCompleteSourceClubs, CType(Dialog, frm_AddTeam).ClubTextBox.AutoCompleteCustomSource)
                                 Dialog.Close()
                             End Sub)
                   Main.buttonJoueurAjouter.PerformClick()
               End Sub)
    End Sub

    <Fact>
    Public Sub NewAsksNameAndTeamSizeThenWritesTheFileAndCancelChangesNothing()
        Dim FileName As String = TempFile("nouveau.pcup")
        Ui.Run(Sub(Main)
                   ' Cancelling the first prompt of New stops it before a name is set, so
                   ' NomConcours stays Nothing.
                   Ui.Answer(Ui.Press(DialogResult.Cancel))
                   Main.btn_new.PerformClick()
                   Assert.Null(Main.NomConcours)
                   ' Two teams are entered first. The row count checked below shows that a new
                   ' tournament starts with an empty team grid.
                   Ui.Teams(Main, 2)
                   Ui.Answer(Ui.Type("Coupe d'hiver"), Ui.Type("2"), Ui.Choose(FileName))
                   Main.ToolStripMenuItem2.PerformClick()
                   Assert.Equal({"Coupe d'hiver", "2", FileName}, {Main.NomConcours, CStr(Main.TypeEquipe), Main.pcupFile})
                   Assert.Equal(0, Main.GridControl1.Rows.Count)
                   ' The first line of the file is the encrypted header: name, team size and
                   ' today's date in yyyy-MM-dd, separated by tabs.
                   Assert.Equal("Concours" & vbTab & "Coupe d'hiver" & vbTab & "2" & vbTab & Today.ToString("yyyy-MM-dd"), FileHelper.TDecrypt(File.ReadAllLines(FileName)(0)))
               End Sub)
    End Sub

    ' A tournament of three teams and two rounds, the second one scored, saved to FileName
    Private Shared Sub SaveTwoRounds(ByVal Main As frm_Main, ByVal FileName As String)
        ' The three answers are used in order: tournament name, team size, then the file to write.
        Ui.Answer(Ui.Type("Coupe"), Ui.Type("1"), Ui.Choose(FileName))
        Main.btn_new.PerformClick()
        Ui.FirstRound(Main, 3)
        ' Round 1 is scored with 4 and round 2 with 11. The value 11 is what the open test expects
        ' to find in the restored match grid.
        Ui.Scores(Main, 4)
        Main.buttonConcoursSuivant.PerformClick()
        Ui.Scores(Main, 11)
        Main.btn_save.PerformClick()
    End Sub

    <Fact>
    Public Sub SaveWritesTeamsMatchesAndRoundEachLineEncrypted()
        Dim FileName As String = TempFile("sauve.pcup")
        Ui.Run(Sub(Main)
                   SaveTwoRounds(Main, FileName)
                   Dim Lines As String() = File.ReadAllLines(FileName)
                   ' No raw line contains a team name, so every line is stored encrypted and not
                   ' just the header.
                   Assert.DoesNotContain(Lines, Function(L) L.Contains("Nom1"))
                   Dim Plain As String() = Lines.Select(AddressOf FileHelper.TDecrypt).ToArray()
                   ' Once decrypted, index 3 is the third team's record, with its empty fields
                   ' kept as consecutive tabs and the trailing flag written as False.
                   Assert.Equal("Equipe" & vbTab & "3" & vbTab & "3" & vbTab & "Nom3" & vbTab & "Autre3" & vbTab & vbTab & "Club3" & vbTab & vbTab & vbTab & vbTab & "False", Plain(3))
                   ' With three teams there is one match per round, so two rounds give two Match
                   ' lines, and the file ends with the current round.
                   Assert.Equal(2, Plain.Count(Function(L) L.StartsWith("Match")))
                   Assert.Equal("Tour" & vbTab & "2", Plain.Last())
               End Sub)
    End Sub

    <Fact>
    Public Sub OpenRestoresTeamsRoundsStandingsAndTheCurrentRound()
        Dim FileName As String = TempFile("ouvre.pcup")
        ' Saving and opening run in separate sessions, so everything checked afterwards comes from
        ' the file alone.
        Ui.Run(Sub(Main) SaveTwoRounds(Main, FileName))
        Ui.Run(Sub(Main)
                   Ui.Answer(Ui.Choose(FileName))
                   Main.btn_open.PerformClick()
                   Assert.Equal({"Coupe", "3", "2", "2"}, {Main.NomConcours, CStr(Main.GridControl1.Rows.Count), CStr(Main.TourActuel), CStr(Main.TourAffich)})
                   Assert.Equal(" 2", Main.labelTour.Text)
                   Assert.Equal(1, Main.GridControl_match.Rows.Count)
                   Assert.Equal("11", CStr(Main.GridControl_match.Rows(0).Cells(Main.columnConcoursScore2.Index).Value))
                   Assert.Equal(3, Main.dataGridViewConcoursClassement.Rows.Count)
                   Assert.Equal(2, Main.Rencontre.GetLength(0))
                   Main.TabControl1.SelectedTab = Main.TabPage2
                   ' Moving on from the restored round adds a third Rencontre row, so the reopened
                   ' state is enough to continue the tournament.
                   Main.buttonConcoursSuivant.PerformClick()
                   Assert.Equal(3, Main.Rencontre.GetLength(0))
               End Sub)
    End Sub

    <Fact>
    Public Sub OpenAsksWhetherToSaveTheTournamentItReplaces()
        Dim FileName As String = TempFile("remplace.pcup")
        Ui.Run(Sub(Main)
                   SaveTwoRounds(Main, FileName)
                   ' A fourth team is added after the save. Answering Yes saves it before the file
                   ' is reopened, so both the file and the grid hold four teams.
                   Ui.Teams(Main, 1)
                   Ui.Answer(Ui.Press(DialogResult.Yes), Ui.Choose(FileName))
                   Main.btn_open.PerformClick()
                   Assert.Equal(4, File.ReadAllLines(FileName).Count(Function(L) FileHelper.TDecrypt(L).StartsWith("Equipe")))
                   Assert.Equal(4, Main.GridControl1.Rows.Count)
               End Sub)
    End Sub

    <Fact>
    Public Sub CloseAsksToSaveThenEmptiesTheWindow()
        Dim FileName As String = TempFile("ferme.pcup")
        Ui.Run(Sub(Main)
                   SaveTwoRounds(Main, FileName)
                   Main.TabControl1.SelectedTab = Main.TabPage_Equipes_Joueurs
                   ' Cancel keeps the tournament loaded. No on the second attempt closes it
                   ' without saving and clears the name, file, team grid and round.
                   Ui.Answer(Ui.Press(DialogResult.Cancel))
                   Main.ButtonTwo.PerformClick()
                   Assert.Equal("Coupe", Main.NomConcours)
                   Ui.Answer(Ui.Press(DialogResult.No))
                   Main.ButtonTwo.PerformClick()
                   Assert.Equal({"", "", "0", "0"}, {Main.NomConcours, Main.pcupFile, CStr(Main.GridControl1.Rows.Count), CStr(Main.TourActuel)})
               End Sub)
    End Sub

    <Fact>
    Public Sub ClosingTheWindowAsksToSaveAndEmptiesTheTempFolder()
        Dim FileName As String = TempFile("quitte.pcup")
        Ui.Run(Sub(Main)
                   SaveTwoRounds(Main, FileName)
                   Main.buttonEtiquettes.Focus()
                   Ui.Answer(Sub(Dialog) Dialog.Close())
                   Main.TabControl1.SelectedTab = Main.TabPage_Equipes_Joueurs
                   ' Printing labels leaves a file in the temp folder. Closing the window with No
                   ' must still empty the folder, because cleanup runs whatever the answer.
                   Main.buttonEtiquettes.PerformClick()
                   Assert.NotEmpty(Directory.GetFiles(Main.TEMPFolder))
                   Assert.True(Ui.Asks(DialogResult.No, AddressOf Main.Close))
                   Assert.Empty(Directory.GetFiles(Main.TEMPFolder))
               End Sub)
    End Sub

    <Fact>
    Public Sub TheToolsMenuEditsTheTournamentFileAsPlainLinesAndWritesItBackEncrypted()
        Dim FileName As String = TempFile("edite.pcup")
        Ui.Run(Sub(Main)
                   SaveTwoRounds(Main, FileName)
                   ' The editor shows the decrypted lines. Replacing a name and pressing OK must
                   ' write the file back in a form that Open can read, which the second session
                   ' checks.
                   Ui.Answer(Sub(Dialog)
                                 Dim Editor As frm_TextEdit = CType(Dialog, frm_TextEdit)
                                 Assert.StartsWith("Concours" & vbTab & "Coupe", Editor.RichTextBox1.Lines(0))
                                 Editor.RichTextBox1.Text = Editor.RichTextBox1.Text.Replace("Nom2", "Rose")
                                 Editor.Button_TextEdit_OK.PerformClick()
                             End Sub)
                   Main.MenuItemTwo.PerformClick()
               End Sub)
        Ui.Run(Sub(Main)
                   Ui.Answer(Ui.Choose(FileName))
                   Main.btn_open.PerformClick()
                   Assert.Equal("Rose", CType(Main.ColEquipe("2"), cls_Equipe).Nom_1)
               End Sub)
    End Sub

    <Fact>
    Public Sub AutoCompletionReadsALastSectionToTheEndOfTheFile()
        AutoComplete_FConfig_path = TempFile("AutoComplete.cfg")
        File.WriteAllLines(AutoComplete_FConfig_path, {"Ville", "Lyon", "Club", "Boule Lyonnaise", "Petanque Marseillaise"})
        ' The read runs as a task with a five-second limit, so a read that never stops at the end
        ' of the file fails the test instead of hanging it.
        Dim Reading = Threading.Tasks.Task.Run(Function() LoadAutoCompleteList("Club"))
        Assert.True(Reading.Wait(5000))
        ' The last section is read to the end of the file, and its own heading is returned as the
        ' first item.
        Assert.Equal({"Club", "Boule Lyonnaise", "Petanque Marseillaise"}, Reading.Result.Cast(Of String)())
    End Sub

    <Fact>
    Public Sub ALanguageFlagSetsTheLanguageAndWritesItIntoTheOptions()
        Ui.Run(Sub(Main)
                   ' The options file is copied to a temp path first, so the language flag writes
                   ' into the copy instead of the shipped file.
                   Dim Options As String = TempFile("Options.cfg")
                   File.Copy(OptionsFConfig_path, Options)
                   OptionsFConfig_path = Options
                   Main.MenuItemTwelve.PerformClick()
                   Assert.Equal(" ", Main.LangageUI)
                   Assert.Equal(" ", ReadOptionValue("LangageUI"))
                   ' Writing the language leaves the other options, such as SuggestClub,
                   ' unchanged.
                   Assert.Equal("True", ReadOptionValue("SuggestClub"))
               End Sub)
    End Sub

    <Fact>
    Public Sub HelpAsksBeforeOpeningTheAddressAndNoDoesNothing()
        Ui.Run(Sub(Main)
                   ' Answering No to the help prompt must open nothing.
                   Assert.True(Ui.Asks(DialogResult.No, AddressOf Main.MenuItemNine.PerformClick))
               End Sub)
    End Sub
End Class
