' Main window of the pétanque tournament manager. It holds the team collection,
' round/match/ranking arrays and option flags as public fields, and its constructor attaches
' toolbar, menu, button and grid events to their handlers. PrepareForm sets up the collections, a
' temp folder, options read from a config file and the auto-completion sources, then fills the
' team grid from ColEquipe through TeamList. Team edits go through a frm_AddTeam dialog: values
' are copied into it, copied back on OK, and the grid is reloaded. Printing and labels build HTML
' text with encoded values, write it under TEMPFolder and pass the file paths to frm_HTML_Viewer.
Imports App.StringTables

Namespace Petanque_CUP
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_Main
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base form dispose even if disposing the component container
        ' throws; the container is disposed only on an explicit Dispose (disposing True), not from
        ' finalization.
        Try
            ' AndAlso short-circuits, so a form whose container was never created skips this step
            ' instead of failing on Nothing.
            If disposing AndAlso _components IsNot Nothing Then
                _components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requise par le Concepteur Windows Form
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Designer-created controls; WithEvents lets them be bound by Handles clauses as well as by
    ''' the AddHandler calls in the constructor.
    ''' </summary>
    Friend WithEvents statusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents toolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents nouveauToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ouvrirToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents enregistrerToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents imprimerToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents toolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents couperToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents copierToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents collerToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents toolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents helpToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents tabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents tabPageEquipes As System.Windows.Forms.TabPage
    Friend WithEvents tabPageConcours As System.Windows.Forms.TabPage
    Friend WithEvents tabPageResultat As System.Windows.Forms.TabPage
    Friend WithEvents splitContainerEquipe As System.Windows.Forms.SplitContainer
    Friend WithEvents label3 As System.Windows.Forms.Label
    Friend WithEvents textBoxJoueurClub As System.Windows.Forms.TextBox
    Friend WithEvents label2 As System.Windows.Forms.Label
    Friend WithEvents textBoxJoueurNom As System.Windows.Forms.TextBox
    Friend WithEvents label1 As System.Windows.Forms.Label
    Friend WithEvents textBoxJoueurEquipe As System.Windows.Forms.TextBox
    Friend WithEvents buttonJoueurModifier As System.Windows.Forms.Button
    Friend WithEvents buttonJoueurAjouter As System.Windows.Forms.Button
    Friend WithEvents dataGridViewJoueurs As System.Windows.Forms.DataGridView
    Friend WithEvents joueurBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents nomDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents toolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents toolStripStatusLabelInfoTour As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents buttonJoueursInit As System.Windows.Forms.Button
    Friend WithEvents splitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents buttonConcoursSuivant As System.Windows.Forms.Button
    Friend WithEvents buttonConcoursPrecedent As System.Windows.Forms.Button
    Friend WithEvents dataGridViewConcoursRencontre As System.Windows.Forms.DataGridView
    Friend WithEvents dataGridViewConcoursClassement As System.Windows.Forms.DataGridView
    Friend WithEvents splitContainer3 As System.Windows.Forms.SplitContainer
    Friend WithEvents labelTour As System.Windows.Forms.Label
    Friend WithEvents equipeBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents buttonJoueurSupprimer As System.Windows.Forms.Button
    Friend WithEvents toolStripStatusLabelSeparator1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents toolStripStatusLabelNbJoueurs As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents dataGridViewImageColumn1 As Global.System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents buttonDebugCsv As System.Windows.Forms.Button
    Friend WithEvents labelResultatConcours As System.Windows.Forms.Label
    Friend WithEvents label4 As System.Windows.Forms.Label
    Friend WithEvents dataGridViewResultatClassement As System.Windows.Forms.DataGridView
    Friend WithEvents buttonJoueursListeArbTerr As System.Windows.Forms.Button
    Friend WithEvents pictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents textBoxResult3 As System.Windows.Forms.TextBox
    Friend WithEvents textBoxResult1 As System.Windows.Forms.TextBox
    Friend WithEvents textBoxResult2 As System.Windows.Forms.TextBox
    Friend WithEvents groupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents toolStripStatusLabelProtection As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents toolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents buttonEditGains As System.Windows.Forms.Button
    Friend WithEvents contextMenuStripDataConcours As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents toolStripMenuItemDataConcoursRetirage As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents buttonEquipeAddAutoTeam As System.Windows.Forms.Button
    Friend WithEvents buttonJoueurRechercher As System.Windows.Forms.Button
    Friend WithEvents groupBoxEquipeGestionConcours As System.Windows.Forms.GroupBox
    Friend WithEvents groupBoxEquipesGestionEquipes As System.Windows.Forms.GroupBox
    Friend WithEvents contextMenuStripSelectCheckBoxs As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents selectionnerToutToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents deselectionnerToutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents fichierToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents nouveauToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ouvrirToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents enregistrerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents enregistrerSousToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents imprimerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents quitterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents editionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents annulerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents retablirToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents couperToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents copierToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents collerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents selectionnerToutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents outilsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Columns of the result ranking grid: games won and lost, points scored and conceded, and
    ''' their difference.
    ''' </summary>
    Friend WithEvents columnResultatGagne As Global.System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents columnResultatPerdu As Global.System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents columnResultatPtsMarque As Global.System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents columnResultatPtsEncaisse As Global.System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents columnResultatDiff As Global.System.Windows.Forms.DataGridViewTextBoxColumn

    ' Une collection d'objet equipe

    Public ColEquipe As Collection

    ' Log_Activate boolean : Affichage du LOG ou non
    Public Log_Activate As Boolean


    '--------------------------------------------------------------------------------------------------------------------
    '- Variables Globales
    '--------------------------------------------------------------------------------------------------------------------

    ' Nom du fichier pcup Global (chemin complet)
    Public pcupFile As String
    ' Nom du Dossier Temp
    Public TEMPFolder As String

    ' Nom du concours
    Public NomConcours As String
    ' Nom du staff
    Public NomStaff As String
    ''' <summary>
    ''' Passed with TypeEquipe and NomConcours to TeamList.SaveConcours when the tournament is
    ''' saved.
    ''' </summary>
    Public Days() As Date


    'Definie le nb de joueurs par equipe
    Public TypeEquipe As Integer


    ' --------------------------------------------------------------------------
    ' - Variables de fonctionnement
    ' --------------------------------------------------------------------------

    ' bouton Add Joueurs / envoyer ou ajouter en fonction de là ou il est
    Public BtnSenderEquipe As Button

    ' Contien tous les match du tournoi en cour
    Public Rencontre(,) As String

    ' Tableau intermèdiaire pour mettre en forme les matchs du tour actuel
    Public TabMatch(,) As String

    ' Tableau classement intermèdiaire pour l'ajout des match
    Public TabClassement(,) As String

    '----------------------------------------------------------------------
    'Tour Actuel
    Public TourActuel As Integer
    ''' <summary>
    ''' Round currently displayed, which can differ from TourActuel; printing uses it for the page
    ''' title and the file name, e.g. round 3 gives Tour_3.html.
    ''' </summary>
    Public TourAffich As Integer


    ' Sert à savoir si on modifie ou on ajoute dans DBGrid
    Public AjouterJoueurs As Boolean


    'Definie le nb Total D'EQUIPES
    Public NbEquipes As Integer


    'Flag pour savoir si le concours est terminé ou non
    '0=tour en cours, 1=concours termine

    Public ConcoursFini As Boolean

    ' ----------------------------------------------------------------------
    ' Collection d'arbitre et de terrain
    Public ListeArbitre As Collection
    ''' <summary>
    ''' Filled on load from the comma-separated Terrains option, as ListeArbitre is from Arbitres.
    ''' </summary>
    Public ListeTerrain As Collection


    'Classement Final


    Public ClassementFinal As Integer

    '-----------------------------------------------------------------------
    'Auto Completion
    '-----------------------------------------------------------------------
    Public AutoCompleteSourceArbitres As AutoCompleteStringCollection
    ''' <summary>
    ''' The names source is recreated empty on each load and grows with every added team; the clubs
    ''' source is assigned only when the auto-complete file exists, so it stays Nothing otherwise.
    ''' </summary>
    Public AutoCompleteSourceNoms As AutoCompleteStringCollection
    Public AutoCompleteSourceClubs As AutoCompleteStringCollection

    'Auto Complete pour les noms de joueurs
    Public SuggestName As Boolean
    'Auto Complete pour les noms de club
    Public SuggestClub As Boolean
    ' Auto complet pour les noms de terrain et d'arbitre
    Public SuggestArbitreTerrain As Boolean

    'langage de l'interface utilisateur
    Public LangageUI As String

    ''' <summary>
    ''' InitializeComponent must run before the AddHandler calls, since the controls they attach to
    ''' are created there; reversing the order would fail on Nothing controls.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        ' Form-level events: Load for setup and FormClosing for shutdown handling.
        AddHandler Me.Load, AddressOf OnFormLoad
        AddHandler Me.FormClosing, AddressOf OnMainFormClosing
        AddHandler btn_new.Click, AddressOf OnStartClick
        AddHandler ToolStripMenuItem2.Click, AddressOf StartTournament
        AddHandler btn_open.Click, AddressOf OnOpenClick
        AddHandler OuvrirToolStripMenuItem.Click, AddressOf OnOpenPcupClick
        AddHandler btn_save.Click, AddressOf OnSaveClick
        AddHandler EnregistrerToolStripMenuItem.Click, AddressOf OnSaveClick
        AddHandler btn_printer.Click, AddressOf OnPrintClick
        AddHandler ImprimerToolStripMenuItem.Click, AddressOf OnPrintClick
        AddHandler ButtonTwo.Click, AddressOf OnDataCloseClick
        AddHandler QuitterToolStripMenuItem.Click, AddressOf OnExitClick
        AddHandler buttonJoueurAjouter.Click, AddressOf OnAddTeamClick
        AddHandler buttonJoueurModifier.Click, AddressOf OnEditTeamClick
        ' Double-clicking the team grid runs the same handler as the Modify button.
        AddHandler GridControl1.DoubleClick, AddressOf OnEditTeamClick
        AddHandler buttonJoueurSupprimer.Click, AddressOf OnDeleteTeamClick
        AddHandler buttonJoueurRechercher.Click, AddressOf SearchTeams
        AddHandler buttonJoueursInit.Click, AddressOf ResetTeamGrid
        ' CellContentClick fires when the check box itself is clicked, which is what the payment
        ' handler relies on.
        AddHandler GridControl1.CellContentClick, AddressOf OnFeeClick
        AddHandler selectionnerToutToolStripMenuItem1.Click, AddressOf CheckAllPayments
        AddHandler deselectionnerToutToolStripMenuItem.Click, AddressOf UncheckAllPayments
        AddHandler buttonEtiquettes.Click, AddressOf OnLabelsClick
        AddHandler buttonConcoursSuivant.Click, AddressOf DrawNextRound
        AddHandler buttonConcoursPrecedent.Click, AddressOf OnPreviousRoundClick
        AddHandler Button12.Click, AddressOf ResetTournament
        AddHandler GridControl_match.CellEndEdit, AddressOf OnMatchCellEndEdit
        AddHandler RafraichirLaVueToolStripMenuItem.Click, AddressOf OnCurrentRoundClick
        AddHandler dataGridViewResultatClassement.CellMouseEnter, AddressOf ShowTeamToolTip
        AddHandler helpToolStripButton.Click, AddressOf ConfirmAndOpenLink
        AddHandler MenuItemNine.Click, AddressOf OnConfirmLinkClick
        ' The second argument is forwarded to the editor as its Crypt flag: True only for the
        ' tournament file pcupFile, False for the two config files.
        AddHandler MenuItemOne.Click, Sub() EditFile(OptionsFConfig_path, False)
        AddHandler MenuItemTwo.Click, Sub() EditFile(pcupFile, True)
        AddHandler MenuItemThree.Click, Sub() EditFile(AutoComplete_FConfig_path, False)
        ' One menu item per interface language.
        AddHandler MenuItemEleven.Click, AddressOf SelectLanguageFrench
        AddHandler MenuItemTwelve.Click, AddressOf SelectLanguageEnglish
        AddHandler MenuItemThirteen.Click, AddressOf SelectLanguageGerman
        AddHandler MenuItemFourteen.Click, AddressOf SelectLanguageSpanish
        AddHandler MenuItemFifteen.Click, AddressOf SelectLanguageItalian
    End Sub

    ' Prépare le formulaire au chargement : collections, dossier temporaire, options, auto-complétion
    Private Sub PrepareForm(ByVal sender As Object, ByVal e As System.EventArgs)
        ' New collections each time, so a repeated load starts from empty teams, referees and
        ' fields.
        ColEquipe = New Collection
        ListeArbitre = New Collection
        ListeTerrain = New Collection
        ' Fixed subfolder of the system temp path; CreateDirectory does nothing if it already
        ' exists, so repeated loads do not fail.
        TEMPFolder = Path.Combine(Path.GetTempPath(), "Petanque_CUP")
        Directory.CreateDirectory(TEMPFolder)
        ' Both config files are looked up next to the executable, not in the working directory.
        OptionsFConfig_path = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Options.cfg")
        AutoComplete_FConfig_path = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "AutoComplete.cfg")

        ' Without an options file, LangageUI and the three Suggest flags keep their default values
        ' (Nothing and False) and the referee and field lists stay empty.
        If OptionsFileExists() Then
            LangageUI = ReadOptionValue("LangageUI")
            ' A flag is True only when the stored text equals "True"; any other value gives False.
            SuggestName = ReadOptionValue("SuggestName") = "True"
            SuggestClub = ReadOptionValue("SuggestClub") = "True"
            SuggestArbitreTerrain = ReadOptionValue("SuggestArbitreTerrain") = "True"
            ' Split keeps empty pieces, so "A,,B," yields A, "", B, "" and the check below keeps
            ' only A and B.
            For Each Arbitre As String In Split(ReadOptionValue("Arbitres"), ",")
                ' Added without a key, so a name listed twice appears twice.
                If Arbitre <> "" Then ListeArbitre.Add(Arbitre)
            Next
            For Each Terrain As String In Split(ReadOptionValue("Terrains"), ",")
                If Terrain <> "" Then ListeTerrain.Add(Terrain)
            Next
        End If
        AutoCompleteSourceNoms = New AutoCompleteStringCollection
        ' The club list comes from the "Club" section of the auto-complete file when that file is
        ' present.
        If AutoCompleteFileExists() Then AutoCompleteSourceClubs = LoadAutoCompleteList("Club")

        ' The three entry boxes all start with the same resolved string.
        textBoxJoueurEquipe.Text = StringResolver.GetString(736856823)
        textBoxJoueurNom.Text = StringResolver.GetString(736856823)
        textBoxJoueurClub.Text = StringResolver.GetString(736856823)
        ' Rebuilds the team grid from the freshly created, empty collection.
        TeamList.Reload_Equipe(ColEquipe, GridControl1)
    End Sub

    ' Modifie l'équipe de la ligne courante
    Private Sub EditSelectedTeam(ByVal sender As Object, ByVal e As System.EventArgs)
        ' No current row (e.g. an empty grid) means there is nothing to edit.
        If GridControl1.CurrentRow Is Nothing Then Exit Sub
        ' The team is found in ColEquipe by the text of the current row's ColumnOne cell used as a
        ' Collection key; a key absent from the collection makes the lookup throw.
        Dim Equipe As cls_Equipe = ColEquipe(CStr(GridControl1.CurrentRow.Cells(ColumnOne.Name).Value))
        ' The dialog is prefilled with the three player names, the club and the three licences.
        Dim Dialog As New frm_AddTeam
        Dialog.NameJ1 = Equipe.Nom_1
        Dialog.NameJ2 = Equipe.Nom_2
        Dialog.NameJ3 = Equipe.Nom_3
        Dialog.Club = Equipe.Club
        Dialog.LicenceJ1TextBox.Text = Equipe.Lic_1
        Dialog.LicenceJ2TextBox.Text = Equipe.Lic_2
        Dialog.LicenceJ3TextBox.Text = Equipe.Lic_3
        ' Only OK writes the dialog values back; Cancel leaves the team's fields untouched.
        If Dialog.ShowDialog() = DialogResult.OK Then
            Equipe.Nom_1 = Dialog.NameJ1
            Equipe.Nom_2 = Dialog.NameJ2
            Equipe.Nom_3 = Dialog.NameJ3
            Equipe.Club = Dialog.Club
            Equipe.Lic_1 = Dialog.LicenceJ1TextBox.Text
            Equipe.Lic_2 = Dialog.LicenceJ2TextBox.Text
            Equipe.Lic_3 = Dialog.LicenceJ3TextBox.Text
            ' Reloading the grid makes the edited values visible, since the fields were changed on
            ' the team object and not in the grid.
            TeamList.Reload_Equipe(ColEquipe, GridControl1)
        End If
    End Sub

    ''' <summary>
    ''' Opens an empty team dialog; on OK, TeamList.AddTeam receives 0 as its first argument, the
    ''' dialog values, False, and the collection, grid and binding source it updates.
    ''' </summary>
    Private Sub OnAddTeamClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Dialog As New frm_AddTeam
        If Dialog.ShowDialog() = DialogResult.OK Then
            TeamList.AddTeam(0, Dialog.NameJ1, Dialog.NameJ2, Dialog.NameJ3, Dialog.Club, Dialog.LicenceJ1TextBox.Text, Dialog.LicenceJ2TextBox.Text, Dialog.LicenceJ3TextBox.Text, False, ColEquipe, GridControl1, BindingSource_Player_team)
            ' All three names are added exactly as the dialog returns them, so later entries can
            ' suggest them.
            AutoCompleteSourceNoms.AddRange({Dialog.NameJ1, Dialog.NameJ2, Dialog.NameJ3})
        End If
    End Sub

    ' Une case de paiement cochée est validée aussitôt, puis reportée sur l'équipe
    Private Sub OnFeeClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs)
        ' RowIndex >= 0 excludes the header row (index -1); clicks in other columns are ignored.
        If e.ColumnIndex = CheckBoxColumnOne.Index And e.RowIndex >= 0 Then
            ' The check box's editing value is read because it already holds the state after this
            ' click, while the cell's Value still holds the previous state until the edit ends.
            Dim Checked As Boolean = CBool(CType(GridControl1.CurrentCell, IDataGridViewEditingCell).EditingCellFormattedValue)
            ' The pending edit is discarded and the state is then written explicitly as the
            ' column's TrueValue or FalseValue, so the cell holds that value as soon as the click
            ' happens.
            GridControl1.CancelEdit()
            GridControl1.CurrentCell.Value = If(Checked, CheckBoxColumnOne.TrueValue, CheckBoxColumnOne.FalseValue)
            ' The team's payment status is then updated from the same event arguments.
            ToggleTeamPayment(sender, e)
        End If
    End Sub

    Private Sub OnSaveClick(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Saving passes the team type, tournament name and days to TeamList.SaveConcours.
        TeamList.SaveConcours(TypeEquipe, NomConcours, Days)
    End Sub

    ' Le tour affiché, en page HTML dans le dossier temporaire
    Private Sub OnPrintClick(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The page starts with the encoded tournament name and the displayed round number, then
        ' opens the header row of the table.
        Dim Page As New System.Text.StringBuilder("<html><head><meta charset=""utf-8""></head><body><h1>" & Html(NomConcours) & "</h1><h2>Tour " & TourAffich & "</h2><table border=""1""><tr>")
        ' Image columns are skipped here and image cells below, so each header cell stays aligned
        ' with its data cells.
        For Each Column As DataGridViewColumn In GridControl_match.Columns
            If Not TypeOf Column Is DataGridViewImageColumn Then Page.Append("<th>" & Html(Column.HeaderText) & "</th>")
        Next
        ' Each row first closes the previous row, the header row included, and opens a new one;
        ' the final </tr> is added on write. Two rows give
        ' <tr>headers</tr><tr>row1</tr><tr>row2</tr>, and no rows still closes the header row.
        For Each Row As DataGridViewRow In GridControl_match.Rows
            Page.Append("</tr><tr>")
            For Each Cell As DataGridViewCell In Row.Cells
                If Not TypeOf Cell Is DataGridViewImageCell Then Page.Append("<td>" & Html(CStr(Cell.Value)) & "</td>")
            Next
        Next
        ' The same round always maps to the same file name, and WriteAllText overwrites it, so
        ' reprinting a round replaces the earlier page.
        Dim FileName As String = Path.Combine(TEMPFolder, "Tour_" & TourAffich & ".html")
        File.WriteAllText(FileName, Page.ToString() & "</tr></table></body></html>")
        Dim Viewer As New frm_HTML_Viewer
        ' The viewer is given the file path, not the HTML text.
        Viewer.ShowTour(FileName)
    End Sub

    ' Les étiquettes des joueurs, une page HTML par équipe dans le dossier temporaire
    Private Sub OnLabelsClick(ByVal sender As Object, ByVal e As System.EventArgs)
        ' One HTML file is written per team; the viewer is then given the whole list of paths.
        Dim Pages As New List(Of String)
        For Each Equipe As cls_Equipe In ColEquipe
            Dim Page As New System.Text.StringBuilder("<html><head><meta charset=""utf-8""></head><body>")
            ' Each team gives three name/licence pairs; a pair whose name is empty (or Nothing,
            ' which VB compares as equal to "") produces no label, so a two-player team gets two
            ' labels.
            For Each Joueur As String() In {({Equipe.Nom_1, Equipe.Lic_1}), ({Equipe.Nom_2, Equipe.Lic_2}), ({Equipe.Nom_3, Equipe.Lic_3})}
                ' Each label shows the player, the licence, the team number and club, and the
                ' tournament name; the team number is concatenated directly, while the text values
                ' go through Html.
                If Joueur(0) <> "" Then Page.Append("<p style=""border:1px solid black;padding:8px""><b>" & Html(Joueur(0)) & "</b><br>Licence " & Html(Joueur(1)) & "<br>Équipe " & Equipe.Equipe & " - " & Html(Equipe.Club) & "<br>" & Html(NomConcours) & "</p>")
            Next
            ' The file name is built from the team number, e.g. team 7 writes Etiquettes_7.html,
            ' replacing any earlier file of that name.
            Dim FileName As String = Path.Combine(TEMPFolder, "Etiquettes_" & Equipe.Equipe & ".html")
            File.WriteAllText(FileName, Page.ToString() & "</body></html>")
            Pages.Add(FileName)
        Next
        ' With no teams there are no pages, so no viewer is opened.
        If Pages.Count > 0 Then
            Dim Viewer As New frm_HTML_Viewer
            Viewer.ShowEtiquettesJoueurs(Pages.ToArray())
        End If
    End Sub

    ''' <summary>
    ''' HtmlEncode escapes characters such as &lt;, &gt; and &amp;, so names and headers are shown
    ''' as text and do not break the page markup.
    ''' </summary>
    Private Function Html(ByVal Text As String) As String
        Return System.Net.WebUtility.HtmlEncode(Text)
    End Function

    ''' <summary>
    ''' A file that does not exist is silently ignored; otherwise the editor opens it, with Crypt
    ''' passed through unchanged.
    ''' </summary>
    Private Sub EditFile(ByVal FileName As String, ByVal Crypt As Boolean)
        If File.Exists(FileName) Then
            Dim Editor As New frm_TextEdit
            Editor.TextEdit_Show(FileName, Crypt)
        End If
    End Sub

End Class
End Namespace
