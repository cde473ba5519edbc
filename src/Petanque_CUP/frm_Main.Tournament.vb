' Event handlers for the main form route clicks, loads and cell edits to TeamList and FileHelper,
' and keep the form's controls in step with their results. Starting a tournament enables the team
' and match controls, saves the competition and fills GridControl1 from ColEquipe. The search
' handlers rebind GridControl1 to a new BindingSource and then stripe its rows. Edits in
' GridControl_match are copied into the shared TabMatch and Rencontre arrays, matched by the row's
' index and the round in TourAffich. The previous-round handler changes TourAffich before it
' redraws, so any later cell edit writes into the round now shown.
Imports App.StringTables

Namespace Petanque_CUP
Partial Public Class frm_Main
    Inherits System.Windows.Forms.Form

    Friend WithEvents Column_Resultat_Gagne As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column_Resultat_Perdu As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column_Resultat_PtsMarque As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column_Resultat_PtsEncaisse As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column_Resultat_Diff As System.Windows.Forms.DataGridViewTextBoxColumn

    '=================Les variables=================

    '===============================================

#Region "EQUIPES"
    Private Sub StartTournament(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Nothing happens unless YesNoMsgbox returns True for the current NomConcours and
        ' pcupFile.
        If FileHelper.YesNoMsgbox(NomConcours, pcupFile, MsgBoxStyle.YesNoCancel) Then
            ' The input buttons and the match grid are enabled only after the team dialog returns
            ' OK. Cancelling leaves them as they were and skips the save.
            If TeamList.ShowEquipeDialog() = Windows.Forms.DialogResult.OK Then
                'Traitement effectué, on autorise la saisie
                buttonJoueurAjouter.Enabled = True
                buttonJoueurModifier.Enabled = True
                buttonJoueurSupprimer.Enabled = True
                buttonJoueurRechercher.Enabled = True
                buttonJoueursInit.Enabled = True
                buttonEtiquettes.Enabled = True
                btn_InfosEquipes.Enabled = True
                btn_ShareNet.Enabled = True
                ButtonOne.Enabled = True
                Button12.Enabled = True
                ButtonTwo.Enabled = True
                buttonConcoursSuivant.Enabled = True
                buttonConcoursPrecedent.Enabled = True
                GridControl_match.Enabled = True

                'Sauvegarde de l'équipe en cours
                TeamList.SaveConcours(TypeEquipe, NomConcours, Days)
                TeamList.FillTeamListDTG(ColEquipe, Me.GridControl1)
            Else : Exit Sub
            End If
        End If
    End Sub

    Private Sub OnStartClick(ByVal sender As Object, ByVal e As System.EventArgs)
        StartTournament(sender, e)
    End Sub

    Private Sub OnFormLoad(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.PrepareForm(sender, e)
    End Sub

    Private Sub OnOpenClick(ByVal sender As Object, ByVal e As System.EventArgs)
        OnOpenPcupClick(sender, e)
    End Sub

    Private Sub OnDataCloseClick(ByVal sender As Object, ByVal e As System.EventArgs)
        TeamList.CloseConcours()
    End Sub

#End Region
#Region "MENU"
    Private Sub OnExitClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If FileHelper.YesNoMsgbox(NomConcours, pcupFile, MsgBoxStyle.YesNoCancel) Then
            ' End stops the application at once, so the temp folder has to be cleaned on the line
            ' before it.
            FileHelper.CleanTempDirectory(TEMPFolder) 'Clean the temp directory before closing the application
            End
        End If
    End Sub

    Private Sub OnMainFormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs)
        ' The dialog's return value is not checked here, so closing goes ahead and the temp folder
        ' is cleaned whatever the answer.
        FileHelper.YesNoMsgbox(NomConcours, pcupFile, MsgBoxStyle.YesNo)
        FileHelper.CleanTempDirectory(TEMPFolder) 'Clean the temp directory before closing the application
    End Sub

#End Region
#Region "TEAMS GRID"
    Private Sub OnDeleteTeamClick(ByVal sender As Object, ByVal e As System.EventArgs)
        'On prépare le FILL pour le bouton supprimer
        BtnSenderEquipe = buttonJoueurSupprimer
        ' The row-count check keeps an empty grid from reading CurrentRow. ColumnOne's value in
        ' the current row is the key passed to TeamList.
        If GridControl1.Rows.Count > 0 Then
            'On recherche la cellule sélectionnée
            TeamList.GetDTGEquipeSelection(GridControl1.CurrentRow.Cells(ColumnOne.Name).Value, ColEquipe, Me.GridControl1)
        End If
    End Sub

    Private Sub OnEditTeamClick(ByVal sender As Object, ByVal e As System.EventArgs)
        EditSelectedTeam(sender, e)
    End Sub

    Private Sub OnCurrentRoundClick(ByVal sender As Object, ByVal e As System.EventArgs)
        TeamList.ShowCurrentRound()
    End Sub

#End Region
#Region "SEARCH"

    Private Sub SearchTeams(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim ListForeColor As Short
        Dim CurrentColor As Color
        Dim Index As Integer
        Dim MSGInfo As String

        ' MSGInfo starts from a default string. It is then replaced by matching LangageUI against
        ' resolved strings, and an unmatched value gets the same message as the first case.
        MSGInfo = StringResolver.GetString(736856823)
        Select Case LangageUI
            Case StringResolver.GetString(736856825)
                MSGInfo = StringResolver.GetString(736856958)
            Case StringResolver.GetString(736856773)
                MSGInfo = StringResolver.GetString(736856953)
            Case StringResolver.GetString(736856769)
                MSGInfo = StringResolver.GetString(736856952)
            Case StringResolver.GetString(736856768)
                MSGInfo = StringResolver.GetString(736856955)
            Case StringResolver.GetString(736856771)
                MSGInfo = StringResolver.GetString(736856954)
            Case Else
                MSGInfo = StringResolver.GetString(736856958)
        End Select

        'Join game : Your search is not understood
        'Jeu de boules :  Votre recherche n'est pas comprise
        If Not IsNumeric(textBoxJoueurEquipe.Text) And Not (textBoxJoueurEquipe.Text = StringResolver.GetString(736856823)) Then
            ' Reached when the team field is neither numeric nor equal to the default resolved
            ' string. The grid is left unchanged and focus returns to the field.
            MsgBox(MSGInfo, MsgBoxStyle.OkOnly)
            textBoxJoueurEquipe.Focus()
        Else
            ' Clearing DataSource first makes sure the grid rebinds to the new search result and
            ' does not reuse the old binding.
            GridControl1.DataSource = Nothing

            Dim bindingsource1 As New BindingSource
            bindingsource1.DataSource = FileHelper.GetDTGEquipeSearch(ColEquipe, Me.textBoxJoueurEquipe.Text, Me.textBoxJoueurNom.Text, Me.textBoxJoueurClub.Text)
            GridControl1.DataSource = bindingsource1

            With Me.GridControl1.Rows
                ListForeColor = 0
                CurrentColor = Color.Green
                ' The colour is switched before it is assigned, so rows 0, 1 and 2 get
                ' GreenYellow, Green and GreenYellow. The Green set before the loop is never
                ' applied directly.
                For Index = 0 To .Count - 1
                    Select Case ListForeColor
                        Case 0
                            ListForeColor = 1
                            CurrentColor = Color.GreenYellow
                        Case Else
                            ListForeColor = 0
                            CurrentColor = Color.Green
                    End Select
                    .Item(Index).DefaultCellStyle.BackColor = CurrentColor
                Next
            End With
        End If
    End Sub

    Private Sub ResetTeamGrid(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim ListForeColor As Short
        Dim CurrentColor As Color
        Dim Index As Integer

        ' The grid is rebound to the full ColEquipe collection and the three search fields are
        ' reset to the default resolved string. The striping repeats SearchTeams' pattern.
        Me.GridControl1.DataSource = Nothing
        Dim bindingsource1 As New BindingSource
        bindingsource1.DataSource = ColEquipe
        GridControl1.DataSource = bindingsource1
        Me.textBoxJoueurEquipe.Text = StringResolver.GetString(736856823)
        Me.textBoxJoueurClub.Text = StringResolver.GetString(736856823)

        Me.textBoxJoueurNom.Text = StringResolver.GetString(736856823)

        With Me.GridControl1.Rows
            ListForeColor = 0
            CurrentColor = Color.Green

            For Index = 0 To .Count - 1
                Select Case ListForeColor
                    Case 0
                        ListForeColor = 1
                        CurrentColor = Color.GreenYellow
                    Case Else
                        ListForeColor = 0
                        CurrentColor = Color.Green
                End Select
                .Item(Index).DefaultCellStyle.BackColor = CurrentColor
            Next
        End With
    End Sub

#End Region
#Region "RENCCONTRE"
    Private Sub OnMatchCellEndEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        Dim MsgInfo As String

        Dim IndexLigneScoreBoxSelect As String
        Dim Index As Integer
        Dim CasesSelectRenc As DataGridViewCell
        Dim MatchCell As Boolean

        ' The message is chosen by the same LangageUI match as in SearchTeams.
        MsgInfo = StringResolver.GetString(736856823)
        Select Case LangageUI
            Case StringResolver.GetString(736856825)
                MsgInfo = StringResolver.GetString(736856958)
            Case StringResolver.GetString(736856773)
                MsgInfo = StringResolver.GetString(736856953)
            Case StringResolver.GetString(736856769)
                MsgInfo = StringResolver.GetString(736856952)
            Case StringResolver.GetString(736856768)
                MsgInfo = StringResolver.GetString(736856955)
            Case StringResolver.GetString(736856771)
                MsgInfo = StringResolver.GetString(736856954)
            Case Else
                MsgInfo = StringResolver.GetString(736856958)
        End Select

        ' The value of ColumnNine in the edited row is read as text. It must contain the resolved
        ' separator, because the second piece after the split is the row key used to find matching
        ' array rows.
        IndexLigneScoreBoxSelect = CStr(Me.GridControl_match.Rows(Me.GridControl_match.CurrentCell.RowIndex).Cells(ColumnNine.Name).Value)

        IndexLigneScoreBoxSelect = Split(IndexLigneScoreBoxSelect, StringResolver.GetString(736856301), -1, CompareMethod.Text)(1)

        'Il faut appeler le tableau MATCH pour mettre à jour la donnée
        If Me.GridControl_match.CurrentCell.ColumnIndex = ColumnSeven.Index And TabMatch Is Nothing = False Then

            ' Length counts every element of a two-dimensional array, so dividing by 8 gives the
            ' row count of an eight-column TabMatch. The same holds for Rencontre with five
            ' columns.
            For Index = 0 To TabMatch.Length / 8 - 1
                If TabMatch(Index, 1) = IndexLigneScoreBoxSelect And TabMatch(Index, 0) = TourAffich.ToString Then
                    TabMatch(Index, 5) = CStr(GridControl_match.CurrentCell.Value)
                End If
            Next

            ' For ColumnSeven, the edit is mirrored in both arrays: TabMatch column 5 and
            ' Rencontre column 3.
            For Index = 0 To Rencontre.Length / 5 - 1
                If Rencontre(Index, 1) = IndexLigneScoreBoxSelect And Rencontre(Index, 0) = TourAffich.ToString Then
                    Rencontre(Index, 3) = CStr(GridControl_match.CurrentCell.Value)
                End If
            Next

        ElseIf Me.GridControl_match.CurrentCell.ColumnIndex = ColumnEight.Index And TabMatch Is Nothing = False Then

            ' ColumnEight maps to TabMatch column 6 and Rencontre column 4.
            For Index = 0 To TabMatch.Length / 8 - 1
                If TabMatch(Index, 1) = IndexLigneScoreBoxSelect And TabMatch(Index, 0) = TourAffich.ToString Then
                    TabMatch(Index, 6) = CStr(GridControl_match.CurrentCell.Value)
                End If
            Next

            For Index = 0 To Rencontre.Length / 5 - 1
                If Rencontre(Index, 1) = IndexLigneScoreBoxSelect And Rencontre(Index, 0) = TourAffich.ToString Then
                    Rencontre(Index, 4) = CStr(GridControl_match.CurrentCell.Value)
                End If
            Next

        ElseIf Me.GridControl_match.CurrentCell.ColumnIndex = CheckBoxColumnTwo.Index And TabMatch Is Nothing = False Then

            ' The check-box column is stored only in TabMatch column 7. Rencontre has no matching
            ' field.
            For Index = 0 To TabMatch.Length / 8 - 1
                If TabMatch(Index, 1) = IndexLigneScoreBoxSelect And TabMatch(Index, 0) = TourAffich.ToString Then
                    TabMatch(Index, 7) = CStr(GridControl_match.CurrentCell.Value)
                End If
            Next

        ElseIf Me.GridControl_match.CurrentCell.ColumnIndex = columnConcoursScore1.Index Or Me.GridControl_match.CurrentCell.ColumnIndex = columnConcoursScore2.Index Then

            CasesSelectRenc = Me.GridControl_match.CurrentCell
            MatchCell = True
            ' A score cell that is numeric or equal to the default resolved string is shown white.
            ' Anything else shows the message and turns the cell red.
            If IsNumeric(CasesSelectRenc.Value) Or CasesSelectRenc.Value = StringResolver.GetString(736856823) Then
                CasesSelectRenc.Style.BackColor = Color.White
            Else
                MsgBox(MsgInfo, MsgBoxStyle.OkOnly)
                CasesSelectRenc.Style.BackColor = Color.Red
            End If

            ' Whether buttonConcoursSuivant is enabled depends only on CheckMatchGrid over the
            ' match and ranking grids. The cell check above only sets the cell's colour.
            If TeamList.CheckMatchGrid(Me.GridControl_match, Me.dataGridViewConcoursClassement) = False Then
                MatchCell = False
            End If

            If MatchCell Then
                buttonConcoursSuivant.Enabled = True
            Else
                buttonConcoursSuivant.Enabled = False
            End If

        End If

    End Sub

    Private Sub OnPreviousRoundClick(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Round 1 is the lower bound. From round 3, for example, TourAffich becomes 2, DisplayTour
        ' redraws both grids for round 2, and the label shows the resolved prefix followed by 2.
        If TourAffich > 1 Then
            TourAffich = TourAffich - 1
            TeamList.DisplayTour(TourAffich, Rencontre, TabClassement, TabMatch, Me.GridControl_match, Me.dataGridViewConcoursClassement)
            labelTour.Text = StringResolver.GetString(736856904) & TourAffich
            ' The score columns of an earlier round are made read-only, while the next button
            ' stays usable so the user can move forward again.
            columnConcoursScore1.ReadOnly = True
            columnConcoursScore2.ReadOnly = True
            buttonConcoursSuivant.Enabled = True
        End If
    End Sub

#End Region
    Private Sub OnOpenPcupClick(ByVal sender As Object, ByVal e As System.EventArgs)

        ' A loaded tournament is closed first, which asks whether to save it.
        If Not pcupFile = StringResolver.GetString(736856823) Then
            TeamList.CloseConcours()
        End If
        ' OpenConcours runs whether or not a tournament was closed first.
        TeamList.OpenConcours()

    End Sub
End Class
End Namespace
