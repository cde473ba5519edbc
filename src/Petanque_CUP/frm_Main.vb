Namespace Petanque_CUP
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_Main
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes sure the base form is still disposed when disposing the components
        ' container throws, so the window handle and child controls are released in every case.
        Try
            ' disposing is False when the call comes from the finalizer. In that case other
            ' managed objects may already have been finalized, so the container is only touched on
            ' an explicit Dispose. The Nothing check covers a form that never created a components
            ' container.
            If disposing AndAlso _components IsNot Nothing Then
                _components.Dispose()
            End If
        Finally
            ' This must run after the container is disposed and must always run, because the base
            ' class releases the form's own handle and its controls.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requise par le Concepteur Windows Form
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these fields are declared WithEvents, any handler bound with a Handles clause
    ''' follows the field. Assigning a new control instance to one of them moves those handlers to
    ''' the new instance and detaches them from the old one. Replacing a control by hand keeps its
    ''' events working only if the replacement is assigned to the same field.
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
    Friend WithEvents dataGridViewConcoursCalssement As System.Windows.Forms.DataGridView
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
    Friend WithEvents dataGridViewResultatClassemnt As System.Windows.Forms.DataGridView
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
    ''' The array has no bounds until it is assigned or ReDim'd, so it stays Nothing before then.
    ''' Reading its Length or indexing into it at that point throws a NullReferenceException.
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
    ''' This is kept as a separate field from TourActuel, so changing one never updates the other.
    ''' Any code that assumes the two match has to copy the value itself.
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
    ''' This is a Microsoft.VisualBasic.Collection, like ListeArbitre and ColEquipe. Its items are
    ''' indexed from 1, not 0, so a loop from 0 fails on the first access. Adding an item under a
    ''' key that is already present throws an ArgumentException instead of replacing the item.
    ''' </summary>
    Public ListeTerrain As Collection


    'Classement Final


    Public ClassementFinal As Integer

    '-----------------------------------------------------------------------
    'Auto Completion
    '-----------------------------------------------------------------------
    Public AutoCompleteSourceArbitres As AutoCompleteStringCollection
    ''' <summary>
    ''' These fields hold no collection until one is created and assigned. A text box given one of
    ''' them as its AutoCompleteCustomSource only offers suggestions once the collection is filled.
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

End Class
End Namespace
