' Event handlers of the main form that tie the team and match grids to the in-memory team
' collection ColEquipe and the match table Rencontre. Hovering a ranking cell builds a tooltip
' from the team's names. Ticking a payment box writes its state back to the matching cls_Equipe,
' and the check-all and uncheck-all handlers set every box in the grid of the active tab.
' DrawNextRound asks TeamList.fct_Tournois for the next round, shows it in GridControl_match,
' appends it to Rencontre and advances TourActuel and TourAffich. User-facing texts are chosen by
' a Select on LangageUI, and the language menu handlers pass the same keys to
' FileHelper.ChangeUiLang.
Option Strict On
Imports App.StringTables


Namespace Petanque_CUP
Partial Public Class frm_Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Cell-enter style handler for dataGridViewResultatClassement. It sets the hovered cell's
    ''' tooltip to the player names of the team shown on that row.
    ''' </summary>
    Private Sub ShowTeamToolTip(ByVal Sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

        Dim CodeEquipe As Integer = 0
        Dim OBjEquipe As cls_Equipe



        ' Get Code equipe
        If e.ColumnIndex >= 0 And e.RowIndex >= 0 Then
            ' Header cells have index -1, so the guard keeps them out. The team code comes from
            ' the ColumnTwenty cell of the hovered row.
            CodeEquipe = CInt(dataGridViewResultatClassement.Rows(e.RowIndex).Cells(ColumnTwenty.Name).Value)

        End If

        'recup Info
        Dim str_Ctx As String = StringResolver.GetString(736856823)


        ' The second guard repeats the first so that header cells get no tooltip and CodeEquipe is
        ' never used while it is still 0.
        If e.ColumnIndex >= 0 And e.RowIndex >= 0 Then

            ' recup info
            For Each OBjEquipe In ColEquipe
                ' The loop does not stop at the first hit, so if two teams share a code the last
                ' one in ColEquipe wins. If none matches, the tooltip keeps the initial resolved
                ' string.
                If OBjEquipe.Equipe = CodeEquipe Then
                    str_Ctx = OBjEquipe.Nom_1
                    ' TypeEquipe is the number of players per team: 2 adds Nom_2, 3 adds Nom_2 and
                    ' Nom_3, and any other value leaves only Nom_1.
                    Select Case TypeEquipe
                        Case 2
                            str_Ctx = str_Ctx & StringResolver.GetString(736856613) & OBjEquipe.Nom_2
                        Case 3
                            str_Ctx = str_Ctx & StringResolver.GetString(736856613) & OBjEquipe.Nom_2 & StringResolver.GetString(736856613) & OBjEquipe.Nom_3
                    End Select

                End If
            Next


            ' The tooltip is set only on the hovered cell, so other cells of the row keep whatever
            ' text they had.
            dataGridViewResultatClassement.Rows(e.RowIndex).Cells(e.ColumnIndex).ToolTipText = str_Ctx

        End If


    End Sub
    ''' <summary>
    ''' Shows a localized Yes/No prompt containing a fixed URL and opens that URL only if the user
    ''' answers Yes.
    ''' </summary>
    Private Sub ConfirmAndOpenLink(ByVal sender As Object, ByVal e As EventArgs)

        Dim Mess As String
        Dim Quest As String
        Dim Title As String
        Dim Url As String

        Mess = StringResolver.GetString(736856823)
        Quest = StringResolver.GetString(736856823)
        Title = StringResolver.GetString(736856823)

        ' LangageUI is compared against resolved language keys. Case Else reuses the first case's
        ' texts, so an unknown key still produces a full prompt.
        Select Case LangageUI
            Case StringResolver.GetString(736856825)

                Mess = StringResolver.GetString(736856197)
                Quest = StringResolver.GetString(736856196)
                Title = StringResolver.GetString(736856199)

            Case StringResolver.GetString(736856773)

                Mess = StringResolver.GetString(736856198)
                Quest = StringResolver.GetString(736856193)
                Title = StringResolver.GetString(736856192)

            Case StringResolver.GetString(736856769)

                Mess = StringResolver.GetString(736856195)
                Quest = StringResolver.GetString(736856194)
                Title = StringResolver.GetString(736856205)

            Case StringResolver.GetString(736856768)

                Mess = StringResolver.GetString(736856204)
                Quest = StringResolver.GetString(736856207)
                Title = StringResolver.GetString(736856206)

            Case StringResolver.GetString(736856771)

                Mess = StringResolver.GetString(736856201)
                Quest = StringResolver.GetString(736856200)
                Title = StringResolver.GetString(736856203)

            Case Else

                Mess = StringResolver.GetString(736856197)
                Quest = StringResolver.GetString(736856196)
                Title = StringResolver.GetString(736856199)

        End Select

        Url = StringResolver.GetString(736856202)

        ' The message is Mess, a separator, the URL, another separator and then the question, and
        ' Title becomes the dialog caption.
        If MsgBox(Mess & StringResolver.GetString(736856780) & Url & StringResolver.GetString(736856290) & Quest, MsgBoxStyle.YesNo, Title) = MsgBoxResult.Yes Then

            ' Process.Start is handed the URL string itself, so the shell decides which program
            ' opens it.
            System.Diagnostics.Process.Start(Url)

        End If

    End Sub
    Private Sub OnConfirmLinkClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ConfirmAndOpenLink(sender, e)
    End Sub

    ''' <summary>
    ''' Copies the payment checkbox of the current row of GridControl1 into PaieInscription of the
    ''' team whose code is in ColumnTwo.
    ''' </summary>
    Private Sub ToggleTeamPayment(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs)

        Dim CodeEquipe As Integer
        Dim CellChecked As DataGridViewCheckBoxCell
        Dim OBjEquipe As cls_Equipe

        ' Both the team code and the checkbox come from the current cell's row, not from
        ' e.RowIndex.
        CodeEquipe = CInt(GridControl1.Rows(GridControl1.CurrentCell.RowIndex).Cells(ColumnTwo.Name).Value)
        CellChecked = CType(GridControl1.CurrentRow.Cells(CheckBoxColumnOne.Name), DataGridViewCheckBoxCell)

        For Each OBjEquipe In ColEquipe
            If OBjEquipe.Equipe = CodeEquipe Then
                ' PaieInscription is a string, so the Boolean is stored as its string form. An
                ' unset cell value converts through CBool to False.
                OBjEquipe.PaieInscription = CStr(CBool(CellChecked.Value))
            End If

        Next

    End Sub

    Private Sub ResetTournament(sender As Object, e As System.EventArgs)
        TeamList.Reset()
    End Sub


    ''' <summary>
    ''' Generates and displays the next round, but only while the latest round is on screen.
    ''' Otherwise it shows a localized message and changes nothing.
    ''' </summary>
    Private Sub DrawNextRound(ByVal sender As Object, ByVal e As EventArgs)

        Dim Nom_1 As String
        Dim Nom_2 As String
        Dim Msg As String
        Dim OBjEquipe As cls_Equipe

        ''''''''''''''''''''
        ' --- Langage'''''''
        ''''''''''''''''''''
        Dim NoMatch As String = StringResolver.GetString(736856823)
        Dim NoTour As String = StringResolver.GetString(736856823)
        Msg = StringResolver.GetString(736856823)


        ' NoMatch prefixes each team cell, NoTour prefixes the round label, and Msg is the refusal
        ' text.
        Select Case LangageUI

            Case StringResolver.GetString(736856825)
                NoMatch = StringResolver.GetString(736856905)
                NoTour = StringResolver.GetString(736856904)
                Msg = StringResolver.GetString(736856213)

            Case StringResolver.GetString(736856773)
                NoMatch = StringResolver.GetString(736856868)
                NoTour = StringResolver.GetString(736856871)
                Msg = StringResolver.GetString(736856212)

            Case StringResolver.GetString(736856769)
                NoMatch = StringResolver.GetString(736856905)
                NoTour = StringResolver.GetString(736856215)
                Msg = StringResolver.GetString(736856214)

            Case StringResolver.GetString(736856768)
                NoMatch = StringResolver.GetString(736856905)
                NoTour = StringResolver.GetString(736856209)
                Msg = StringResolver.GetString(736856208)

            Case StringResolver.GetString(736856771)
                NoMatch = StringResolver.GetString(736856905)
                NoTour = StringResolver.GetString(736856211)
                Msg = StringResolver.GetString(736856210)

            Case Else
                NoMatch = StringResolver.GetString(736856905)
                NoTour = StringResolver.GetString(736856904)
                Msg = StringResolver.GetString(736856213)

        End Select

        'Affiche le dernier Tour
        If TourAffich = TourActuel Then

            ' Clearing the grid first makes the new row indices start at 0, so Rows(CmptI) below
            ' addresses the row just added.
            GridControl_match.Rows.Clear()

            Nom_1 = StringResolver.GetString(736856823)
            Nom_2 = StringResolver.GetString(736856823)

            ' --- Appel de la fonction de tournois suisse

            Dim ResTournoi As String(,) = TeamList.fct_Tournois(ColEquipe, Rencontre, TabMatch, TourActuel, ListeArbitre, ListeTerrain)

            ' Rencontre has five columns, so Length / 5 is its row count, and NbMatch keeps that
            ' many rows minus the rows that fct_Tournois appended for this round.
            Dim NbMatch As Integer
            ' recup nombre de match du tour
            NbMatch = CInt(Rencontre.Length / 5 - ResTournoi.Length / 5)

            ' récup derniers match
            Dim DerniersMatchs As String(,) = New String(NbMatch, 4) {}

            ' Example: if Rencontre has 10 rows after fct_Tournois and the round has 3 matches,
            ' NbMatch is 7. DerniersMatchs then has rows 0 to 7 because VB bounds are inclusive,
            ' and rows 0 to 6 are copied here.
            For Cmpt = 0 To NbMatch - 1
                DerniersMatchs(Cmpt, 0) = Rencontre(Cmpt, 0)
                DerniersMatchs(Cmpt, 1) = Rencontre(Cmpt, 1)
                DerniersMatchs(Cmpt, 2) = Rencontre(Cmpt, 2)
                DerniersMatchs(Cmpt, 3) = Rencontre(Cmpt, 3)
                DerniersMatchs(Cmpt, 4) = Rencontre(Cmpt, 4)
            Next

            ' Rencontre now ends with one spare row (row 7 in the example), which the first match
            ' of the round fills below.
            Rencontre = DerniersMatchs

            ' --- DataGrid remplir ----
            For CmptI = 0 To CInt(ResTournoi.Length / 5 - 1)

                ' Nom_1 / Nom_2
                For Each OBjEquipe In ColEquipe
                    ' Team codes in ResTournoi are strings, so they are converted with CDbl before
                    ' being compared with Equipe.
                    If OBjEquipe.Equipe = CDbl(ResTournoi(CmptI, 1)) Then

                        Nom_1 = OBjEquipe.Nom_1

                        Select Case TypeEquipe
                            Case 2
                                Nom_1 = Nom_1 & StringResolver.GetString(736856302) & OBjEquipe.Nom_2
                            Case 3
                                Nom_1 = Nom_1 & StringResolver.GetString(736856302) & OBjEquipe.Nom_2 & StringResolver.GetString(736856302) & OBjEquipe.Nom_3
                        End Select


                    End If


                    If OBjEquipe.Equipe = CDbl(ResTournoi(CmptI, 2)) Then

                        Nom_2 = OBjEquipe.Nom_1

                        Select Case TypeEquipe
                            Case 2
                                Nom_2 = Nom_2 & StringResolver.GetString(736856302) & OBjEquipe.Nom_2
                            Case 3
                                Nom_2 = Nom_2 & StringResolver.GetString(736856302) & OBjEquipe.Nom_2 & StringResolver.GetString(736856302) & OBjEquipe.Nom_3
                        End Select

                    End If
                Next

                ' Remplissage de la dataGrid
                GridControl_match.Rows.Add()


                ' Each team cell shows NoMatch, the team code, a separator and the joined player
                ' names. Columns 3 and 4 of ResTournoi go unchanged to ColumnSeven and
                ' ColumnEight.
                GridControl_match.Rows(CmptI).Cells(ColumnNine.Name).Value = NoMatch & ResTournoi(CmptI, 1) & StringResolver.GetString(736856297) & Nom_1
                GridControl_match.Rows(CmptI).Cells(ColumnTwelve.Name).Value = NoMatch & ResTournoi(CmptI, 2) & StringResolver.GetString(736856297) & Nom_2
                GridControl_match.Rows(CmptI).Cells(ColumnSeven.Name).Value = ResTournoi(CmptI, 3)
                GridControl_match.Rows(CmptI).Cells(ColumnEight.Name).Value = ResTournoi(CmptI, 4)

                ' correction puesdo variable du debut d'article pour incrémentation.
                TourActuel = CInt(ResTournoi(CmptI, 0))
                ' Column 0 of ResTournoi carries the round number, so after the loop TourActuel
                ' and TourAffich both equal the round just drawn. This keeps the guard above true
                ' for the next call.
                TourAffich = TourActuel
                ' Affichage Entete
                labelTour.Text = NoTour & CStr(TourActuel)

                'Affiche le dernier match


                Rencontre(CInt(Rencontre.Length / 5 - 1), 0) = CStr(TourActuel)
                ' Each match is written into the current last row of Rencontre.
                Rencontre(CInt(Rencontre.Length / 5 - 1), 1) = ResTournoi(CmptI, 1)
                Rencontre(CInt(Rencontre.Length / 5 - 1), 2) = ResTournoi(CmptI, 2)
                Rencontre(CInt(Rencontre.Length / 5 - 1), 3) = ResTournoi(CmptI, 3)
                Rencontre(CInt(Rencontre.Length / 5 - 1), 4) = ResTournoi(CmptI, 4)


                ' Rencontre is resized only between matches. With 3 matches it is resized after
                ' the first and second, so the table ends at 10 rows with no spare row left.
                If CmptI < ResTournoi.Length / 5 - 1 Then

                    ' FileHelper.ResizeArray receives the current row count and 4 as the upper
                    ' column bound, matching the five columns Rencontre uses.
                    Rencontre = FileHelper.ResizeArray(Rencontre, CInt(Rencontre.Length / 5), 4)

                End If

            Next

            ' Autofit de la dataGrid
            TeamList.AutoFitGridColumnWidth(GridControl_match, SplitContainer3.Panel1)

        Else

            ' An older round is being displayed (TourAffich differs from TourActuel), so no round
            ' is generated.
            MsgBox(Msg, MsgBoxStyle.OkOnly)

        End If

    End Sub

    ''' <summary>
    ''' Sets every checkbox of the grid on the active tab to its column's TrueValue. On any other
    ''' tab it does nothing.
    ''' </summary>
    Private Sub CheckAllPayments(ByVal sender As Object, ByVal e As EventArgs)

        Dim CheckColumn As DataGridViewCheckBoxColumn
        Dim TheGrid As DataGridView

        ' On TabPage_Equipes_Joueurs the check column of GridControl1 is used, and on TabPage2
        ' CheckBoxColumnTwo of GridControl_match is used.
        If TabControl1.SelectedTab Is TabPage_Equipes_Joueurs Then
            CheckColumn = CheckBoxColumnOne
            TheGrid = GridControl1
        ElseIf TabControl1.SelectedTab Is TabPage2 Then
            CheckColumn = CheckBoxColumnTwo
            TheGrid = GridControl_match
        Else
            CheckColumn = Nothing
            TheGrid = Nothing
        End If

        ' And evaluates both tests, which is harmless here because both variables are assigned on
        ' every path.
        If Not CheckColumn Is Nothing And Not TheGrid Is Nothing Then

            For Each Row As DataGridViewRow In TheGrid.Rows
                Row.Cells(CheckColumn.Name).Value = CheckColumn.TrueValue
            Next

        End If

    End Sub

    ''' <summary>
    ''' Mirror of CheckAllPayments that writes FalseValue instead of TrueValue.
    ''' </summary>
    Private Sub UncheckAllPayments(ByVal sender As Object, ByVal e As EventArgs)

        Dim CheckColumn As DataGridViewCheckBoxColumn
        Dim TheGrid As DataGridView

        If TabControl1.SelectedTab Is TabPage_Equipes_Joueurs Then
            CheckColumn = CheckBoxColumnOne
            TheGrid = GridControl1
        ElseIf TabControl1.SelectedTab Is TabPage2 Then
            CheckColumn = CheckBoxColumnTwo
            TheGrid = GridControl_match
        Else
            CheckColumn = Nothing
            TheGrid = Nothing
        End If

        If Not CheckColumn Is Nothing And Not TheGrid Is Nothing Then

            For Each Row As DataGridViewRow In TheGrid.Rows
                ' Only the grid cells change here, so ColEquipe is not updated by this loop.
                Row.Cells(CheckColumn.Name).Value = CheckColumn.FalseValue
            Next

        End If



    End Sub

#Region "Language Menu"

    ''' <summary>
    ''' Each key passed here must equal one of the Case values in ConfirmAndOpenLink and
    ''' DrawNextRound. Otherwise those methods fall to Case Else.
    ''' </summary>
    Private Sub SelectLanguageFrench(sender As Object, e As EventArgs)
        FileHelper.ChangeUiLang(StringResolver.GetString(736856825))
    End Sub

    ''' <summary>
    ''' Each language handler passes one resolved key, and only keys matching a Case in the methods
    ''' above select their texts.
    ''' </summary>
    Private Sub SelectLanguageEnglish(sender As Object, e As EventArgs)
        FileHelper.ChangeUiLang(StringResolver.GetString(736856773))
    End Sub

    Private Sub SelectLanguageSpanish(sender As Object, e As EventArgs)
        FileHelper.ChangeUiLang(StringResolver.GetString(736856768))
    End Sub

    Private Sub SelectLanguageGerman(sender As Object, e As EventArgs)
        FileHelper.ChangeUiLang(StringResolver.GetString(736856769))
    End Sub

    Private Sub SelectLanguageItalian(sender As Object, e As EventArgs)
        FileHelper.ChangeUiLang(StringResolver.GetString(736856771))
    End Sub

#End Region

End Class
End Namespace
