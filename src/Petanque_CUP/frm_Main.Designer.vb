Namespace Petanque_CUP
Partial Class frm_Main
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Main))
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.buttonEtiquettes = New System.Windows.Forms.Button()
        Me.btn_ShareNet = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.ButtonOne = New System.Windows.Forms.Button()
        Me.ButtonTwo = New System.Windows.Forms.Button()
        Me.btn_InfosEquipes = New System.Windows.Forms.Button()
        Me.buttonJoueurAjouter = New System.Windows.Forms.Button()
        Me.buttonJoueurModifier = New System.Windows.Forms.Button()
        Me.buttonJoueurSupprimer = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.buttonJoueurRechercher = New System.Windows.Forms.Button()
        Me.buttonJoueursInit = New System.Windows.Forms.Button()
        Me.textBoxJoueurClub = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.textBoxJoueurNom = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.textBoxJoueurEquipe = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GridControl1 = New System.Windows.Forms.DataGridView()
        Me.CheckBoxColumnOne = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ContextMenuEquipesJoueur = New System.Windows.Forms.ContextMenuStrip(Me._components)
        Me.selectionnerToutToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.deselectionnerToutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer()
        Me.GridControl_match = New System.Windows.Forms.DataGridView()
        Me.CheckBoxColumnTwo = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ColumnSeven = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnEight = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnNine = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.columnConcoursScore1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ImageColumnOne = New System.Windows.Forms.DataGridViewImageColumn()
        Me.columnConcoursScore2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnTwelve = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MenuRVM = New System.Windows.Forms.ContextMenuStrip(Me._components)
        Me.RafraichirLaVueToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.labelTour = New System.Windows.Forms.Label()
        Me.buttonConcoursPrecedent = New System.Windows.Forms.Button()
        Me.buttonConcoursSuivant = New System.Windows.Forms.Button()
        Me.dataGridViewConcoursClassement = New System.Windows.Forms.DataGridView()
        Me.ColumnThirteen = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnFourteen = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnFifteen = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnSixteen = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnSeventeen = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnEighteen = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lbl_num_type_sql_statut = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lbl_date = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lbl_version = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lbl_name_db = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lbl_comp_és_saison = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.btn_new = New System.Windows.Forms.ToolStripButton()
        Me.btn_open = New System.Windows.Forms.ToolStripButton()
        Me.btn_save = New System.Windows.Forms.ToolStripButton()
        Me.btn_printer = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolbarBtton_add_team = New System.Windows.Forms.ToolStripButton()
        Me.ToolbarBtton_add_player = New System.Windows.Forms.ToolStripButton()
        Me.ToolbarBtton_add_coach = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.helpToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage_Equipes_Joueurs = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TabCoupeOption = New System.Windows.Forms.TabPage()
        Me.TextBox_DT = New System.Windows.Forms.TextBox()
        Me.TextBox_2 = New System.Windows.Forms.TextBox()
        Me.TextBox_1 = New System.Windows.Forms.TextBox()
        Me.lbl_imageCup = New System.Windows.Forms.PictureBox()
        Me.dataGridViewResultatClassement = New System.Windows.Forms.DataGridView()
        Me.ColumnNineteen = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnTwenty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ResultWonColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ResultLostColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PointsScoredColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PointsConcededColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ResultDiffColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.lbl_date_label = New System.Windows.Forms.Label()
        Me.ImageColumnTwo = New System.Windows.Forms.DataGridViewImageColumn()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.OuvrirToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.EnregistrerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EnregistrerSousToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ImprimerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.QuitterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem11 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem12 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem14 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem15 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem13 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItemOne = New System.Windows.Forms.ToolStripMenuItem()
        Me.SeparatorOne = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItemTwo = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItemThree = New System.Windows.Forms.ToolStripMenuItem()
        Me.SeparatorThree = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItemTen = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItemThirteen = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItemTwelve = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItemFourteen = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItemEleven = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItemFifteen = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItemFour = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItemFive = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItemSix = New System.Windows.Forms.ToolStripMenuItem()
        Me.SeparatorTwo = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItemSeven = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItemEight = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItemNine = New System.Windows.Forms.ToolStripMenuItem()
        Me.MainMenuStrip = New System.Windows.Forms.MenuStrip()
        Me.ColumnOne = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnTwo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnThree = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnFour = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnFive = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnSix = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BindingSource_Player_team = New System.Windows.Forms.BindingSource(Me._components)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuEquipesJoueur.SuspendLayout()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        CType(Me.GridControl_match, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuRVM.SuspendLayout()
        CType(Me.dataGridViewConcoursClassement, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage_Equipes_Joueurs.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabCoupeOption.SuspendLayout()
        CType(Me.lbl_imageCup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dataGridViewResultatClassement, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainMenuStrip.SuspendLayout()
        CType(Me.BindingSource_Player_team, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.SplitContainer1, "SplitContainer1")
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.SplitContainer1.Panel1.Controls.Add(Me.GroupBox1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.GroupBox2)
        Me.SplitContainer1.Panel1.Controls.Add(Me.GroupBox3)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.GridControl1)
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.buttonEtiquettes)
        Me.GroupBox1.Controls.Add(Me.btn_ShareNet)
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'PictureBox1
        '
        Me.buttonEtiquettes.Image = My.Resources.Resource_PCUP.view_list_text_3
        resources.ApplyResources(Me.buttonEtiquettes, "PictureBox1")
        Me.buttonEtiquettes.Name = "PictureBox1"
        Me.buttonEtiquettes.UseVisualStyleBackColor = True
        '
        'btn_ShareNet
        '
        Me.btn_ShareNet.Image = My.Resources.Resource_PCUP.share
        resources.ApplyResources(Me.btn_ShareNet, "btn_ShareNet")
        Me.btn_ShareNet.Name = "btn_ShareNet"
        Me.btn_ShareNet.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.ButtonOne)
        Me.GroupBox2.Controls.Add(Me.ButtonTwo)
        Me.GroupBox2.Controls.Add(Me.btn_InfosEquipes)
        Me.GroupBox2.Controls.Add(Me.buttonJoueurAjouter)
        Me.GroupBox2.Controls.Add(Me.buttonJoueurModifier)
        Me.GroupBox2.Controls.Add(Me.buttonJoueurSupprimer)
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        '
        'ButtonOne
        '
        resources.ApplyResources(Me.ButtonOne, "ButtonOne")
        Me.ButtonOne.Name = "ButtonOne"
        Me.ButtonOne.UseVisualStyleBackColor = True
        '
        'ButtonTwo
        '
        resources.ApplyResources(Me.ButtonTwo, "ButtonTwo")
        Me.ButtonTwo.Name = "ButtonTwo"
        Me.ButtonTwo.UseVisualStyleBackColor = True
        '
        'btn_InfosEquipes
        '
        Me.btn_InfosEquipes.Image = My.Resources.Resource_PCUP.list_add_font
        resources.ApplyResources(Me.btn_InfosEquipes, "btn_InfosEquipes")
        Me.btn_InfosEquipes.Name = "btn_InfosEquipes"
        Me.btn_InfosEquipes.UseVisualStyleBackColor = True
        '
        'btn_BreveEtape
        '
        Me.buttonJoueurAjouter.Image = My.Resources.Resource_PCUP.user_group_new_2
        resources.ApplyResources(Me.buttonJoueurAjouter, "btn_BreveEtape")
        Me.buttonJoueurAjouter.Name = "btn_BreveEtape"
        Me.buttonJoueurAjouter.UseVisualStyleBackColor = True
        '
        'btn_SuivantEtape
        '
        Me.buttonJoueurModifier.Image = My.Resources.Resource_PCUP.user_group_properties
        resources.ApplyResources(Me.buttonJoueurModifier, "btn_SuivantEtape")
        Me.buttonJoueurModifier.Name = "btn_SuivantEtape"
        Me.buttonJoueurModifier.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.buttonJoueurSupprimer.Image = My.Resources.Resource_PCUP.user_group_delete_2
        resources.ApplyResources(Me.buttonJoueurSupprimer, "Button1")
        Me.buttonJoueurSupprimer.Name = "Button1"
        Me.buttonJoueurSupprimer.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.buttonJoueurRechercher)
        Me.GroupBox3.Controls.Add(Me.buttonJoueursInit)
        Me.GroupBox3.Controls.Add(Me.textBoxJoueurClub)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.textBoxJoueurNom)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.textBoxJoueurEquipe)
        Me.GroupBox3.Controls.Add(Me.Label1)
        resources.ApplyResources(Me.GroupBox3, "GroupBox3")
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.TabStop = False
        '
        'btn_EffacerNom
        '
        Me.buttonJoueurRechercher.Image = My.Resources.Resource_PCUP.zoom
        resources.ApplyResources(Me.buttonJoueurRechercher, "btn_EffacerNom")
        Me.buttonJoueurRechercher.Name = "btn_EffacerNom"
        Me.buttonJoueurRechercher.UseVisualStyleBackColor = True
        '
        'BitBtn_del_joueur
        '
        Me.buttonJoueursInit.Image = My.Resources.Resource_PCUP.edit_redo_3
        resources.ApplyResources(Me.buttonJoueursInit, "BitBtn_del_joueur")
        Me.buttonJoueursInit.Name = "BitBtn_del_joueur"
        Me.buttonJoueursInit.UseVisualStyleBackColor = True
        '
        'txt_PrenomEquipe
        '
        resources.ApplyResources(Me.textBoxJoueurClub, "txt_PrenomEquipe")
        Me.textBoxJoueurClub.Name = "txt_PrenomEquipe"
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'txt_NomEquipe
        '
        resources.ApplyResources(Me.textBoxJoueurNom, "txt_NomEquipe")
        Me.textBoxJoueurNom.Name = "txt_NomEquipe"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'TextBox3
        '
        resources.ApplyResources(Me.textBoxJoueurEquipe, "TextBox3")
        Me.textBoxJoueurEquipe.Name = "TextBox3"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'GridControl1
        '
        Me.GridControl1.AllowUserToAddRows = False
        Me.GridControl1.AllowUserToDeleteRows = False
        Me.GridControl1.AllowUserToOrderColumns = True
        Me.GridControl1.AutoGenerateColumns = False
        Me.GridControl1.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.GridControl1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridControl1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColumnOne, Me.CheckBoxColumnOne, Me.ColumnTwo, Me.ColumnThree, Me.ColumnFour, Me.ColumnFive, Me.ColumnSix})
        Me.GridControl1.DataSource = Me.BindingSource_Player_team
        resources.ApplyResources(Me.GridControl1, "GridControl1")
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'CheckBoxColumnOne
        '
        Me.CheckBoxColumnOne.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.CheckBoxColumnOne.ContextMenuStrip = Me.ContextMenuEquipesJoueur
        Me.CheckBoxColumnOne.DataPropertyName = "PaieInscription"
        Me.CheckBoxColumnOne.FalseValue = "False"
        resources.ApplyResources(Me.CheckBoxColumnOne, "CheckBoxColumnOne")
        Me.CheckBoxColumnOne.Name = "CheckBoxColumnOne"
        Me.CheckBoxColumnOne.TrueValue = "True"
        '
        'ContextMenuEquipesJoueur
        '
        Me.ContextMenuEquipesJoueur.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.selectionnerToutToolStripMenuItem1, Me.deselectionnerToutToolStripMenuItem})
        Me.ContextMenuEquipesJoueur.Name = "ContextMenuEquipesJoueur"
        resources.ApplyResources(Me.ContextMenuEquipesJoueur, "ContextMenuEquipesJoueur")
        '
        'CopierToolStripMenuItem
        '
        Me.selectionnerToutToolStripMenuItem1.Name = "CopierToolStripMenuItem"
        resources.ApplyResources(Me.selectionnerToutToolStripMenuItem1, "CopierToolStripMenuItem")
        '
        'CopierLaVueToolStripMenuItem
        '
        Me.deselectionnerToutToolStripMenuItem.Name = "CopierLaVueToolStripMenuItem"
        resources.ApplyResources(Me.deselectionnerToutToolStripMenuItem, "CopierLaVueToolStripMenuItem")
        '
        'SplitContainer2
        '
        resources.ApplyResources(Me.SplitContainer2, "SplitContainer2")
        Me.SplitContainer2.Name = "SplitContainer2"
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.SplitContainer3)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.dataGridViewConcoursClassement)
        '
        'SplitContainer3
        '
        resources.ApplyResources(Me.SplitContainer3, "SplitContainer3")
        Me.SplitContainer3.Name = "SplitContainer3"
        '
        'SplitContainer3.Panel1
        '
        Me.SplitContainer3.Panel1.Controls.Add(Me.GridControl_match)
        '
        'SplitContainer3.Panel2
        '
        Me.SplitContainer3.Panel2.Controls.Add(Me.Button12)
        Me.SplitContainer3.Panel2.Controls.Add(Me.labelTour)
        Me.SplitContainer3.Panel2.Controls.Add(Me.buttonConcoursPrecedent)
        Me.SplitContainer3.Panel2.Controls.Add(Me.buttonConcoursSuivant)
        '
        'GridControl_match
        '
        Me.GridControl_match.AllowUserToAddRows = False
        Me.GridControl_match.AllowUserToDeleteRows = False
        Me.GridControl_match.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.GridControl_match.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridControl_match.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CheckBoxColumnTwo, Me.ColumnSeven, Me.ColumnEight, Me.ColumnNine, Me.columnConcoursScore1, Me.ImageColumnOne, Me.columnConcoursScore2, Me.ColumnTwelve})
        Me.GridControl_match.ContextMenuStrip = Me.MenuRVM
        resources.ApplyResources(Me.GridControl_match, "GridControl_match")
        Me.GridControl_match.MinimumSize = New System.Drawing.Size(400, 0)
        Me.GridControl_match.Name = "GridControl_match"
        '
        'CheckBoxColumnTwo
        '
        Me.CheckBoxColumnTwo.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.CheckBoxColumnTwo.ContextMenuStrip = Me.ContextMenuEquipesJoueur
        Me.CheckBoxColumnTwo.FalseValue = "Non"
        Me.CheckBoxColumnTwo.FillWeight = 10.0!
        resources.ApplyResources(Me.CheckBoxColumnTwo, "CheckBoxColumnTwo")
        Me.CheckBoxColumnTwo.IndeterminateValue = "Non"
        Me.CheckBoxColumnTwo.Name = "CheckBoxColumnTwo"
        Me.CheckBoxColumnTwo.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.CheckBoxColumnTwo.TrueValue = "Oui"
        '
        'ColumnSeven
        '
        Me.ColumnSeven.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        resources.ApplyResources(Me.ColumnSeven, "ColumnSeven")
        Me.ColumnSeven.Name = "ColumnSeven"
        '
        'ColumnEight
        '
        Me.ColumnEight.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        resources.ApplyResources(Me.ColumnEight, "ColumnEight")
        Me.ColumnEight.Name = "ColumnEight"
        '
        'ColumnNine
        '
        resources.ApplyResources(Me.ColumnNine, "ColumnNine")
        Me.ColumnNine.Name = "ColumnNine"
        Me.ColumnNine.ReadOnly = True
        '
        'ColumnTen
        '
        Me.columnConcoursScore1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        resources.ApplyResources(Me.columnConcoursScore1, "ColumnTen")
        Me.columnConcoursScore1.MaxInputLength = 2
        Me.columnConcoursScore1.Name = "ColumnTen"
        '
        'ImageColumnOne
        '
        Me.ImageColumnOne.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        resources.ApplyResources(Me.ImageColumnOne, "ImageColumnOne")
        Me.ImageColumnOne.Image = CType(resources.GetObject("ImageColumnOne.Image"), System.Drawing.Image)
        Me.ImageColumnOne.Name = "ImageColumnOne"
        Me.ImageColumnOne.ReadOnly = True
        '
        'ColumnEleven
        '
        Me.columnConcoursScore2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        resources.ApplyResources(Me.columnConcoursScore2, "ColumnEleven")
        Me.columnConcoursScore2.MaxInputLength = 2
        Me.columnConcoursScore2.Name = "ColumnEleven"
        Me.columnConcoursScore2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'ColumnTwelve
        '
        resources.ApplyResources(Me.ColumnTwelve, "ColumnTwelve")
        Me.ColumnTwelve.Name = "ColumnTwelve"
        Me.ColumnTwelve.ReadOnly = True
        Me.ColumnTwelve.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'MenuRVM
        '
        Me.MenuRVM.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RafraichirLaVueToolStripMenuItem})
        Me.MenuRVM.Name = "MenuRVM"
        resources.ApplyResources(Me.MenuRVM, "MenuRVM")
        '
        'RafraichirLaVueToolStripMenuItem
        '
        Me.RafraichirLaVueToolStripMenuItem.Image = My.Resources.Resource_PCUP.view_refresh_2
        Me.RafraichirLaVueToolStripMenuItem.Name = "RafraichirLaVueToolStripMenuItem"
        resources.ApplyResources(Me.RafraichirLaVueToolStripMenuItem, "RafraichirLaVueToolStripMenuItem")
        '
        'Button12
        '
        resources.ApplyResources(Me.Button12, "Button12")
        Me.Button12.Name = "Button12"
        Me.Button12.UseVisualStyleBackColor = True
        '
        'Label17
        '
        resources.ApplyResources(Me.labelTour, "Label17")
        Me.labelTour.Name = "Label17"
        '
        'Button10
        '
        resources.ApplyResources(Me.buttonConcoursPrecedent, "Button10")
        Me.buttonConcoursPrecedent.Image = My.Resources.Resource_PCUP.media_seek_backward_2
        Me.buttonConcoursPrecedent.Name = "Button10"
        Me.buttonConcoursPrecedent.UseVisualStyleBackColor = True
        '
        'Button11
        '
        resources.ApplyResources(Me.buttonConcoursSuivant, "Button11")
        Me.buttonConcoursSuivant.Image = My.Resources.Resource_PCUP.media_seek_forward_2
        Me.buttonConcoursSuivant.Name = "Button11"
        Me.buttonConcoursSuivant.UseVisualStyleBackColor = True
        '
        'GridControl_equipes
        '
        Me.dataGridViewConcoursClassement.AllowUserToAddRows = False
        Me.dataGridViewConcoursClassement.AllowUserToDeleteRows = False
        Me.dataGridViewConcoursClassement.AllowUserToOrderColumns = True
        Me.dataGridViewConcoursClassement.AllowUserToResizeRows = False
        Me.dataGridViewConcoursClassement.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dataGridViewConcoursClassement.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dataGridViewConcoursClassement.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColumnThirteen, Me.ColumnFourteen, Me.ColumnFifteen, Me.ColumnSixteen, Me.ColumnSeventeen, Me.ColumnEighteen})
        resources.ApplyResources(Me.dataGridViewConcoursClassement, "GridControl_equipes")
        Me.dataGridViewConcoursClassement.Name = "GridControl_equipes"
        Me.dataGridViewConcoursClassement.ReadOnly = True
        Me.dataGridViewConcoursClassement.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'ColumnThirteen
        '
        resources.ApplyResources(Me.ColumnThirteen, "ColumnThirteen")
        Me.ColumnThirteen.Name = "ColumnThirteen"
        Me.ColumnThirteen.ReadOnly = True
        '
        'ColumnFourteen
        '
        resources.ApplyResources(Me.ColumnFourteen, "ColumnFourteen")
        Me.ColumnFourteen.Name = "ColumnFourteen"
        Me.ColumnFourteen.ReadOnly = True
        '
        'ColumnFifteen
        '
        resources.ApplyResources(Me.ColumnFifteen, "ColumnFifteen")
        Me.ColumnFifteen.Name = "ColumnFifteen"
        Me.ColumnFifteen.ReadOnly = True
        '
        'ColumnSixteen
        '
        resources.ApplyResources(Me.ColumnSixteen, "ColumnSixteen")
        Me.ColumnSixteen.Name = "ColumnSixteen"
        Me.ColumnSixteen.ReadOnly = True
        '
        'ColumnSeventeen
        '
        resources.ApplyResources(Me.ColumnSeventeen, "ColumnSeventeen")
        Me.ColumnSeventeen.Name = "ColumnSeventeen"
        Me.ColumnSeventeen.ReadOnly = True
        '
        'ColumnEighteen
        '
        resources.ApplyResources(Me.ColumnEighteen, "ColumnEighteen")
        Me.ColumnEighteen.Name = "ColumnEighteen"
        Me.ColumnEighteen.ReadOnly = True
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel4, Me.lbl_num_type_sql_statut, Me.lbl_date, Me.lbl_version, Me.lbl_name_db, Me.lbl_comp_és_saison})
        resources.ApplyResources(Me.StatusStrip1, "StatusStrip1")
        Me.StatusStrip1.Name = "StatusStrip1"
        '
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        resources.ApplyResources(Me.ToolStripStatusLabel4, "ToolStripStatusLabel4")
        '
        'lbl_num_type_sql_statut
        '
        Me.lbl_num_type_sql_statut.Name = "lbl_num_type_sql_statut"
        resources.ApplyResources(Me.lbl_num_type_sql_statut, "lbl_num_type_sql_statut")
        '
        'lbl_date
        '
        Me.lbl_date.Name = "lbl_date"
        resources.ApplyResources(Me.lbl_date, "lbl_date")
        '
        'lbl_version
        '
        Me.lbl_version.Name = "lbl_version"
        resources.ApplyResources(Me.lbl_version, "lbl_version")
        '
        'lbl_name_db
        '
        Me.lbl_name_db.Name = "lbl_name_db"
        resources.ApplyResources(Me.lbl_name_db, "lbl_name_db")
        '
        'lbl_comp_és_saison
        '
        Me.lbl_comp_és_saison.ForeColor = System.Drawing.Color.Red
        Me.lbl_comp_és_saison.Name = "lbl_comp_és_saison"
        resources.ApplyResources(Me.lbl_comp_és_saison, "lbl_comp_és_saison")
        '
        'ToolStrip1
        '
        resources.ApplyResources(Me.ToolStrip1, "ToolStrip1")
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btn_new, Me.btn_open, Me.btn_save, Me.btn_printer, Me.ToolStripSeparator1, Me.ToolbarBtton_add_team, Me.ToolbarBtton_add_player, Me.ToolbarBtton_add_coach, Me.ToolStripSeparator2, Me.helpToolStripButton})
        Me.ToolStrip1.Name = "ToolStrip1"
        '
        'btn_new
        '
        Me.btn_new.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.btn_new, "btn_new")
        Me.btn_new.Name = "btn_new"
        '
        'btn_open
        '
        Me.btn_open.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btn_open.Image = My.Resources.Resource_PCUP.document_open_7
        resources.ApplyResources(Me.btn_open, "btn_open")
        Me.btn_open.Name = "btn_open"
        '
        'btn_save
        '
        Me.btn_save.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btn_save.Image = My.Resources.Resource_PCUP.document_save_4
        resources.ApplyResources(Me.btn_save, "btn_save")
        Me.btn_save.Name = "btn_save"
        '
        'btn_printer
        '
        Me.btn_printer.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btn_printer.Image = My.Resources.Resource_PCUP.document_print
        resources.ApplyResources(Me.btn_printer, "btn_printer")
        Me.btn_printer.Name = "btn_printer"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        resources.ApplyResources(Me.ToolStripSeparator1, "ToolStripSeparator1")
        '
        'ToolbarBtton_add_team
        '
        Me.ToolbarBtton_add_team.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.ToolbarBtton_add_team, "ToolbarBtton_add_team")
        Me.ToolbarBtton_add_team.Name = "ToolbarBtton_add_team"
        '
        'ToolbarBtton_add_player
        '
        Me.ToolbarBtton_add_player.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.ToolbarBtton_add_player, "ToolbarBtton_add_player")
        Me.ToolbarBtton_add_player.Name = "ToolbarBtton_add_player"
        '
        'ToolbarBtton_add_coach
        '
        Me.ToolbarBtton_add_coach.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.ToolbarBtton_add_coach, "ToolbarBtton_add_coach")
        Me.ToolbarBtton_add_coach.Name = "ToolbarBtton_add_coach"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        resources.ApplyResources(Me.ToolStripSeparator2, "ToolStripSeparator2")
        '
        'btn_manage_sponsor
        '
        Me.helpToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.helpToolStripButton, "btn_manage_sponsor")
        Me.helpToolStripButton.Name = "btn_manage_sponsor"
        '
        'TabControl1
        '
        resources.ApplyResources(Me.TabControl1, "TabControl1")
        Me.TabControl1.Controls.Add(Me.TabPage_Equipes_Joueurs)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabCoupeOption)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        '
        'TabPage_Equipes_Joueurs
        '
        Me.TabPage_Equipes_Joueurs.Controls.Add(Me.SplitContainer1)
        resources.ApplyResources(Me.TabPage_Equipes_Joueurs, "TabPage_Equipes_Joueurs")
        Me.TabPage_Equipes_Joueurs.Name = "TabPage_Equipes_Joueurs"
        Me.TabPage_Equipes_Joueurs.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.SplitContainer2)
        resources.ApplyResources(Me.TabPage2, "TabPage2")
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'TabCoupeOption
        '
        Me.TabCoupeOption.Controls.Add(Me.TextBox_DT)
        Me.TabCoupeOption.Controls.Add(Me.TextBox_2)
        Me.TabCoupeOption.Controls.Add(Me.TextBox_1)
        Me.TabCoupeOption.Controls.Add(Me.lbl_imageCup)
        Me.TabCoupeOption.Controls.Add(Me.dataGridViewResultatClassement)
        Me.TabCoupeOption.Controls.Add(Me.Label16)
        Me.TabCoupeOption.Controls.Add(Me.lbl_date_label)
        resources.ApplyResources(Me.TabCoupeOption, "TabCoupeOption")
        Me.TabCoupeOption.Name = "TabCoupeOption"
        Me.TabCoupeOption.UseVisualStyleBackColor = True
        '
        'TextBox_DT
        '
        resources.ApplyResources(Me.TextBox_DT, "TextBox_DT")
        Me.TextBox_DT.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox_DT.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_DT.Name = "TextBox_DT"
        Me.TextBox_DT.ReadOnly = True
        '
        'TextBox_2
        '
        resources.ApplyResources(Me.TextBox_2, "TextBox_2")
        Me.TextBox_2.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox_2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_2.Name = "TextBox_2"
        Me.TextBox_2.ReadOnly = True
        '
        'TextBox_1
        '
        resources.ApplyResources(Me.TextBox_1, "TextBox_1")
        Me.TextBox_1.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox_1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_1.Name = "TextBox_1"
        Me.TextBox_1.ReadOnly = True
        '
        'lbl_imageCup
        '
        resources.ApplyResources(Me.lbl_imageCup, "lbl_imageCup")
        Me.lbl_imageCup.Image = My.Resources.Resource_PCUP.Podium
        Me.lbl_imageCup.Name = "lbl_imageCup"
        Me.lbl_imageCup.TabStop = False
        '
        'dataGridView_prog
        '
        Me.dataGridViewResultatClassement.AllowUserToAddRows = False
        Me.dataGridViewResultatClassement.AllowUserToDeleteRows = False
        Me.dataGridViewResultatClassement.AllowUserToResizeRows = False
        resources.ApplyResources(Me.dataGridViewResultatClassement, "dataGridView_prog")
        Me.dataGridViewResultatClassement.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dataGridViewResultatClassement.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dataGridViewResultatClassement.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColumnNineteen, Me.ColumnTwenty, Me.ResultWonColumn, Me.ResultLostColumn, Me.PointsScoredColumn, Me.PointsConcededColumn, Me.ResultDiffColumn})
        Me.dataGridViewResultatClassement.Name = "dataGridView_prog"
        Me.dataGridViewResultatClassement.ReadOnly = True
        Me.dataGridViewResultatClassement.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'ColumnNineteen
        '
        Me.ColumnNineteen.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        Me.ColumnNineteen.FillWeight = 355.33!
        resources.ApplyResources(Me.ColumnNineteen, "ColumnNineteen")
        Me.ColumnNineteen.Name = "ColumnNineteen"
        Me.ColumnNineteen.ReadOnly = True
        '
        'ColumnTwenty
        '
        Me.ColumnTwenty.FillWeight = 57.44501!
        resources.ApplyResources(Me.ColumnTwenty, "ColumnTwenty")
        Me.ColumnTwenty.Name = "ColumnTwenty"
        Me.ColumnTwenty.ReadOnly = True
        '
        'ResultWonColumn
        '
        Me.ResultWonColumn.FillWeight = 57.44501!
        resources.ApplyResources(Me.ResultWonColumn, "ResultWonColumn")
        Me.ResultWonColumn.Name = "ResultWonColumn"
        Me.ResultWonColumn.ReadOnly = True
        '
        'ResultLostColumn
        '
        Me.ResultLostColumn.FillWeight = 57.44501!
        resources.ApplyResources(Me.ResultLostColumn, "ResultLostColumn")
        Me.ResultLostColumn.Name = "ResultLostColumn"
        Me.ResultLostColumn.ReadOnly = True
        '
        'PointsScoredColumn
        '
        Me.PointsScoredColumn.FillWeight = 57.44501!
        resources.ApplyResources(Me.PointsScoredColumn, "PointsScoredColumn")
        Me.PointsScoredColumn.Name = "PointsScoredColumn"
        Me.PointsScoredColumn.ReadOnly = True
        '
        'PointsConcededColumn
        '
        Me.PointsConcededColumn.FillWeight = 57.44501!
        resources.ApplyResources(Me.PointsConcededColumn, "PointsConcededColumn")
        Me.PointsConcededColumn.Name = "PointsConcededColumn"
        Me.PointsConcededColumn.ReadOnly = True
        '
        'ResultDiffColumn
        '
        Me.ResultDiffColumn.FillWeight = 57.44501!
        resources.ApplyResources(Me.ResultDiffColumn, "ResultDiffColumn")
        Me.ResultDiffColumn.Name = "ResultDiffColumn"
        Me.ResultDiffColumn.ReadOnly = True
        '
        'Label16
        '
        resources.ApplyResources(Me.Label16, "Label16")
        Me.Label16.Name = "Label16"
        '
        'lbl_date_label
        '
        resources.ApplyResources(Me.lbl_date_label, "lbl_date_label")
        Me.lbl_date_label.Name = "lbl_date_label"
        '
        'ImageColumnTwo
        '
        Me.ImageColumnTwo.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        resources.ApplyResources(Me.ImageColumnTwo, "ImageColumnTwo")
        Me.ImageColumnTwo.Image = CType(resources.GetObject("ImageColumnTwo.Image"), System.Drawing.Image)
        Me.ImageColumnTwo.Name = "ImageColumnTwo"
        Me.ImageColumnTwo.ReadOnly = True
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem2, Me.OuvrirToolStripMenuItem, Me.ToolStripSeparator3, Me.EnregistrerToolStripMenuItem, Me.EnregistrerSousToolStripMenuItem, Me.ToolStripSeparator4, Me.ImprimerToolStripMenuItem, Me.ToolStripSeparator5, Me.QuitterToolStripMenuItem})
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        resources.ApplyResources(Me.ToolStripMenuItem1, "ToolStripMenuItem1")
        '
        'ToolStripMenuItem2
        '
        resources.ApplyResources(Me.ToolStripMenuItem2, "ToolStripMenuItem2")
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        '
        'OuvrirToolStripMenuItem
        '
        Me.OuvrirToolStripMenuItem.Image = My.Resources.Resource_PCUP.document_open_7
        resources.ApplyResources(Me.OuvrirToolStripMenuItem, "OuvrirToolStripMenuItem")
        Me.OuvrirToolStripMenuItem.Name = "OuvrirToolStripMenuItem"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        resources.ApplyResources(Me.ToolStripSeparator3, "ToolStripSeparator3")
        '
        'EnregistrerToolStripMenuItem
        '
        Me.EnregistrerToolStripMenuItem.Image = My.Resources.Resource_PCUP.document_save_4
        resources.ApplyResources(Me.EnregistrerToolStripMenuItem, "EnregistrerToolStripMenuItem")
        Me.EnregistrerToolStripMenuItem.Name = "EnregistrerToolStripMenuItem"
        '
        'EnregistrerSousToolStripMenuItem
        '
        Me.EnregistrerSousToolStripMenuItem.Image = My.Resources.Resource_PCUP.document_save_as_4
        Me.EnregistrerSousToolStripMenuItem.Name = "EnregistrerSousToolStripMenuItem"
        resources.ApplyResources(Me.EnregistrerSousToolStripMenuItem, "EnregistrerSousToolStripMenuItem")
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        resources.ApplyResources(Me.ToolStripSeparator4, "ToolStripSeparator4")
        '
        'ImprimerToolStripMenuItem
        '
        Me.ImprimerToolStripMenuItem.Image = My.Resources.Resource_PCUP.document_print
        resources.ApplyResources(Me.ImprimerToolStripMenuItem, "ImprimerToolStripMenuItem")
        Me.ImprimerToolStripMenuItem.Name = "ImprimerToolStripMenuItem"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        resources.ApplyResources(Me.ToolStripSeparator5, "ToolStripSeparator5")
        '
        'QuitterToolStripMenuItem
        '
        Me.QuitterToolStripMenuItem.Image = My.Resources.Resource_PCUP.application_exit_2
        Me.QuitterToolStripMenuItem.Name = "QuitterToolStripMenuItem"
        resources.ApplyResources(Me.QuitterToolStripMenuItem, "QuitterToolStripMenuItem")
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem9, Me.ToolStripMenuItem10, Me.ToolStripSeparator6, Me.ToolStripMenuItem11, Me.ToolStripMenuItem12, Me.ToolStripMenuItem14, Me.ToolStripSeparator7, Me.ToolStripMenuItem15})
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        resources.ApplyResources(Me.ToolStripMenuItem8, "ToolStripMenuItem8")
        '
        'ToolStripMenuItem9
        '
        Me.ToolStripMenuItem9.Name = "ToolStripMenuItem9"
        resources.ApplyResources(Me.ToolStripMenuItem9, "ToolStripMenuItem9")
        '
        'ToolStripMenuItem10
        '
        Me.ToolStripMenuItem10.Name = "ToolStripMenuItem10"
        resources.ApplyResources(Me.ToolStripMenuItem10, "ToolStripMenuItem10")
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        resources.ApplyResources(Me.ToolStripSeparator6, "ToolStripSeparator6")
        '
        'ToolStripMenuItem11
        '
        resources.ApplyResources(Me.ToolStripMenuItem11, "ToolStripMenuItem11")
        Me.ToolStripMenuItem11.Name = "ToolStripMenuItem11"
        '
        'ToolStripMenuItem12
        '
        resources.ApplyResources(Me.ToolStripMenuItem12, "ToolStripMenuItem12")
        Me.ToolStripMenuItem12.Name = "ToolStripMenuItem12"
        '
        'ToolStripMenuItem14
        '
        resources.ApplyResources(Me.ToolStripMenuItem14, "ToolStripMenuItem14")
        Me.ToolStripMenuItem14.Name = "ToolStripMenuItem14"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        resources.ApplyResources(Me.ToolStripSeparator7, "ToolStripSeparator7")
        '
        'ToolStripMenuItem15
        '
        Me.ToolStripMenuItem15.Name = "ToolStripMenuItem15"
        resources.ApplyResources(Me.ToolStripMenuItem15, "ToolStripMenuItem15")
        '
        'ToolStripMenuItem13
        '
        Me.ToolStripMenuItem13.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItemOne, Me.SeparatorOne, Me.MenuItemTwo, Me.MenuItemThree, Me.SeparatorThree, Me.MenuItemTen})
        Me.ToolStripMenuItem13.Name = "ToolStripMenuItem13"
        resources.ApplyResources(Me.ToolStripMenuItem13, "ToolStripMenuItem13")
        '
        'MenuItemOne
        '
        Me.MenuItemOne.Image = My.Resources.Resource_PCUP.configure_2
        Me.MenuItemOne.Name = "MenuItemOne"
        resources.ApplyResources(Me.MenuItemOne, "MenuItemOne")
        '
        'SeparatorOne
        '
        Me.SeparatorOne.Name = "SeparatorOne"
        resources.ApplyResources(Me.SeparatorOne, "SeparatorOne")
        '
        'MenuItemTwo
        '
        Me.MenuItemTwo.Name = "MenuItemTwo"
        resources.ApplyResources(Me.MenuItemTwo, "MenuItemTwo")
        '
        'MenuItemThree
        '
        Me.MenuItemThree.Name = "MenuItemThree"
        resources.ApplyResources(Me.MenuItemThree, "MenuItemThree")
        '
        'SeparatorThree
        '
        Me.SeparatorThree.Name = "SeparatorThree"
        resources.ApplyResources(Me.SeparatorThree, "SeparatorThree")
        '
        'MenuItemTen
        '
        Me.MenuItemTen.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItemThirteen, Me.MenuItemTwelve, Me.MenuItemFourteen, Me.MenuItemEleven, Me.MenuItemFifteen})
        Me.MenuItemTen.Name = "MenuItemTen"
        resources.ApplyResources(Me.MenuItemTen, "MenuItemTen")
        '
        'MenuItemThirteen
        '
        Me.MenuItemThirteen.Image = My.Resources.Resource_PCUP.flag_de
        resources.ApplyResources(Me.MenuItemThirteen, "MenuItemThirteen")
        Me.MenuItemThirteen.Name = "MenuItemThirteen"
        '
        'MenuItemTwelve
        '
        Me.MenuItemTwelve.Image = My.Resources.Resource_PCUP.flags_united_kingdom
        resources.ApplyResources(Me.MenuItemTwelve, "MenuItemTwelve")
        Me.MenuItemTwelve.Name = "MenuItemTwelve"
        '
        'MenuItemFourteen
        '
        Me.MenuItemFourteen.Image = My.Resources.Resource_PCUP.flag_es
        resources.ApplyResources(Me.MenuItemFourteen, "MenuItemFourteen")
        Me.MenuItemFourteen.Name = "MenuItemFourteen"
        '
        'MenuItemEleven
        '
        Me.MenuItemEleven.Image = My.Resources.Resource_PCUP.flags_france
        resources.ApplyResources(Me.MenuItemEleven, "MenuItemEleven")
        Me.MenuItemEleven.Name = "MenuItemEleven"
        '
        'MenuItemFifteen
        '
        Me.MenuItemFifteen.Image = My.Resources.Resource_PCUP.flag_it
        resources.ApplyResources(Me.MenuItemFifteen, "MenuItemFifteen")
        Me.MenuItemFifteen.Name = "MenuItemFifteen"
        '
        'MenuItemFour
        '
        Me.MenuItemFour.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItemFive, Me.MenuItemSix, Me.SeparatorTwo, Me.MenuItemSeven, Me.MenuItemEight, Me.MenuItemNine})
        Me.MenuItemFour.Name = "MenuItemFour"
        resources.ApplyResources(Me.MenuItemFour, "MenuItemFour")
        '
        'MenuItemFive
        '
        Me.MenuItemFive.Name = "MenuItemFive"
        resources.ApplyResources(Me.MenuItemFive, "MenuItemFive")
        '
        'MenuItemSix
        '
        Me.MenuItemSix.Name = "MenuItemSix"
        resources.ApplyResources(Me.MenuItemSix, "MenuItemSix")
        '
        'SeparatorTwo
        '
        Me.SeparatorTwo.Name = "SeparatorTwo"
        resources.ApplyResources(Me.SeparatorTwo, "SeparatorTwo")
        '
        'MenuItemSeven
        '
        Me.MenuItemSeven.Name = "MenuItemSeven"
        resources.ApplyResources(Me.MenuItemSeven, "MenuItemSeven")
        '
        'MenuItemEight
        '
        Me.MenuItemEight.Image = My.Resources.Resource_PCUP.mail_outbox
        Me.MenuItemEight.Name = "MenuItemEight"
        resources.ApplyResources(Me.MenuItemEight, "MenuItemEight")
        '
        'MenuItemNine
        '
        Me.MenuItemNine.Name = "MenuItemNine"
        resources.ApplyResources(Me.MenuItemNine, "MenuItemNine")
        '
        'MainMenuStrip
        '
        Me.MainMenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.ToolStripMenuItem8, Me.ToolStripMenuItem13, Me.MenuItemFour})
        resources.ApplyResources(Me.MainMenuStrip, "MainMenuStrip")
        Me.MainMenuStrip.Name = "MainMenuStrip"
        '
        'ColumnOne
        '
        Me.ColumnOne.DataPropertyName = "Id"
        resources.ApplyResources(Me.ColumnOne, "ColumnOne")
        Me.ColumnOne.Name = "ColumnOne"
        Me.ColumnOne.ReadOnly = True
        '
        'ColumnTwo
        '
        Me.ColumnTwo.DataPropertyName = "Equipe"
        resources.ApplyResources(Me.ColumnTwo, "ColumnTwo")
        Me.ColumnTwo.Name = "ColumnTwo"
        Me.ColumnTwo.ReadOnly = True
        '
        'ColumnThree
        '
        Me.ColumnThree.DataPropertyName = "Club"
        resources.ApplyResources(Me.ColumnThree, "ColumnThree")
        Me.ColumnThree.Name = "ColumnThree"
        Me.ColumnThree.ReadOnly = True
        '
        'ColumnFour
        '
        Me.ColumnFour.DataPropertyName = "Nom_1"
        resources.ApplyResources(Me.ColumnFour, "ColumnFour")
        Me.ColumnFour.Name = "ColumnFour"
        Me.ColumnFour.ReadOnly = True
        '
        'ColumnFive
        '
        Me.ColumnFive.DataPropertyName = "Nom_2"
        resources.ApplyResources(Me.ColumnFive, "ColumnFive")
        Me.ColumnFive.Name = "ColumnFive"
        Me.ColumnFive.ReadOnly = True
        '
        'ColumnSix
        '
        Me.ColumnSix.DataPropertyName = "Nom_3"
        resources.ApplyResources(Me.ColumnSix, "ColumnSix")
        Me.ColumnSix.Name = "ColumnSix"
        Me.ColumnSix.ReadOnly = True
        '
        'BindingSource_Player_team
        '
        Me.BindingSource_Player_team.DataSource = GetType(cls_Equipe)
        '
        'frm_Main
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.Controls.Add(Me.MainMenuStrip)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.DoubleBuffered = True
        MyBase.MainMenuStrip = Me.MainMenuStrip
        Me.Name = "frm_Main"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuEquipesJoueur.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.ResumeLayout(False)
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        Me.SplitContainer3.Panel2.PerformLayout()
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer3.ResumeLayout(False)
        CType(Me.GridControl_match, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuRVM.ResumeLayout(False)
        CType(Me.dataGridViewConcoursClassement, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage_Equipes_Joueurs.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabCoupeOption.ResumeLayout(False)
        Me.TabCoupeOption.PerformLayout()
        CType(Me.lbl_imageCup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dataGridViewResultatClassement, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainMenuStrip.ResumeLayout(False)
        Me.MainMenuStrip.PerformLayout()
        CType(Me.BindingSource_Player_team, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents buttonEtiquettes As System.Windows.Forms.Button
    Friend WithEvents btn_ShareNet As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonOne As System.Windows.Forms.Button
    Friend WithEvents ButtonTwo As System.Windows.Forms.Button
    Friend WithEvents btn_InfosEquipes As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GridControl1 As System.Windows.Forms.DataGridView
    Friend WithEvents CheckBoxColumnOne As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ContextMenuEquipesJoueur As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents GridControl_match As System.Windows.Forms.DataGridView
    Friend WithEvents CheckBoxColumnTwo As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ColumnSeven As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnEight As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnNine As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ImageColumnOne As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents ColumnTwelve As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MenuRVM As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents RafraichirLaVueToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents ColumnThirteen As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnFourteen As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnFifteen As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnSixteen As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnSeventeen As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnEighteen As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ToolStripStatusLabel4 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lbl_num_type_sql_statut As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lbl_date As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lbl_version As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lbl_name_db As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lbl_comp_és_saison As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents btn_new As System.Windows.Forms.ToolStripButton
    Friend WithEvents btn_open As System.Windows.Forms.ToolStripButton
    Friend WithEvents btn_save As System.Windows.Forms.ToolStripButton
    Friend WithEvents btn_printer As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolbarBtton_add_team As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolbarBtton_add_player As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolbarBtton_add_coach As System.Windows.Forms.ToolStripButton
    Friend WithEvents TabPage_Equipes_Joueurs As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabCoupeOption As System.Windows.Forms.TabPage
    Friend WithEvents TextBox_DT As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_1 As System.Windows.Forms.TextBox
    Friend WithEvents lbl_imageCup As System.Windows.Forms.PictureBox
    Friend WithEvents ColumnNineteen As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnTwenty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ResultWonColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ResultLostColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PointsScoredColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PointsConcededColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ResultDiffColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents lbl_date_label As System.Windows.Forms.Label
    Friend WithEvents ImageColumnTwo As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem11 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem12 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem14 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem15 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem13 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItemOne As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SeparatorOne As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItemTwo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItemThree As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SeparatorThree As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItemTen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItemThirteen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItemTwelve As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItemFourteen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItemEleven As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItemFifteen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItemFour As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItemFive As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItemSix As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SeparatorTwo As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItemSeven As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItemEight As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItemNine As System.Windows.Forms.ToolStripMenuItem
    Friend Shadows WithEvents MainMenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents ColumnOne As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnTwo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnThree As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnFour As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnFive As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnSix As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BindingSource_Player_team As System.Windows.Forms.BindingSource
End Class
End Namespace
