Namespace App.StringTables
Partial Module TeamList

    ''' <summary>
    ''' New tournament: asks its name and the players per team. OK sets the name, the team size and
    ''' the day, and empties the teams and the rounds; Cancel or an empty answer changes nothing.
    ''' </summary>
    Public Function ShowEquipeDialog() As DialogResult
        Dim Nom As String = InputBox("Nom du concours :", "Nouveau concours")
        If Nom = "" Then Return DialogResult.Cancel
        Dim Joueurs As String = InputBox("Nombre de joueurs par équipe (1 à 3) :", "Nouveau concours", "3")
        If Not IsNumeric(Joueurs) OrElse Val(Joueurs) < 1 OrElse Val(Joueurs) > 3 Then Return DialogResult.Cancel

        With Petanque_CUP.frm_Main
            .NomConcours = Nom
            .TypeEquipe = CInt(Joueurs)
            .Days = New Date() {Today}
            .pcupFile = ""
            .ColEquipe.Clear()
            Reload_Equipe(.ColEquipe, .GridControl1)
        End With
        Reset()
        Return DialogResult.OK
    End Function

    ''' <summary>
    ''' Writes the tournament, its teams, its matches with their results and the current round to
    ''' pcupFile, one record a line, each line through TEncrypt. Asks for the file the first time.
    ''' </summary>
    Public Sub SaveConcours(ByVal TypeEquipe As Integer, ByVal NomConcours As String, ByVal Days() As Date)
        With Petanque_CUP.frm_Main
            If String.IsNullOrEmpty(.pcupFile) Then
                Dim Dialog As New SaveFileDialog()
                Dialog.Filter = "Concours (*.pcup)|*.pcup"
                Dialog.FileName = NomConcours
                If Dialog.ShowDialog() <> DialogResult.OK Then Exit Sub
                .pcupFile = Dialog.FileName
            End If

            Dim Jours As New List(Of String)
            If Days IsNot Nothing Then
                For Each Day As Date In Days
                    Jours.Add(Day.ToString("yyyy-MM-dd"))
                Next
            End If
            Dim Lines As New List(Of String)
            Lines.Add(Join({"Concours", NomConcours, CStr(TypeEquipe), Join(Jours.ToArray(), ";")}, vbTab))
            For Each Equipe As Petanque_CUP.cls_Equipe In .ColEquipe
                Lines.Add(Join({"Equipe", CStr(Equipe.Id), CStr(Equipe.Equipe), Equipe.Nom_1, Equipe.Nom_2, Equipe.Nom_3, Equipe.Club, Equipe.Lic_1, Equipe.Lic_2, Equipe.Lic_3, Equipe.PaieInscription}, vbTab))
            Next
            If .TabMatch IsNot Nothing Then
                For Row As Integer = 0 To .TabMatch.GetUpperBound(0)
                    Dim Fields(.TabMatch.GetLength(1)) As String
                    Fields(0) = "Match"
                    For Col As Integer = 0 To .TabMatch.GetUpperBound(1)
                        Fields(Col + 1) = .TabMatch(Row, Col)
                    Next
                    Lines.Add(Join(Fields, vbTab))
                Next
            End If
            Lines.Add("Tour" & vbTab & .TourActuel)

            File.WriteAllLines(.pcupFile, Lines.ConvertAll(AddressOf FileHelper.TEncrypt))
        End With
    End Sub

    ''' <summary>
    ''' Reads a tournament file back: teams, rounds, the current round on screen, the standings.
    ''' </summary>
    Public Sub OpenConcours()
        Dim Dialog As New OpenFileDialog()
        Dialog.Filter = "Concours (*.pcup)|*.pcup"
        If Dialog.ShowDialog() <> DialogResult.OK Then Exit Sub

        With Petanque_CUP.frm_Main
            .ColEquipe.Clear()
            Reset()
            Dim Matchs As New List(Of String())
            For Each Line As String In File.ReadAllLines(Dialog.FileName)
                Dim Fields() As String = Split(FileHelper.TDecrypt(Line), vbTab)
                Select Case Fields(0)
                    Case "Concours"
                        .NomConcours = Fields(1)
                        .TypeEquipe = CInt(Fields(2))
                        Dim Jours As New List(Of Date)
                        For Each Day As String In Split(Fields(3), ";")
                            If Day <> "" Then Jours.Add(Date.ParseExact(Day, "yyyy-MM-dd", Globalization.CultureInfo.InvariantCulture))
                        Next
                        .Days = Jours.ToArray()
                    Case "Equipe"
                        .ColEquipe.Add(New Petanque_CUP.cls_Equipe(CInt(Fields(1)), CInt(Fields(2)), Fields(3), Fields(4), Fields(5), Fields(6), Fields(7), Fields(8), Fields(9), CBool(Fields(10))), Fields(1))
                    Case "Match"
                        Matchs.Add(Fields)
                    Case "Tour"
                        .TourActuel = CInt(Fields(1))
                End Select
            Next

            If Matchs.Count > 0 Then
                Dim TabMatch(Matchs.Count - 1, 7) As String
                Dim Rencontre(Matchs.Count - 1, 4) As String
                For Row As Integer = 0 To Matchs.Count - 1
                    For Col As Integer = 0 To TabMatch.GetUpperBound(1)
                        TabMatch(Row, Col) = Matchs(Row)(Col + 1)
                    Next
                    Rencontre(Row, 0) = TabMatch(Row, 0)
                    Rencontre(Row, 1) = TabMatch(Row, 1)
                    Rencontre(Row, 2) = TabMatch(Row, 2)
                    Rencontre(Row, 3) = TabMatch(Row, 5)
                    Rencontre(Row, 4) = TabMatch(Row, 6)
                Next
                .TabMatch = TabMatch
                .Rencontre = Rencontre
            End If

            .pcupFile = Dialog.FileName
            Reload_Equipe(.ColEquipe, .GridControl1)
            ShowCurrentRound()
        End With
    End Sub

    ''' <summary>
    ''' Asks whether to save the open tournament, then empties the window.
    ''' </summary>
    Public Sub CloseConcours()
        With Petanque_CUP.frm_Main
            If FileHelper.YesNoMsgbox(.NomConcours, .pcupFile, MsgBoxStyle.YesNoCancel) Then
                .NomConcours = ""
                .pcupFile = ""
                .TypeEquipe = 0
                .Days = Nothing
                .ColEquipe.Clear()
                Reload_Equipe(.ColEquipe, .GridControl1)
                Reset()
            End If
        End With
    End Sub

    Public Sub FillTeamListDTG(ByVal Coll As Collection, ByVal dgView As DataGridView)
        Reload_Equipe(Coll, dgView)
    End Sub

    ''' <summary>
    ''' Binds the team grid to the collection through a new BindingSource.
    ''' </summary>
    Public Sub Reload_Equipe(ByVal Coll As Collection, ByVal dgView As DataGridView)
        Dim SourceBind As New BindingSource
        SourceBind.DataSource = Coll
        dgView.DataSource = Nothing
        dgView.DataSource = SourceBind
    End Sub

    ''' <summary>
    ''' With the delete button as BtnSenderEquipe, removes the team with this Id.
    ''' </summary>
    Public Sub GetDTGEquipeSelection(ByVal Id_Equipe As Object, ByVal Coll As Collection, ByVal dgView As DataGridView)
        If Petanque_CUP.frm_Main.BtnSenderEquipe Is Petanque_CUP.frm_Main.buttonJoueurSupprimer Then
            RemoveTeam(CInt(Id_Equipe), Coll, dgView)
        End If
    End Sub

    ''' <summary>
    ''' Back to the current round: its matches, its scores open to entry, the standings.
    ''' </summary>
    Public Sub ShowCurrentRound()
        With Petanque_CUP.frm_Main
            .TourAffich = .TourActuel
            DisplayTour(.TourAffich, .Rencontre, .TabClassement, .TabMatch, .GridControl_match, .dataGridViewConcoursClassement)
            .labelTour.Text = StringResolver.GetString(736856904) & .TourAffich
            .columnConcoursScore1.ReadOnly = False
            .columnConcoursScore2.ReadOnly = False
        End With
    End Sub

    ''' <summary>
    ''' Clears the rounds, the standings and the results; the teams stay.
    ''' </summary>
    Public Sub Reset()
        With Petanque_CUP.frm_Main
            .Rencontre = Nothing
            .TabMatch = Nothing
            .TabClassement = Nothing
            .TourActuel = 0
            .TourAffich = 0
            .GridControl_match.Rows.Clear()
            .dataGridViewConcoursClassement.Rows.Clear()
            .dataGridViewResultatClassement.Rows.Clear()
            .TextBox_1.Text = ""
            .TextBox_2.Text = ""
            .TextBox_DT.Text = ""
            .labelTour.Text = ""
            .columnConcoursScore1.ReadOnly = False
            .columnConcoursScore2.ReadOnly = False
            .buttonConcoursSuivant.Enabled = True
        End With
    End Sub

    ''' <summary>
    ''' Draws round TourActuel + 1, Swiss-style: the first round in team order, later rounds by
    ''' standing, no pair that has met before. With an odd team count the lowest placed team that
    ''' has not sat out yet sits out. Arbitres and terrains are handed out in turn. The new matches
    ''' are appended to Rencontre and TabMatch and returned like Rencontre's rows.
    ''' </summary>
    Public Function fct_Tournois(ByVal Coll As Collection, ByRef Rencontre As String(,), ByRef TabMatch As String(,), ByVal TourActuel As Integer, ByVal ListeArbitre As Collection, ByVal ListeTerrain As Collection) As String(,)
        Dim Classement As String(,) = CalculClassement(Coll, TabMatch, TourActuel)
        Dim Ordre As New List(Of String)
        For Row As Integer = 0 To Classement.GetUpperBound(0)
            Ordre.Add(Classement(Row, 0))
        Next

        If Ordre.Count Mod 2 = 1 Then
            Dim Matchs As String(,) = TabMatch
            Dim Exempte As String = Ordre.FindLast(Function(Equipe) MatchsJoues(Matchs, Equipe) = TourActuel)
            Ordre.Remove(If(Exempte, Ordre(Ordre.Count - 1)))
        End If

        Dim Paires As List(Of String) = Apparier(Ordre, Rencontre)
        If Paires Is Nothing Then Paires = Ordre

        Dim NbMatch As Integer = Paires.Count \ 2
        Dim Debut As Integer = If(Rencontre Is Nothing, 0, Rencontre.GetLength(0))
        Dim DebutMatch As Integer = If(TabMatch Is Nothing, 0, TabMatch.GetLength(0))
        Rencontre = FileHelper.ResizeArray(Rencontre, Debut + NbMatch - 1, 4)
        TabMatch = FileHelper.ResizeArray(TabMatch, DebutMatch + NbMatch - 1, 7)
        Dim Resultat(NbMatch - 1, 4) As String

        For Match As Integer = 0 To NbMatch - 1
            Dim Ligne() As String = {CStr(TourActuel + 1), Paires(2 * Match), Paires(2 * Match + 1), Tirer(ListeArbitre, Debut + Match), Tirer(ListeTerrain, Debut + Match)}
            For Col As Integer = 0 To Ligne.GetUpperBound(0)
                Resultat(Match, Col) = Ligne(Col)
                Rencontre(Debut + Match, Col) = Ligne(Col)
            Next
            TabMatch(DebutMatch + Match, 0) = Ligne(0)
            TabMatch(DebutMatch + Match, 1) = Ligne(1)
            TabMatch(DebutMatch + Match, 2) = Ligne(2)
            TabMatch(DebutMatch + Match, 5) = Ligne(3)
            TabMatch(DebutMatch + Match, 6) = Ligne(4)
        Next
        Return Resultat
    End Function

    ' Each team in order, with the next one it has not met yet; Nothing when no such pairing exists
    Private Function Apparier(ByVal Equipes As List(Of String), ByVal Rencontre As String(,)) As List(Of String)
        If Equipes.Count = 0 Then Return New List(Of String)
        For Adversaire As Integer = 1 To Equipes.Count - 1
            If Not DejaRencontre(Rencontre, Equipes(0), Equipes(Adversaire)) Then
                Dim Reste As New List(Of String)(Equipes)
                Reste.RemoveAt(Adversaire)
                Reste.RemoveAt(0)
                Dim Suite As List(Of String) = Apparier(Reste, Rencontre)
                If Suite IsNot Nothing Then
                    Suite.InsertRange(0, {Equipes(0), Equipes(Adversaire)})
                    Return Suite
                End If
            End If
        Next
        Return Nothing
    End Function

    Private Function DejaRencontre(ByVal Rencontre As String(,), ByVal Equipe1 As String, ByVal Equipe2 As String) As Boolean
        If Rencontre Is Nothing Then Return False
        For Row As Integer = 0 To Rencontre.GetUpperBound(0)
            If (Rencontre(Row, 1) = Equipe1 And Rencontre(Row, 2) = Equipe2) Or (Rencontre(Row, 1) = Equipe2 And Rencontre(Row, 2) = Equipe1) Then Return True
        Next
        Return False
    End Function

    Private Function MatchsJoues(ByVal TabMatch As String(,), ByVal Equipe As String) As Integer
        Dim Count As Integer = 0
        If TabMatch IsNot Nothing Then
            For Row As Integer = 0 To TabMatch.GetUpperBound(0)
                If TabMatch(Row, 1) = Equipe Or TabMatch(Row, 2) = Equipe Then Count += 1
            Next
        End If
        Return Count
    End Function

    Private Function Tirer(ByVal Liste As Collection, ByVal Index As Integer) As String
        If Liste Is Nothing OrElse Liste.Count = 0 Then Return ""
        Return CStr(Liste((Index Mod Liste.Count) + 1))
    End Function

    ''' <summary>
    ''' Reads the scores of the displayed round from the match grid into TabMatch, shows the
    ''' standings and the results, and answers True when every match has two numeric scores.
    ''' </summary>
    Public Function CheckMatchGrid(ByVal Grid As DataGridView, ByVal GridClassement As DataGridView) As Boolean
        Dim Complet As Boolean = Grid.Rows.Count > 0
        With Petanque_CUP.frm_Main
            For Each Row As DataGridViewRow In Grid.Rows
                Dim Equipe1 As String = Split(CStr(Row.Cells(.ColumnNine.Index).Value), StringResolver.GetString(736856301))(1)
                Dim Score1 As String = CStr(Row.Cells(.columnConcoursScore1.Index).Value)
                Dim Score2 As String = CStr(Row.Cells(.columnConcoursScore2.Index).Value)
                For Index As Integer = 0 To .TabMatch.GetUpperBound(0)
                    If .TabMatch(Index, 0) = CStr(.TourAffich) And .TabMatch(Index, 1) = Equipe1 Then
                        .TabMatch(Index, 3) = Score1
                        .TabMatch(Index, 4) = Score2
                    End If
                Next
                If Not (IsNumeric(Score1) And IsNumeric(Score2)) Then Complet = False
            Next
            AfficherClassement(.TourAffich, GridClassement)
        End With
        Return Complet
    End Function

    ''' <summary>
    ''' Shows round N from TabMatch in the match grid, and the standings after that round.
    ''' </summary>
    Public Function DisplayTour(ByVal N As Integer, ByVal Rencontre As String(,), ByVal TabClassement As String(,), ByVal TabMatch As String(,), ByVal Grid As DataGridView, ByVal GridClassement As DataGridView) As String
        With Petanque_CUP.frm_Main
            Grid.Rows.Clear()
            If TabMatch IsNot Nothing Then
                For Index As Integer = 0 To TabMatch.GetUpperBound(0)
                    If TabMatch(Index, 0) = CStr(N) Then
                        Dim Row As DataGridViewRow = Grid.Rows(Grid.Rows.Add())
                        If TabMatch(Index, 7) <> "" Then Row.Cells(.CheckBoxColumnTwo.Index).Value = TabMatch(Index, 7)
                        Row.Cells(.ColumnSeven.Index).Value = TabMatch(Index, 5)
                        Row.Cells(.ColumnEight.Index).Value = TabMatch(Index, 6)
                        Row.Cells(.ColumnNine.Index).Value = StringResolver.GetString(736856905) & TabMatch(Index, 1) & StringResolver.GetString(736856297) & NomsEquipe(TabMatch(Index, 1))
                        Row.Cells(.columnConcoursScore1.Index).Value = TabMatch(Index, 3)
                        Row.Cells(.columnConcoursScore2.Index).Value = TabMatch(Index, 4)
                        Row.Cells(.ColumnTwelve.Index).Value = StringResolver.GetString(736856905) & TabMatch(Index, 2) & StringResolver.GetString(736856297) & NomsEquipe(TabMatch(Index, 2))
                    End If
                Next
            End If
            AutoFitGridColumnWidth(Grid, .SplitContainer3.Panel1)
        End With
        AfficherClassement(N, GridClassement)
        Return CStr(N)
    End Function

    ''' <summary>
    ''' The columns fill the width of the panel that holds the grid.
    ''' </summary>
    Public Sub AutoFitGridColumnWidth(ByVal Grid As DataGridView, ByVal Panel As Control)
        Grid.Width = Panel.ClientSize.Width
        Grid.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
    End Sub

    ' The players' names of a team, joined as the match grid shows them
    Private Function NomsEquipe(ByVal Numero As String) As String
        For Each Equipe As Petanque_CUP.cls_Equipe In Petanque_CUP.frm_Main.ColEquipe
            If CStr(Equipe.Equipe) = Numero Then
                Select Case Petanque_CUP.frm_Main.TypeEquipe
                    Case 2
                        Return Equipe.Nom_1 & StringResolver.GetString(736856302) & Equipe.Nom_2
                    Case 3
                        Return Equipe.Nom_1 & StringResolver.GetString(736856302) & Equipe.Nom_2 & StringResolver.GetString(736856302) & Equipe.Nom_3
                End Select
                Return Equipe.Nom_1
            End If
        Next
        Return ""
    End Function

    ''' <summary>
    ''' A row per team, best placed first, from the matches of rounds 1 to Tour that have two
    ''' scores: number, won, lost, points for, points against, difference. Places go by matches
    ''' won, then difference, then points for; equal teams keep their registration order.
    ''' </summary>
    Private Function CalculClassement(ByVal Coll As Collection, ByVal TabMatch As String(,), ByVal Tour As Integer) As String(,)
        Dim Lignes As New List(Of Integer())
        For Each Equipe As Petanque_CUP.cls_Equipe In Coll
            Lignes.Add(New Integer() {Equipe.Equipe, 0, 0, 0, 0})
        Next
        If TabMatch IsNot Nothing Then
            For Index As Integer = 0 To TabMatch.GetUpperBound(0)
                If Val(TabMatch(Index, 0)) <= Tour And IsNumeric(TabMatch(Index, 3)) And IsNumeric(TabMatch(Index, 4)) Then
                    For Each Ligne As Integer() In Lignes
                        If CStr(Ligne(0)) = TabMatch(Index, 1) Then Marquer(Ligne, CInt(TabMatch(Index, 3)), CInt(TabMatch(Index, 4)))
                        If CStr(Ligne(0)) = TabMatch(Index, 2) Then Marquer(Ligne, CInt(TabMatch(Index, 4)), CInt(TabMatch(Index, 3)))
                    Next
                End If
            Next
        End If

        Dim Tri As List(Of Integer()) = Lignes.OrderByDescending(Function(L) L(1)).ThenByDescending(Function(L) L(3) - L(4)).ThenByDescending(Function(L) L(3)).ToList()
        Dim Classement(Tri.Count - 1, 5) As String
        For Row As Integer = 0 To Tri.Count - 1
            Classement(Row, 0) = CStr(Tri(Row)(0))
            Classement(Row, 1) = CStr(Tri(Row)(1))
            Classement(Row, 2) = CStr(Tri(Row)(2))
            Classement(Row, 3) = CStr(Tri(Row)(3))
            Classement(Row, 4) = CStr(Tri(Row)(4))
            Classement(Row, 5) = CStr(Tri(Row)(3) - Tri(Row)(4))
        Next
        Return Classement
    End Function

    Private Sub Marquer(ByVal Ligne As Integer(), ByVal Pour As Integer, ByVal Contre As Integer)
        If Pour > Contre Then Ligne(1) += 1
        If Pour < Contre Then Ligne(2) += 1
        Ligne(3) += Pour
        Ligne(4) += Contre
    End Sub

    ' Recomputes TabClassement up to round Tour and shows it in the standings, the results and the podium
    Private Sub AfficherClassement(ByVal Tour As Integer, ByVal GridClassement As DataGridView)
        With Petanque_CUP.frm_Main
            .TabClassement = CalculClassement(.ColEquipe, .TabMatch, Tour)
            GridClassement.Rows.Clear()
            .dataGridViewResultatClassement.Rows.Clear()
            Dim Podium() As TextBox = {.TextBox_1, .TextBox_2, .TextBox_DT}
            For Row As Integer = 0 To Podium.GetUpperBound(0)
                Podium(Row).Text = ""
            Next
            For Row As Integer = 0 To .TabClassement.GetUpperBound(0)
                Dim Ligne() As Object = {.TabClassement(Row, 0), .TabClassement(Row, 1), .TabClassement(Row, 2), .TabClassement(Row, 3), .TabClassement(Row, 4), .TabClassement(Row, 5)}
                GridClassement.Rows.Add(Ligne)
                .dataGridViewResultatClassement.Rows.Add({CObj(Row + 1)}.Concat(Ligne).ToArray())
                If Row < Podium.Length Then Podium(Row).Text = (Row + 1) & ". Équipe " & .TabClassement(Row, 0) & " : " & NomsEquipe(.TabClassement(Row, 0))
            Next
        End With
    End Sub

End Module
End Namespace
