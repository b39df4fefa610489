<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Preferences
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.L_TitreFilm = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Panel21 = New System.Windows.Forms.Panel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.GB_Securite = New System.Windows.Forms.GroupBox
        Me.CB_AskPassword_PlayFilmPG = New System.Windows.Forms.CheckBox
        Me.CB_AskPassword_EditionFilm = New System.Windows.Forms.CheckBox
        Me.CB_AskPassword_StartDivXManager = New System.Windows.Forms.CheckBox
        Me.CB_AskPassword_StartGestionnaireCollection = New System.Windows.Forms.CheckBox
        Me.CB_AskPassword_DeleteFilm = New System.Windows.Forms.CheckBox
        Me.Bt_DefinirPassword = New System.Windows.Forms.Button
        Me.GB_NouveauxFilms = New System.Windows.Forms.GroupBox
        Me.CB_NewFilms_SearchInformations = New System.Windows.Forms.CheckBox
        Me.CB_NewFilms_RenameAuto = New System.Windows.Forms.CheckBox
        Me.CB_NewFilms_OrganiseAuto = New System.Windows.Forms.CheckBox
        Me.GB_Recherche = New System.Windows.Forms.GroupBox
        Me.CB_SearchFilm_Subfolder = New System.Windows.Forms.CheckBox
        Me.CB_SearchNewFilmsAtStartup = New System.Windows.Forms.CheckBox
        Me.CB_SearchFilm_NotePresse = New System.Windows.Forms.CheckBox
        Me.Bt_Extensions = New System.Windows.Forms.Button
        Me.GB_Affichage = New System.Windows.Forms.GroupBox
        Me.CB_Display_InformationRapideFilmWhenMouseIsOver = New System.Windows.Forms.CheckBox
        Me.CB_Display_PanneauInfoRapideFilm = New System.Windows.Forms.CheckBox
        Me.CB_Display_TreeViewListeFilm = New System.Windows.Forms.CheckBox
        Me.CB_Display_NameOfFilmByRealName = New System.Windows.Forms.CheckBox
        Me.CB_Display_WindowEtatDeLecture = New System.Windows.Forms.CheckBox
        Me.CB_Display_MessageIfACollectionIsUnavailable = New System.Windows.Forms.CheckBox
        Me.CB_Display_MessageIfLowBattery = New System.Windows.Forms.CheckBox
        Me.CB_Display_FilmsOnlyIfCollectionIsAvailable = New System.Windows.Forms.CheckBox
        Me.L_TypeAffichage = New System.Windows.Forms.Label
        Me.CBx_TypeAffichage = New System.Windows.Forms.ComboBox
        Me.L_ModeAffichage = New System.Windows.Forms.Label
        Me.CBx_ModeAffichage = New System.Windows.Forms.ComboBox
        Me.L_SizePellicule = New System.Windows.Forms.Label
        Me.NUD_SizePellicule = New System.Windows.Forms.NumericUpDown
        Me.Bt_Valider = New System.Windows.Forms.Button
        Me.Panel1.SuspendLayout()
        Me.GB_Securite.SuspendLayout()
        Me.GB_NouveauxFilms.SuspendLayout()
        Me.GB_Recherche.SuspendLayout()
        Me.GB_Affichage.SuspendLayout()
        CType(Me.NUD_SizePellicule, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BackgroundImage = My.Resources.Resources.fond_dialog
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.L_TitreFilm)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Location = New System.Drawing.Point(-8, -5)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(736, 90)
        Me.Panel1.TabIndex = 25
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ForeColor = System.Drawing.Color.Gray
        Me.Label1.Location = New System.Drawing.Point(91, 49)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(280, 13)
        Me.Label1.TabIndex = 27
        Me.Label1.Text = "Réglez la sécurité, l'affichage et la recherche de vos films."
        '
        'L_TitreFilm
        '
        Me.L_TitreFilm.AutoSize = True
        Me.L_TitreFilm.BackColor = System.Drawing.Color.Transparent
        Me.L_TitreFilm.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_TitreFilm.ForeColor = System.Drawing.Color.RoyalBlue
        Me.L_TitreFilm.Location = New System.Drawing.Point(90, 14)
        Me.L_TitreFilm.Name = "L_TitreFilm"
        Me.L_TitreFilm.Size = New System.Drawing.Size(114, 20)
        Me.L_TitreFilm.TabIndex = 5
        Me.L_TitreFilm.Text = "Préférences de DivX Manager"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.BackgroundImage = My.Resources.Resources.Outils
        Me.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel2.Location = New System.Drawing.Point(20, 15)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(60, 60)
        Me.Panel2.TabIndex = 3
        '
        'Panel21
        '
        Me.Panel21.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel21.BackColor = System.Drawing.Color.Transparent
        Me.Panel21.BackgroundImage = My.Resources.Resources.ombrehorizontalbig
        Me.Panel21.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel21.Location = New System.Drawing.Point(-8, 76)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(736, 16)
        Me.Panel21.TabIndex = 80
        '
        'GB_Securite
        '
        Me.GB_Securite.Location = New System.Drawing.Point(15, 100)
        Me.GB_Securite.Name = "GB_Securite"
        Me.GB_Securite.Size = New System.Drawing.Size(340, 170)
        Me.GB_Securite.TabIndex = 0
        Me.GB_Securite.TabStop = False
        Me.GB_Securite.Text = "Demander le mot de passe pour"
        Me.GB_Securite.Controls.Add(Me.CB_AskPassword_PlayFilmPG)
        Me.GB_Securite.Controls.Add(Me.CB_AskPassword_EditionFilm)
        Me.GB_Securite.Controls.Add(Me.CB_AskPassword_StartDivXManager)
        Me.GB_Securite.Controls.Add(Me.CB_AskPassword_StartGestionnaireCollection)
        Me.GB_Securite.Controls.Add(Me.CB_AskPassword_DeleteFilm)
        Me.GB_Securite.Controls.Add(Me.Bt_DefinirPassword)
        '
        'CB_AskPassword_PlayFilmPG
        '
        Me.CB_AskPassword_PlayFilmPG.AutoSize = True
        Me.CB_AskPassword_PlayFilmPG.Location = New System.Drawing.Point(15, 22)
        Me.CB_AskPassword_PlayFilmPG.Name = "CB_AskPassword_PlayFilmPG"
        Me.CB_AskPassword_PlayFilmPG.TabIndex = 1
        Me.CB_AskPassword_PlayFilmPG.Text = "Lire un film interdit aux enfants"
        Me.CB_AskPassword_PlayFilmPG.UseVisualStyleBackColor = True
        '
        'CB_AskPassword_EditionFilm
        '
        Me.CB_AskPassword_EditionFilm.AutoSize = True
        Me.CB_AskPassword_EditionFilm.Location = New System.Drawing.Point(15, 45)
        Me.CB_AskPassword_EditionFilm.Name = "CB_AskPassword_EditionFilm"
        Me.CB_AskPassword_EditionFilm.TabIndex = 2
        Me.CB_AskPassword_EditionFilm.Text = "Modifier ou renommer un film"
        Me.CB_AskPassword_EditionFilm.UseVisualStyleBackColor = True
        '
        'CB_AskPassword_StartDivXManager
        '
        Me.CB_AskPassword_StartDivXManager.AutoSize = True
        Me.CB_AskPassword_StartDivXManager.Location = New System.Drawing.Point(15, 68)
        Me.CB_AskPassword_StartDivXManager.Name = "CB_AskPassword_StartDivXManager"
        Me.CB_AskPassword_StartDivXManager.TabIndex = 3
        Me.CB_AskPassword_StartDivXManager.Text = "Démarrer DivX Manager"
        Me.CB_AskPassword_StartDivXManager.UseVisualStyleBackColor = True
        '
        'CB_AskPassword_StartGestionnaireCollection
        '
        Me.CB_AskPassword_StartGestionnaireCollection.AutoSize = True
        Me.CB_AskPassword_StartGestionnaireCollection.Location = New System.Drawing.Point(15, 91)
        Me.CB_AskPassword_StartGestionnaireCollection.Name = "CB_AskPassword_StartGestionnaireCollection"
        Me.CB_AskPassword_StartGestionnaireCollection.TabIndex = 4
        Me.CB_AskPassword_StartGestionnaireCollection.Text = "Ouvrir le gestionnaire de collections"
        Me.CB_AskPassword_StartGestionnaireCollection.UseVisualStyleBackColor = True
        '
        'CB_AskPassword_DeleteFilm
        '
        Me.CB_AskPassword_DeleteFilm.AutoSize = True
        Me.CB_AskPassword_DeleteFilm.Location = New System.Drawing.Point(15, 114)
        Me.CB_AskPassword_DeleteFilm.Name = "CB_AskPassword_DeleteFilm"
        Me.CB_AskPassword_DeleteFilm.TabIndex = 5
        Me.CB_AskPassword_DeleteFilm.Text = "Supprimer un film"
        Me.CB_AskPassword_DeleteFilm.UseVisualStyleBackColor = True
        '
        'Bt_DefinirPassword
        '
        Me.Bt_DefinirPassword.Image = My.Resources.Resources.Key
        Me.Bt_DefinirPassword.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bt_DefinirPassword.Location = New System.Drawing.Point(15, 137)
        Me.Bt_DefinirPassword.Name = "Bt_DefinirPassword"
        Me.Bt_DefinirPassword.Size = New System.Drawing.Size(200, 23)
        Me.Bt_DefinirPassword.TabIndex = 6
        Me.Bt_DefinirPassword.Text = "     Définir le mot de passe..."
        Me.Bt_DefinirPassword.UseVisualStyleBackColor = True
        '
        'GB_NouveauxFilms
        '
        Me.GB_NouveauxFilms.Location = New System.Drawing.Point(15, 280)
        Me.GB_NouveauxFilms.Name = "GB_NouveauxFilms"
        Me.GB_NouveauxFilms.Size = New System.Drawing.Size(340, 95)
        Me.GB_NouveauxFilms.TabIndex = 7
        Me.GB_NouveauxFilms.TabStop = False
        Me.GB_NouveauxFilms.Text = "Lorsque de nouveaux films sont trouvés"
        Me.GB_NouveauxFilms.Controls.Add(Me.CB_NewFilms_SearchInformations)
        Me.GB_NouveauxFilms.Controls.Add(Me.CB_NewFilms_RenameAuto)
        Me.GB_NouveauxFilms.Controls.Add(Me.CB_NewFilms_OrganiseAuto)
        '
        'CB_NewFilms_SearchInformations
        '
        Me.CB_NewFilms_SearchInformations.AutoSize = True
        Me.CB_NewFilms_SearchInformations.Location = New System.Drawing.Point(15, 22)
        Me.CB_NewFilms_SearchInformations.Name = "CB_NewFilms_SearchInformations"
        Me.CB_NewFilms_SearchInformations.TabIndex = 8
        Me.CB_NewFilms_SearchInformations.Text = "Rechercher leurs informations"
        Me.CB_NewFilms_SearchInformations.UseVisualStyleBackColor = True
        '
        'CB_NewFilms_RenameAuto
        '
        Me.CB_NewFilms_RenameAuto.AutoSize = True
        Me.CB_NewFilms_RenameAuto.Location = New System.Drawing.Point(15, 45)
        Me.CB_NewFilms_RenameAuto.Name = "CB_NewFilms_RenameAuto"
        Me.CB_NewFilms_RenameAuto.TabIndex = 9
        Me.CB_NewFilms_RenameAuto.Text = "Les renommer avec leurs vrais noms"
        Me.CB_NewFilms_RenameAuto.UseVisualStyleBackColor = True
        '
        'CB_NewFilms_OrganiseAuto
        '
        Me.CB_NewFilms_OrganiseAuto.AutoSize = True
        Me.CB_NewFilms_OrganiseAuto.Location = New System.Drawing.Point(15, 68)
        Me.CB_NewFilms_OrganiseAuto.Name = "CB_NewFilms_OrganiseAuto"
        Me.CB_NewFilms_OrganiseAuto.TabIndex = 10
        Me.CB_NewFilms_OrganiseAuto.Text = "Les organiser en dossiers de genre"
        Me.CB_NewFilms_OrganiseAuto.UseVisualStyleBackColor = True
        '
        'GB_Recherche
        '
        Me.GB_Recherche.Location = New System.Drawing.Point(15, 385)
        Me.GB_Recherche.Name = "GB_Recherche"
        Me.GB_Recherche.Size = New System.Drawing.Size(340, 125)
        Me.GB_Recherche.TabIndex = 11
        Me.GB_Recherche.TabStop = False
        Me.GB_Recherche.Text = "Recherche des films"
        Me.GB_Recherche.Controls.Add(Me.CB_SearchFilm_Subfolder)
        Me.GB_Recherche.Controls.Add(Me.CB_SearchNewFilmsAtStartup)
        Me.GB_Recherche.Controls.Add(Me.CB_SearchFilm_NotePresse)
        Me.GB_Recherche.Controls.Add(Me.Bt_Extensions)
        '
        'CB_SearchFilm_Subfolder
        '
        Me.CB_SearchFilm_Subfolder.AutoSize = True
        Me.CB_SearchFilm_Subfolder.Location = New System.Drawing.Point(15, 22)
        Me.CB_SearchFilm_Subfolder.Name = "CB_SearchFilm_Subfolder"
        Me.CB_SearchFilm_Subfolder.TabIndex = 12
        Me.CB_SearchFilm_Subfolder.Text = "Rechercher les films dans les sous-dossiers"
        Me.CB_SearchFilm_Subfolder.UseVisualStyleBackColor = True
        '
        'CB_SearchNewFilmsAtStartup
        '
        Me.CB_SearchNewFilmsAtStartup.AutoSize = True
        Me.CB_SearchNewFilmsAtStartup.Location = New System.Drawing.Point(15, 45)
        Me.CB_SearchNewFilmsAtStartup.Name = "CB_SearchNewFilmsAtStartup"
        Me.CB_SearchNewFilmsAtStartup.TabIndex = 13
        Me.CB_SearchNewFilmsAtStartup.Text = "Rechercher les nouveaux films au démarrage"
        Me.CB_SearchNewFilmsAtStartup.UseVisualStyleBackColor = True
        '
        'CB_SearchFilm_NotePresse
        '
        Me.CB_SearchFilm_NotePresse.AutoSize = True
        Me.CB_SearchFilm_NotePresse.Location = New System.Drawing.Point(15, 68)
        Me.CB_SearchFilm_NotePresse.Name = "CB_SearchFilm_NotePresse"
        Me.CB_SearchFilm_NotePresse.TabIndex = 14
        Me.CB_SearchFilm_NotePresse.Text = "Noter les films avec la note de la presse"
        Me.CB_SearchFilm_NotePresse.UseVisualStyleBackColor = True
        '
        'Bt_Extensions
        '
        Me.Bt_Extensions.Image = My.Resources.Resources.treeview_video
        Me.Bt_Extensions.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bt_Extensions.Location = New System.Drawing.Point(15, 91)
        Me.Bt_Extensions.Name = "Bt_Extensions"
        Me.Bt_Extensions.Size = New System.Drawing.Size(200, 23)
        Me.Bt_Extensions.TabIndex = 15
        Me.Bt_Extensions.Text = "     Extensions des films..."
        Me.Bt_Extensions.UseVisualStyleBackColor = True
        '
        'GB_Affichage
        '
        Me.GB_Affichage.Location = New System.Drawing.Point(365, 100)
        Me.GB_Affichage.Name = "GB_Affichage"
        Me.GB_Affichage.Size = New System.Drawing.Size(340, 305)
        Me.GB_Affichage.TabIndex = 16
        Me.GB_Affichage.TabStop = False
        Me.GB_Affichage.Text = "Affichage"
        Me.GB_Affichage.Controls.Add(Me.CB_Display_InformationRapideFilmWhenMouseIsOver)
        Me.GB_Affichage.Controls.Add(Me.CB_Display_PanneauInfoRapideFilm)
        Me.GB_Affichage.Controls.Add(Me.CB_Display_TreeViewListeFilm)
        Me.GB_Affichage.Controls.Add(Me.CB_Display_NameOfFilmByRealName)
        Me.GB_Affichage.Controls.Add(Me.CB_Display_WindowEtatDeLecture)
        Me.GB_Affichage.Controls.Add(Me.CB_Display_MessageIfACollectionIsUnavailable)
        Me.GB_Affichage.Controls.Add(Me.CB_Display_MessageIfLowBattery)
        Me.GB_Affichage.Controls.Add(Me.CB_Display_FilmsOnlyIfCollectionIsAvailable)
        Me.GB_Affichage.Controls.Add(Me.L_TypeAffichage)
        Me.GB_Affichage.Controls.Add(Me.CBx_TypeAffichage)
        Me.GB_Affichage.Controls.Add(Me.L_ModeAffichage)
        Me.GB_Affichage.Controls.Add(Me.CBx_ModeAffichage)
        Me.GB_Affichage.Controls.Add(Me.L_SizePellicule)
        Me.GB_Affichage.Controls.Add(Me.NUD_SizePellicule)
        '
        'CB_Display_InformationRapideFilmWhenMouseIsOver
        '
        Me.CB_Display_InformationRapideFilmWhenMouseIsOver.AutoSize = True
        Me.CB_Display_InformationRapideFilmWhenMouseIsOver.Location = New System.Drawing.Point(15, 22)
        Me.CB_Display_InformationRapideFilmWhenMouseIsOver.Name = "CB_Display_InformationRapideFilmWhenMouseIsOver"
        Me.CB_Display_InformationRapideFilmWhenMouseIsOver.TabIndex = 17
        Me.CB_Display_InformationRapideFilmWhenMouseIsOver.Text = "Informations rapides au survol d'un film"
        Me.CB_Display_InformationRapideFilmWhenMouseIsOver.UseVisualStyleBackColor = True
        '
        'CB_Display_PanneauInfoRapideFilm
        '
        Me.CB_Display_PanneauInfoRapideFilm.AutoSize = True
        Me.CB_Display_PanneauInfoRapideFilm.Location = New System.Drawing.Point(15, 45)
        Me.CB_Display_PanneauInfoRapideFilm.Name = "CB_Display_PanneauInfoRapideFilm"
        Me.CB_Display_PanneauInfoRapideFilm.TabIndex = 18
        Me.CB_Display_PanneauInfoRapideFilm.Text = "Panneau d'informations rapides sur le film"
        Me.CB_Display_PanneauInfoRapideFilm.UseVisualStyleBackColor = True
        '
        'CB_Display_TreeViewListeFilm
        '
        Me.CB_Display_TreeViewListeFilm.AutoSize = True
        Me.CB_Display_TreeViewListeFilm.Location = New System.Drawing.Point(15, 68)
        Me.CB_Display_TreeViewListeFilm.Name = "CB_Display_TreeViewListeFilm"
        Me.CB_Display_TreeViewListeFilm.TabIndex = 19
        Me.CB_Display_TreeViewListeFilm.Text = "Arborescence des collections"
        Me.CB_Display_TreeViewListeFilm.UseVisualStyleBackColor = True
        '
        'CB_Display_NameOfFilmByRealName
        '
        Me.CB_Display_NameOfFilmByRealName.AutoSize = True
        Me.CB_Display_NameOfFilmByRealName.Location = New System.Drawing.Point(15, 91)
        Me.CB_Display_NameOfFilmByRealName.Name = "CB_Display_NameOfFilmByRealName"
        Me.CB_Display_NameOfFilmByRealName.TabIndex = 20
        Me.CB_Display_NameOfFilmByRealName.Text = "Afficher les films par leur vrai nom"
        Me.CB_Display_NameOfFilmByRealName.UseVisualStyleBackColor = True
        '
        'CB_Display_WindowEtatDeLecture
        '
        Me.CB_Display_WindowEtatDeLecture.AutoSize = True
        Me.CB_Display_WindowEtatDeLecture.Location = New System.Drawing.Point(15, 114)
        Me.CB_Display_WindowEtatDeLecture.Name = "CB_Display_WindowEtatDeLecture"
        Me.CB_Display_WindowEtatDeLecture.TabIndex = 21
        Me.CB_Display_WindowEtatDeLecture.Text = "Fenêtre d'état de lecture après un film"
        Me.CB_Display_WindowEtatDeLecture.UseVisualStyleBackColor = True
        '
        'CB_Display_MessageIfACollectionIsUnavailable
        '
        Me.CB_Display_MessageIfACollectionIsUnavailable.AutoSize = True
        Me.CB_Display_MessageIfACollectionIsUnavailable.Location = New System.Drawing.Point(15, 137)
        Me.CB_Display_MessageIfACollectionIsUnavailable.Name = "CB_Display_MessageIfACollectionIsUnavailable"
        Me.CB_Display_MessageIfACollectionIsUnavailable.TabIndex = 22
        Me.CB_Display_MessageIfACollectionIsUnavailable.Text = "Prévenir si une collection n'est pas disponible"
        Me.CB_Display_MessageIfACollectionIsUnavailable.UseVisualStyleBackColor = True
        '
        'CB_Display_MessageIfLowBattery
        '
        Me.CB_Display_MessageIfLowBattery.AutoSize = True
        Me.CB_Display_MessageIfLowBattery.Location = New System.Drawing.Point(15, 160)
        Me.CB_Display_MessageIfLowBattery.Name = "CB_Display_MessageIfLowBattery"
        Me.CB_Display_MessageIfLowBattery.TabIndex = 23
        Me.CB_Display_MessageIfLowBattery.Text = "Prévenir si la batterie est faible"
        Me.CB_Display_MessageIfLowBattery.UseVisualStyleBackColor = True
        '
        'CB_Display_FilmsOnlyIfCollectionIsAvailable
        '
        Me.CB_Display_FilmsOnlyIfCollectionIsAvailable.AutoSize = True
        Me.CB_Display_FilmsOnlyIfCollectionIsAvailable.Location = New System.Drawing.Point(15, 183)
        Me.CB_Display_FilmsOnlyIfCollectionIsAvailable.Name = "CB_Display_FilmsOnlyIfCollectionIsAvailable"
        Me.CB_Display_FilmsOnlyIfCollectionIsAvailable.TabIndex = 24
        Me.CB_Display_FilmsOnlyIfCollectionIsAvailable.Text = "Seulement les films des collections disponibles"
        Me.CB_Display_FilmsOnlyIfCollectionIsAvailable.UseVisualStyleBackColor = True
        '
        'L_TypeAffichage
        '
        Me.L_TypeAffichage.AutoSize = True
        Me.L_TypeAffichage.ForeColor = System.Drawing.Color.DimGray
        Me.L_TypeAffichage.Location = New System.Drawing.Point(15, 215)
        Me.L_TypeAffichage.Name = "L_TypeAffichage"
        Me.L_TypeAffichage.TabIndex = 25
        Me.L_TypeAffichage.Text = "Type d'affichage par défaut:"
        '
        'CBx_TypeAffichage
        '
        Me.CBx_TypeAffichage.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBx_TypeAffichage.Items.AddRange(New Object() {"Par genre", "En liste alphabétique", "Par réalisateurs", "Par notation", "Par date de sortie", "Par date d'importation", "Par état de lecture"})
        Me.CBx_TypeAffichage.Location = New System.Drawing.Point(185, 212)
        Me.CBx_TypeAffichage.Name = "CBx_TypeAffichage"
        Me.CBx_TypeAffichage.Size = New System.Drawing.Size(140, 21)
        Me.CBx_TypeAffichage.TabIndex = 26
        '
        'L_ModeAffichage
        '
        Me.L_ModeAffichage.AutoSize = True
        Me.L_ModeAffichage.ForeColor = System.Drawing.Color.DimGray
        Me.L_ModeAffichage.Location = New System.Drawing.Point(15, 245)
        Me.L_ModeAffichage.Name = "L_ModeAffichage"
        Me.L_ModeAffichage.TabIndex = 27
        Me.L_ModeAffichage.Text = "Mode d'affichage par défaut:"
        '
        'CBx_ModeAffichage
        '
        Me.CBx_ModeAffichage.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBx_ModeAffichage.Items.AddRange(New Object() {"DivX Cover", "Etat de lecture"})
        Me.CBx_ModeAffichage.Location = New System.Drawing.Point(185, 242)
        Me.CBx_ModeAffichage.Name = "CBx_ModeAffichage"
        Me.CBx_ModeAffichage.Size = New System.Drawing.Size(140, 21)
        Me.CBx_ModeAffichage.TabIndex = 28
        '
        'L_SizePellicule
        '
        Me.L_SizePellicule.AutoSize = True
        Me.L_SizePellicule.ForeColor = System.Drawing.Color.DimGray
        Me.L_SizePellicule.Location = New System.Drawing.Point(15, 275)
        Me.L_SizePellicule.Name = "L_SizePellicule"
        Me.L_SizePellicule.TabIndex = 29
        Me.L_SizePellicule.Text = "Taille des jaquettes (%):"
        '
        'NUD_SizePellicule
        '
        Me.NUD_SizePellicule.Location = New System.Drawing.Point(185, 273)
        Me.NUD_SizePellicule.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.NUD_SizePellicule.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NUD_SizePellicule.Name = "NUD_SizePellicule"
        Me.NUD_SizePellicule.Size = New System.Drawing.Size(60, 20)
        Me.NUD_SizePellicule.TabIndex = 30
        Me.NUD_SizePellicule.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Bt_Valider
        '
        Me.Bt_Valider.Image = My.Resources.Resources.tick1
        Me.Bt_Valider.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bt_Valider.Location = New System.Drawing.Point(613, 487)
        Me.Bt_Valider.Name = "Bt_Valider"
        Me.Bt_Valider.Size = New System.Drawing.Size(92, 23)
        Me.Bt_Valider.TabIndex = 31
        Me.Bt_Valider.Text = "     Valider"
        Me.Bt_Valider.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel3.BackgroundImage = My.Resources.Resources.barre_status_gris_claire
        Me.Panel3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel3.Location = New System.Drawing.Point(-6, 524)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(732, 22)
        Me.Panel3.TabIndex = 26
        '
        'Preferences
        '
        Me.AcceptButton = Me.Bt_Valider
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(720, 545)
        Me.Controls.Add(Me.GB_Securite)
        Me.Controls.Add(Me.GB_NouveauxFilms)
        Me.Controls.Add(Me.GB_Recherche)
        Me.Controls.Add(Me.GB_Affichage)
        Me.Controls.Add(Me.Bt_Valider)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel21)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Preferences"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Préférences"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GB_Securite.ResumeLayout(False)
        Me.GB_Securite.PerformLayout()
        Me.GB_NouveauxFilms.ResumeLayout(False)
        Me.GB_NouveauxFilms.PerformLayout()
        Me.GB_Recherche.ResumeLayout(False)
        Me.GB_Recherche.PerformLayout()
        Me.GB_Affichage.ResumeLayout(False)
        Me.GB_Affichage.PerformLayout()
        CType(Me.NUD_SizePellicule, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents L_TitreFilm As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel21 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents GB_Securite As System.Windows.Forms.GroupBox
    Friend WithEvents CB_AskPassword_PlayFilmPG As System.Windows.Forms.CheckBox
    Friend WithEvents CB_AskPassword_EditionFilm As System.Windows.Forms.CheckBox
    Friend WithEvents CB_AskPassword_StartDivXManager As System.Windows.Forms.CheckBox
    Friend WithEvents CB_AskPassword_StartGestionnaireCollection As System.Windows.Forms.CheckBox
    Friend WithEvents CB_AskPassword_DeleteFilm As System.Windows.Forms.CheckBox
    Friend WithEvents Bt_DefinirPassword As System.Windows.Forms.Button
    Friend WithEvents GB_NouveauxFilms As System.Windows.Forms.GroupBox
    Friend WithEvents CB_NewFilms_SearchInformations As System.Windows.Forms.CheckBox
    Friend WithEvents CB_NewFilms_RenameAuto As System.Windows.Forms.CheckBox
    Friend WithEvents CB_NewFilms_OrganiseAuto As System.Windows.Forms.CheckBox
    Friend WithEvents GB_Recherche As System.Windows.Forms.GroupBox
    Friend WithEvents CB_SearchFilm_Subfolder As System.Windows.Forms.CheckBox
    Friend WithEvents CB_SearchNewFilmsAtStartup As System.Windows.Forms.CheckBox
    Friend WithEvents CB_SearchFilm_NotePresse As System.Windows.Forms.CheckBox
    Friend WithEvents Bt_Extensions As System.Windows.Forms.Button
    Friend WithEvents GB_Affichage As System.Windows.Forms.GroupBox
    Friend WithEvents CB_Display_InformationRapideFilmWhenMouseIsOver As System.Windows.Forms.CheckBox
    Friend WithEvents CB_Display_PanneauInfoRapideFilm As System.Windows.Forms.CheckBox
    Friend WithEvents CB_Display_TreeViewListeFilm As System.Windows.Forms.CheckBox
    Friend WithEvents CB_Display_NameOfFilmByRealName As System.Windows.Forms.CheckBox
    Friend WithEvents CB_Display_WindowEtatDeLecture As System.Windows.Forms.CheckBox
    Friend WithEvents CB_Display_MessageIfACollectionIsUnavailable As System.Windows.Forms.CheckBox
    Friend WithEvents CB_Display_MessageIfLowBattery As System.Windows.Forms.CheckBox
    Friend WithEvents CB_Display_FilmsOnlyIfCollectionIsAvailable As System.Windows.Forms.CheckBox
    Friend WithEvents L_TypeAffichage As System.Windows.Forms.Label
    Friend WithEvents CBx_TypeAffichage As System.Windows.Forms.ComboBox
    Friend WithEvents L_ModeAffichage As System.Windows.Forms.Label
    Friend WithEvents CBx_ModeAffichage As System.Windows.Forms.ComboBox
    Friend WithEvents L_SizePellicule As System.Windows.Forms.Label
    Friend WithEvents NUD_SizePellicule As System.Windows.Forms.NumericUpDown
    Friend WithEvents Bt_Valider As System.Windows.Forms.Button
End Class
