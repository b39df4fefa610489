Partial Class DivXManager
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim ListViewGroup1 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("TEST", System.Windows.Forms.HorizontalAlignment.Left)
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DivXManager))
        Me.LV_Films = New System.Windows.Forms.ListView
        Me.CMS_MenuFilm = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.LireCeFilmToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.InformationsSurCeFilmToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.TrouverDesFilmsSimilairesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.ChangerLétatDeLectureDesFilmsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DéjàVuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CommencéToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.JamaisVuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator
        Me.ARevoirToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ChangerLeGenreDesFilmsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CB_ChangerGenreFilms = New System.Windows.Forms.ToolStripComboBox
        Me.LesFilmsSélectionnésSontMesFavorisToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OuiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.NonToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.OptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SelectionnerTousLesFilmsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.SécuriserLesFilmsSélectionnésToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CB_AccordParentalFilm = New System.Windows.Forms.ToolStripComboBox
        Me.CacherLesFilmsSélectionnésToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.InformationsDétailléesSurCeFilmToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AfficherLaFicheDeCeFilmSurAllocineToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator
        Me.OuvrirLaCollectionContenantCeFilmToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OuvrirLaCollectionContenantCeFilmToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.EditionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CopierCesFilmsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RenommerCesFilmsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SupprimerCesFilmsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator
        Me.SupprimerLesInformationsSurCesFilmsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator
        Me.RechercheManuelleDinformationsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ModifierLesInformationsSurCeFilmToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.T_Hour = New System.Windows.Forms.Timer(Me.components)
        Me.TV_ArbreFilms = New System.Windows.Forms.TreeView
        Me.CMS_MenuTreeView = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.OuvrirLeDossierToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.NafficherQueCetteCollectionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator23 = New System.Windows.Forms.ToolStripSeparator
        Me.AfficherLesFilmsCachésDeCetteCollectionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.P_ContainerTreeView = New System.Windows.Forms.Panel
        Me.Panel21 = New System.Windows.Forms.Panel
        Me.Panel20 = New System.Windows.Forms.Panel
        Me.Panel19 = New System.Windows.Forms.Panel
        Me.L_ChargementTreeViewFilms = New System.Windows.Forms.Label
        Me.P_ContainerInfoRapide = New System.Windows.Forms.Panel
        Me.Panel22 = New System.Windows.Forms.Panel
        Me.P_EtatLecture = New System.Windows.Forms.Panel
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.Panel32 = New System.Windows.Forms.Panel
        Me.L_IR_PlusInfos = New System.Windows.Forms.Label
        Me.Panel31 = New System.Windows.Forms.Panel
        Me.L_IR_DateDeSortie = New System.Windows.Forms.Label
        Me.Panel27 = New System.Windows.Forms.Panel
        Me.L_IR_Acteur3 = New System.Windows.Forms.Label
        Me.Panel25 = New System.Windows.Forms.Panel
        Me.Panel26 = New System.Windows.Forms.Panel
        Me.Panel28 = New System.Windows.Forms.Panel
        Me.Panel29 = New System.Windows.Forms.Panel
        Me.Panel30 = New System.Windows.Forms.Panel
        Me.L_IR_Acteur2 = New System.Windows.Forms.Label
        Me.L_IR_Duree = New System.Windows.Forms.Label
        Me.L_IR_Acteur1 = New System.Windows.Forms.Label
        Me.L_IR_Genre = New System.Windows.Forms.Label
        Me.L_IR_Realisateur = New System.Windows.Forms.Label
        Me.Panel17 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Panel18 = New System.Windows.Forms.Panel
        Me.Panel16 = New System.Windows.Forms.Panel
        Me.Panel23 = New System.Windows.Forms.Panel
        Me.Panel24 = New System.Windows.Forms.Panel
        Me.P_Note5 = New System.Windows.Forms.Panel
        Me.P_Note4 = New System.Windows.Forms.Panel
        Me.P_Note3 = New System.Windows.Forms.Panel
        Me.P_Note2 = New System.Windows.Forms.Panel
        Me.P_Note1 = New System.Windows.Forms.Panel
        Me.P_JaquetteInfoRapideFilm = New System.Windows.Forms.Panel
        Me.P_PG = New System.Windows.Forms.Panel
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.Panel15 = New System.Windows.Forms.Panel
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.P_InformationDivXManager = New System.Windows.Forms.Panel
        Me.P_IconSearchedForNewFilms = New System.Windows.Forms.Panel
        Me.P_IconWarningCollectionUnavailable = New System.Windows.Forms.Panel
        Me.L_Hour = New System.Windows.Forms.Label
        Me.P_TopStatusBar = New System.Windows.Forms.Panel
        Me.P_DisplaySearch = New System.Windows.Forms.Panel
        Me.P_ShowPopupAffichage = New System.Windows.Forms.Panel
        Me.P_RabattreTreeView = New System.Windows.Forms.Panel
        Me.P_RabattreInfo = New System.Windows.Forms.Panel
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.FilmsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ImporterUneCollectionDeFilmsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GérerMaBaseDeDonnéesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GérerMesFilmsCachésToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GérerMesGenresToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator
        Me.ActualiserLaListeDeMesFilmsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator
        Me.StatistiquesSurMesFilmsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator20 = New System.Windows.Forms.ToolStripSeparator
        Me.RechercherLesFilmsAyantDesInformationsManquantesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RechercherLesFilmsEnDoubleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator
        Me.RenommerAutomatiquementMesFilmsAvecLeursVraisNomsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OrganiserAutomatiquementMesFilmsEnSousdossiersDeGenreToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator
        Me.RechercherLesInformationsSurMesFilmsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RechercheToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RechercherAvancéeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AnnulerLaRechercheToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.RechercherLesMeilleursFilmsSurInternetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RechercherUnFilmSurAllocineToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.UtilitairesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DivXChooserToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DivXMentalistToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DivXBestofToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DivXCinemaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator
        Me.LireUnFilmAuHasardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator
        Me.PréférencesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AffichageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AfficherTousMesFilmsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AfficherMesFilmsFavorisToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.TypeDaffichageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ParGenreToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EnListeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ParRéalisateursToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ParNotationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ParDateDeSortieToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ParDateDimportationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ParÉtatDeLectureToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ModeDaffichageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DivXCoverToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EtatDeLectureToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CréationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RechercherUneJaquetteDVDToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CréerUneJaquetteDVDPersonnaliséeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator21 = New System.Windows.Forms.ToolStripSeparator
        Me.ExporterMaListeDesFilmsEnHTMLToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AProposToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.JeVousSoutiensFaireUnDonToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator
        Me.GénérerUnRapportSurDivXManagerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator22 = New System.Windows.Forms.ToolStripSeparator
        Me.RejoindreLaPageFacebookToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AProposDeDivXManagerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel13 = New System.Windows.Forms.Panel
        Me.P_MenuAPropos = New System.Windows.Forms.Panel
        Me.Panel12 = New System.Windows.Forms.Panel
        Me.P_MenuCreation = New System.Windows.Forms.Panel
        Me.Panel11 = New System.Windows.Forms.Panel
        Me.P_MenuAffichage = New System.Windows.Forms.Panel
        Me.Panel10 = New System.Windows.Forms.Panel
        Me.P_MenuUtilitaire = New System.Windows.Forms.Panel
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.P_MenuRecherche = New System.Windows.Forms.Panel
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.P_MenuFilm = New System.Windows.Forms.Panel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.P_PopupSearch = New System.Windows.Forms.Panel
        Me.TB_Search = New System.Windows.Forms.TextBox
        Me.P_PopupAffichage = New System.Windows.Forms.Panel
        Me.P_AR_TypeEtatLectureBackground = New System.Windows.Forms.Panel
        Me.P_AR_TypeEtatLecture = New System.Windows.Forms.Panel
        Me.Panel41 = New System.Windows.Forms.Panel
        Me.P_AR_ModeEtatLectureBackground = New System.Windows.Forms.Panel
        Me.P_AR_ModeEtatLecture = New System.Windows.Forms.Panel
        Me.P_AR_ModeDivXCoverBackground = New System.Windows.Forms.Panel
        Me.P_AR_ModeDivXCover = New System.Windows.Forms.Panel
        Me.P_AR_TypeDateImportationBackground = New System.Windows.Forms.Panel
        Me.P_AR_TypeDateImportation = New System.Windows.Forms.Panel
        Me.P_AR_TypeDateSortieBackground = New System.Windows.Forms.Panel
        Me.P_AR_TypeDateSortie = New System.Windows.Forms.Panel
        Me.P_AR_TypeNoteBackground = New System.Windows.Forms.Panel
        Me.P_AR_TypeNote = New System.Windows.Forms.Panel
        Me.P_AR_TypeRealisateurBackground = New System.Windows.Forms.Panel
        Me.P_AR_TypeRealisateur = New System.Windows.Forms.Panel
        Me.P_AR_TypeListeBackground = New System.Windows.Forms.Panel
        Me.P_AR_TypeListe = New System.Windows.Forms.Panel
        Me.P_AR_TypeGenreBackground = New System.Windows.Forms.Panel
        Me.P_AR_TypeGenre = New System.Windows.Forms.Panel
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.L_AucunFilm = New System.Windows.Forms.Label
        Me.CMS_MenuFilm.SuspendLayout()
        Me.CMS_MenuTreeView.SuspendLayout()
        Me.P_ContainerTreeView.SuspendLayout()
        Me.Panel21.SuspendLayout()
        Me.P_ContainerInfoRapide.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel16.SuspendLayout()
        Me.Panel23.SuspendLayout()
        Me.P_JaquetteInfoRapideFilm.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.P_TopStatusBar.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.P_PopupSearch.SuspendLayout()
        Me.P_PopupAffichage.SuspendLayout()
        Me.P_AR_TypeEtatLectureBackground.SuspendLayout()
        Me.P_AR_ModeEtatLectureBackground.SuspendLayout()
        Me.P_AR_ModeDivXCoverBackground.SuspendLayout()
        Me.P_AR_TypeDateImportationBackground.SuspendLayout()
        Me.P_AR_TypeDateSortieBackground.SuspendLayout()
        Me.P_AR_TypeNoteBackground.SuspendLayout()
        Me.P_AR_TypeRealisateurBackground.SuspendLayout()
        Me.P_AR_TypeListeBackground.SuspendLayout()
        Me.P_AR_TypeGenreBackground.SuspendLayout()
        Me.SuspendLayout()
        '
        'LV_Films
        '
        Me.LV_Films.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LV_Films.BackColor = System.Drawing.Color.White
        Me.LV_Films.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LV_Films.ContextMenuStrip = Me.CMS_MenuFilm
        Me.LV_Films.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        ListViewGroup1.Header = "TEST"
        ListViewGroup1.Name = "ListViewGroup1"
        Me.LV_Films.Groups.AddRange(New System.Windows.Forms.ListViewGroup() {ListViewGroup1})
        Me.LV_Films.HideSelection = False
        Me.LV_Films.Location = New System.Drawing.Point(262, 101)
        Me.LV_Films.Name = "LV_Films"
        Me.LV_Films.ShowItemToolTips = True
        Me.LV_Films.Size = New System.Drawing.Size(639, 503)
        Me.LV_Films.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.LV_Films.TabIndex = 5
        Me.LV_Films.TileSize = New System.Drawing.Size(240, 35)
        Me.LV_Films.UseCompatibleStateImageBehavior = False
        '
        'CMS_MenuFilm
        '
        Me.CMS_MenuFilm.BackColor = System.Drawing.Color.White
        Me.CMS_MenuFilm.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LireCeFilmToolStripMenuItem, Me.InformationsSurCeFilmToolStripMenuItem, Me.ToolStripSeparator3, Me.TrouverDesFilmsSimilairesToolStripMenuItem, Me.ToolStripSeparator8, Me.ChangerLétatDeLectureDesFilmsToolStripMenuItem, Me.ChangerLeGenreDesFilmsToolStripMenuItem, Me.LesFilmsSélectionnésSontMesFavorisToolStripMenuItem, Me.ToolStripSeparator7, Me.OptionsToolStripMenuItem, Me.EditionToolStripMenuItem})
        Me.CMS_MenuFilm.Name = "ContextMenuStrip1"
        Me.CMS_MenuFilm.Size = New System.Drawing.Size(295, 198)
        '
        'LireCeFilmToolStripMenuItem
        '
        Me.LireCeFilmToolStripMenuItem.BackColor = System.Drawing.Color.Transparent
        Me.LireCeFilmToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.LireCeFilmToolStripMenuItem.Image = My.Resources.Resources.play_small
        Me.LireCeFilmToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.LireCeFilmToolStripMenuItem.Name = "LireCeFilmToolStripMenuItem"
        Me.LireCeFilmToolStripMenuItem.Size = New System.Drawing.Size(294, 22)
        Me.LireCeFilmToolStripMenuItem.Text = "Lire ce film..."
        Me.LireCeFilmToolStripMenuItem.ToolTipText = "Lire le film sélectionné"
        '
        'InformationsSurCeFilmToolStripMenuItem
        '
        Me.InformationsSurCeFilmToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.InformationsSurCeFilmToolStripMenuItem.Image = My.Resources.Resources.bulle_info_blue
        Me.InformationsSurCeFilmToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.InformationsSurCeFilmToolStripMenuItem.Name = "InformationsSurCeFilmToolStripMenuItem"
        Me.InformationsSurCeFilmToolStripMenuItem.Size = New System.Drawing.Size(294, 22)
        Me.InformationsSurCeFilmToolStripMenuItem.Text = "Informations détaillées...              Alt+Click"
        Me.InformationsSurCeFilmToolStripMenuItem.ToolTipText = "Affiche les informations sur le film sélectionné"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(291, 6)
        '
        'TrouverDesFilmsSimilairesToolStripMenuItem
        '
        Me.TrouverDesFilmsSimilairesToolStripMenuItem.Image = My.Resources.Resources.search_xsmall
        Me.TrouverDesFilmsSimilairesToolStripMenuItem.Name = "TrouverDesFilmsSimilairesToolStripMenuItem"
        Me.TrouverDesFilmsSimilairesToolStripMenuItem.Size = New System.Drawing.Size(294, 22)
        Me.TrouverDesFilmsSimilairesToolStripMenuItem.Text = "Trouver des films similaires à celui-ci..."
        Me.TrouverDesFilmsSimilairesToolStripMenuItem.ToolTipText = "Trouve, parmis tous vos films, les films similaire à celui sélectionné"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(291, 6)
        '
        'ChangerLétatDeLectureDesFilmsToolStripMenuItem
        '
        Me.ChangerLétatDeLectureDesFilmsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DéjàVuToolStripMenuItem, Me.CommencéToolStripMenuItem, Me.JamaisVuToolStripMenuItem, Me.ToolStripSeparator12, Me.ARevoirToolStripMenuItem})
        Me.ChangerLétatDeLectureDesFilmsToolStripMenuItem.Image = My.Resources.Resources.BouttonGreen
        Me.ChangerLétatDeLectureDesFilmsToolStripMenuItem.Name = "ChangerLétatDeLectureDesFilmsToolStripMenuItem"
        Me.ChangerLétatDeLectureDesFilmsToolStripMenuItem.Size = New System.Drawing.Size(294, 22)
        Me.ChangerLétatDeLectureDesFilmsToolStripMenuItem.Text = "Changer l'état de lecture des films"
        '
        'DéjàVuToolStripMenuItem
        '
        Me.DéjàVuToolStripMenuItem.Image = My.Resources.Resources.BouttonGreen
        Me.DéjàVuToolStripMenuItem.Name = "DéjàVuToolStripMenuItem"
        Me.DéjàVuToolStripMenuItem.Size = New System.Drawing.Size(153, 24)
        Me.DéjàVuToolStripMenuItem.Text = "Déjà vu"
        '
        'CommencéToolStripMenuItem
        '
        Me.CommencéToolStripMenuItem.Image = My.Resources.Resources.BouttonOrange
        Me.CommencéToolStripMenuItem.Name = "CommencéToolStripMenuItem"
        Me.CommencéToolStripMenuItem.Size = New System.Drawing.Size(153, 24)
        Me.CommencéToolStripMenuItem.Text = "Commencé"
        '
        'JamaisVuToolStripMenuItem
        '
        Me.JamaisVuToolStripMenuItem.Image = My.Resources.Resources.BouttonGray
        Me.JamaisVuToolStripMenuItem.Name = "JamaisVuToolStripMenuItem"
        Me.JamaisVuToolStripMenuItem.Size = New System.Drawing.Size(153, 24)
        Me.JamaisVuToolStripMenuItem.Text = "Jamais vu"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(150, 6)
        '
        'ARevoirToolStripMenuItem
        '
        Me.ARevoirToolStripMenuItem.Image = My.Resources.Resources.BouttonBlue
        Me.ARevoirToolStripMenuItem.Name = "ARevoirToolStripMenuItem"
        Me.ARevoirToolStripMenuItem.Size = New System.Drawing.Size(153, 24)
        Me.ARevoirToolStripMenuItem.Text = "A revoir !"
        '
        'ChangerLeGenreDesFilmsToolStripMenuItem
        '
        Me.ChangerLeGenreDesFilmsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CB_ChangerGenreFilms})
        Me.ChangerLeGenreDesFilmsToolStripMenuItem.Image = My.Resources.Resources.genre_small
        Me.ChangerLeGenreDesFilmsToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ChangerLeGenreDesFilmsToolStripMenuItem.Name = "ChangerLeGenreDesFilmsToolStripMenuItem"
        Me.ChangerLeGenreDesFilmsToolStripMenuItem.Size = New System.Drawing.Size(294, 22)
        Me.ChangerLeGenreDesFilmsToolStripMenuItem.Text = "Changer le genre des films"
        '
        'CB_ChangerGenreFilms
        '
        Me.CB_ChangerGenreFilms.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_ChangerGenreFilms.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CB_ChangerGenreFilms.Name = "CB_ChangerGenreFilms"
        Me.CB_ChangerGenreFilms.Size = New System.Drawing.Size(220, 28)
        '
        'LesFilmsSélectionnésSontMesFavorisToolStripMenuItem
        '
        Me.LesFilmsSélectionnésSontMesFavorisToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OuiToolStripMenuItem, Me.NonToolStripMenuItem})
        Me.LesFilmsSélectionnésSontMesFavorisToolStripMenuItem.Image = My.Resources.Resources.Etoile_small
        Me.LesFilmsSélectionnésSontMesFavorisToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.LesFilmsSélectionnésSontMesFavorisToolStripMenuItem.Name = "LesFilmsSélectionnésSontMesFavorisToolStripMenuItem"
        Me.LesFilmsSélectionnésSontMesFavorisToolStripMenuItem.Size = New System.Drawing.Size(294, 22)
        Me.LesFilmsSélectionnésSontMesFavorisToolStripMenuItem.Text = "Les films sélectionnés sont mes favoris"
        '
        'OuiToolStripMenuItem
        '
        Me.OuiToolStripMenuItem.Image = My.Resources.Resources.Etoile_small
        Me.OuiToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.OuiToolStripMenuItem.Name = "OuiToolStripMenuItem"
        Me.OuiToolStripMenuItem.Size = New System.Drawing.Size(109, 24)
        Me.OuiToolStripMenuItem.Text = "Oui !"
        Me.OuiToolStripMenuItem.ToolTipText = "Définit tous les films sélectionnés comme étant vos films favoris"
        '
        'NonToolStripMenuItem
        '
        Me.NonToolStripMenuItem.Image = My.Resources.Resources.Etoile1
        Me.NonToolStripMenuItem.Name = "NonToolStripMenuItem"
        Me.NonToolStripMenuItem.Size = New System.Drawing.Size(109, 24)
        Me.NonToolStripMenuItem.Text = "Non"
        Me.NonToolStripMenuItem.ToolTipText = "Définit tous les films sélectionnés comme n'étant pas vos films favoris"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(291, 6)
        '
        'OptionsToolStripMenuItem
        '
        Me.OptionsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SelectionnerTousLesFilmsToolStripMenuItem, Me.ToolStripSeparator4, Me.SécuriserLesFilmsSélectionnésToolStripMenuItem, Me.CacherLesFilmsSélectionnésToolStripMenuItem, Me.ToolStripSeparator1, Me.InformationsDétailléesSurCeFilmToolStripMenuItem, Me.AfficherLaFicheDeCeFilmSurAllocineToolStripMenuItem, Me.ToolStripSeparator15, Me.OuvrirLaCollectionContenantCeFilmToolStripMenuItem, Me.OuvrirLaCollectionContenantCeFilmToolStripMenuItem1})
        Me.OptionsToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.OptionsToolStripMenuItem.Image = My.Resources.Resources.option_small
        Me.OptionsToolStripMenuItem.Name = "OptionsToolStripMenuItem"
        Me.OptionsToolStripMenuItem.Size = New System.Drawing.Size(294, 22)
        Me.OptionsToolStripMenuItem.Text = "Options"
        '
        'SelectionnerTousLesFilmsToolStripMenuItem
        '
        Me.SelectionnerTousLesFilmsToolStripMenuItem.BackColor = System.Drawing.SystemColors.Control
        Me.SelectionnerTousLesFilmsToolStripMenuItem.Image = CType(resources.GetObject("SelectionnerTousLesFilmsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SelectionnerTousLesFilmsToolStripMenuItem.Name = "SelectionnerTousLesFilmsToolStripMenuItem"
        Me.SelectionnerTousLesFilmsToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.SelectionnerTousLesFilmsToolStripMenuItem.Size = New System.Drawing.Size(357, 24)
        Me.SelectionnerTousLesFilmsToolStripMenuItem.Text = "Selectionner tous les films"
        Me.SelectionnerTousLesFilmsToolStripMenuItem.ToolTipText = "Sélectionne tous les films affichés"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.BackColor = System.Drawing.Color.White
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(354, 6)
        '
        'SécuriserLesFilmsSélectionnésToolStripMenuItem
        '
        Me.SécuriserLesFilmsSélectionnésToolStripMenuItem.BackColor = System.Drawing.SystemColors.Control
        Me.SécuriserLesFilmsSélectionnésToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CB_AccordParentalFilm})
        Me.SécuriserLesFilmsSélectionnésToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.SécuriserLesFilmsSélectionnésToolStripMenuItem.Image = My.Resources.Resources.Key
        Me.SécuriserLesFilmsSélectionnésToolStripMenuItem.Name = "SécuriserLesFilmsSélectionnésToolStripMenuItem"
        Me.SécuriserLesFilmsSélectionnésToolStripMenuItem.Size = New System.Drawing.Size(357, 24)
        Me.SécuriserLesFilmsSélectionnésToolStripMenuItem.Text = "Accord parental pour les moins de"
        '
        'CB_AccordParentalFilm
        '
        Me.CB_AccordParentalFilm.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_AccordParentalFilm.DropDownWidth = 150
        Me.CB_AccordParentalFilm.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CB_AccordParentalFilm.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CB_AccordParentalFilm.Items.AddRange(New Object() {"Tout public", "10 ans", "12 ans", "16 ans", "18 ans"})
        Me.CB_AccordParentalFilm.Name = "CB_AccordParentalFilm"
        Me.CB_AccordParentalFilm.Size = New System.Drawing.Size(160, 28)
        Me.CB_AccordParentalFilm.ToolTipText = "Selectionnez le niveau d'accord parental souhaitable"
        '
        'CacherLesFilmsSélectionnésToolStripMenuItem
        '
        Me.CacherLesFilmsSélectionnésToolStripMenuItem.BackColor = System.Drawing.SystemColors.Control
        Me.CacherLesFilmsSélectionnésToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.CacherLesFilmsSélectionnésToolStripMenuItem.Image = My.Resources.Resources.moinsGreen
        Me.CacherLesFilmsSélectionnésToolStripMenuItem.Name = "CacherLesFilmsSélectionnésToolStripMenuItem"
        Me.CacherLesFilmsSélectionnésToolStripMenuItem.Size = New System.Drawing.Size(357, 24)
        Me.CacherLesFilmsSélectionnésToolStripMenuItem.Text = "Cacher les films sélectionnés..."
        Me.CacherLesFilmsSélectionnésToolStripMenuItem.ToolTipText = "Cache tous les films sélectionnés pour qu'il ne soit plus visible dans DivX Mana" & _
            "ger"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(354, 6)
        '
        'InformationsDétailléesSurCeFilmToolStripMenuItem
        '
        Me.InformationsDétailléesSurCeFilmToolStripMenuItem.Image = My.Resources.Resources.search_xsmall
        Me.InformationsDétailléesSurCeFilmToolStripMenuItem.Name = "InformationsDétailléesSurCeFilmToolStripMenuItem"
        Me.InformationsDétailléesSurCeFilmToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.I), System.Windows.Forms.Keys)
        Me.InformationsDétailléesSurCeFilmToolStripMenuItem.Size = New System.Drawing.Size(357, 24)
        Me.InformationsDétailléesSurCeFilmToolStripMenuItem.Text = "Informations détaillées sur ce film..."
        Me.InformationsDétailléesSurCeFilmToolStripMenuItem.ToolTipText = "Affiche les informations détaillée sur le films sélectionné"
        '
        'AfficherLaFicheDeCeFilmSurAllocineToolStripMenuItem
        '
        Me.AfficherLaFicheDeCeFilmSurAllocineToolStripMenuItem.Image = My.Resources.Resources.LogoAllocine
        Me.AfficherLaFicheDeCeFilmSurAllocineToolStripMenuItem.Name = "AfficherLaFicheDeCeFilmSurAllocineToolStripMenuItem"
        Me.AfficherLaFicheDeCeFilmSurAllocineToolStripMenuItem.Size = New System.Drawing.Size(357, 24)
        Me.AfficherLaFicheDeCeFilmSurAllocineToolStripMenuItem.Text = "Afficher la fiche de ce film sur Allocine..."
        Me.AfficherLaFicheDeCeFilmSurAllocineToolStripMenuItem.ToolTipText = "Affiche le film sélectionné sur Allocine.fr"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(354, 6)
        '
        'OuvrirLaCollectionContenantCeFilmToolStripMenuItem
        '
        Me.OuvrirLaCollectionContenantCeFilmToolStripMenuItem.BackColor = System.Drawing.SystemColors.Control
        Me.OuvrirLaCollectionContenantCeFilmToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.OuvrirLaCollectionContenantCeFilmToolStripMenuItem.Image = My.Resources.Resources.treeview_folder
        Me.OuvrirLaCollectionContenantCeFilmToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.OuvrirLaCollectionContenantCeFilmToolStripMenuItem.Name = "OuvrirLaCollectionContenantCeFilmToolStripMenuItem"
        Me.OuvrirLaCollectionContenantCeFilmToolStripMenuItem.Size = New System.Drawing.Size(357, 24)
        Me.OuvrirLaCollectionContenantCeFilmToolStripMenuItem.Text = "Ouvrir le dossier contenant ce film..."
        Me.OuvrirLaCollectionContenantCeFilmToolStripMenuItem.ToolTipText = "Ouvre le dossier qui contient le film sélectionné"
        '
        'OuvrirLaCollectionContenantCeFilmToolStripMenuItem1
        '
        Me.OuvrirLaCollectionContenantCeFilmToolStripMenuItem1.Image = My.Resources.Resources.treeview_collection
        Me.OuvrirLaCollectionContenantCeFilmToolStripMenuItem1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.OuvrirLaCollectionContenantCeFilmToolStripMenuItem1.Name = "OuvrirLaCollectionContenantCeFilmToolStripMenuItem1"
        Me.OuvrirLaCollectionContenantCeFilmToolStripMenuItem1.Size = New System.Drawing.Size(357, 24)
        Me.OuvrirLaCollectionContenantCeFilmToolStripMenuItem1.Text = "Ouvrir la collection du film..."
        Me.OuvrirLaCollectionContenantCeFilmToolStripMenuItem1.ToolTipText = "Ouvre la collection qui contient le film sélectionné"
        '
        'EditionToolStripMenuItem
        '
        Me.EditionToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CopierCesFilmsToolStripMenuItem, Me.RenommerCesFilmsToolStripMenuItem, Me.SupprimerCesFilmsToolStripMenuItem, Me.ToolStripSeparator9, Me.SupprimerLesInformationsSurCesFilmsToolStripMenuItem, Me.ToolStripSeparator18, Me.RechercheManuelleDinformationsToolStripMenuItem, Me.ModifierLesInformationsSurCeFilmToolStripMenuItem})
        Me.EditionToolStripMenuItem.Image = My.Resources.Resources.realisateur_small_color
        Me.EditionToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.EditionToolStripMenuItem.Name = "EditionToolStripMenuItem"
        Me.EditionToolStripMenuItem.Size = New System.Drawing.Size(294, 22)
        Me.EditionToolStripMenuItem.Text = "Edition"
        '
        'CopierCesFilmsToolStripMenuItem
        '
        Me.CopierCesFilmsToolStripMenuItem.Image = My.Resources.Resources.plusGreen
        Me.CopierCesFilmsToolStripMenuItem.Name = "CopierCesFilmsToolStripMenuItem"
        Me.CopierCesFilmsToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.CopierCesFilmsToolStripMenuItem.Size = New System.Drawing.Size(350, 24)
        Me.CopierCesFilmsToolStripMenuItem.Text = "Copier ces films..."
        Me.CopierCesFilmsToolStripMenuItem.ToolTipText = "Copie les films sélectionnés"
        '
        'RenommerCesFilmsToolStripMenuItem
        '
        Me.RenommerCesFilmsToolStripMenuItem.Image = My.Resources.Resources.rename
        Me.RenommerCesFilmsToolStripMenuItem.Name = "RenommerCesFilmsToolStripMenuItem"
        Me.RenommerCesFilmsToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F2
        Me.RenommerCesFilmsToolStripMenuItem.Size = New System.Drawing.Size(350, 24)
        Me.RenommerCesFilmsToolStripMenuItem.Text = "Renommer ce film..."
        Me.RenommerCesFilmsToolStripMenuItem.ToolTipText = "Renomme le film sélectionné"
        '
        'SupprimerCesFilmsToolStripMenuItem
        '
        Me.SupprimerCesFilmsToolStripMenuItem.Image = My.Resources.Resources.quitter
        Me.SupprimerCesFilmsToolStripMenuItem.Name = "SupprimerCesFilmsToolStripMenuItem"
        Me.SupprimerCesFilmsToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.Delete
        Me.SupprimerCesFilmsToolStripMenuItem.Size = New System.Drawing.Size(350, 24)
        Me.SupprimerCesFilmsToolStripMenuItem.Text = "Supprimer ces films..."
        Me.SupprimerCesFilmsToolStripMenuItem.ToolTipText = "Supprimer les films sélectionnés"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(347, 6)
        '
        'SupprimerLesInformationsSurCesFilmsToolStripMenuItem
        '
        Me.SupprimerLesInformationsSurCesFilmsToolStripMenuItem.Image = My.Resources.Resources.warning_small
        Me.SupprimerLesInformationsSurCesFilmsToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.SupprimerLesInformationsSurCesFilmsToolStripMenuItem.Name = "SupprimerLesInformationsSurCesFilmsToolStripMenuItem"
        Me.SupprimerLesInformationsSurCesFilmsToolStripMenuItem.Size = New System.Drawing.Size(350, 24)
        Me.SupprimerLesInformationsSurCesFilmsToolStripMenuItem.Text = "Supprimer les informations sur ces films..."
        Me.SupprimerLesInformationsSurCesFilmsToolStripMenuItem.ToolTipText = "Supprime les informations des films sélectionnés, de la base de donnée de DivX M" & _
            "anager"
        '
        'ToolStripSeparator18
        '
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        Me.ToolStripSeparator18.Size = New System.Drawing.Size(347, 6)
        '
        'RechercheManuelleDinformationsToolStripMenuItem
        '
        Me.RechercheManuelleDinformationsToolStripMenuItem.Image = My.Resources.Resources.search_xsmall
        Me.RechercheManuelleDinformationsToolStripMenuItem.Name = "RechercheManuelleDinformationsToolStripMenuItem"
        Me.RechercheManuelleDinformationsToolStripMenuItem.Size = New System.Drawing.Size(350, 24)
        Me.RechercheManuelleDinformationsToolStripMenuItem.Text = "Recherche manuelle d'informations..."
        Me.RechercheManuelleDinformationsToolStripMenuItem.ToolTipText = "Recherche les informations sur le film sélectionné, manuellement sur le site Alloc" & _
            "ine.fr"
        '
        'ModifierLesInformationsSurCeFilmToolStripMenuItem
        '
        Me.ModifierLesInformationsSurCeFilmToolStripMenuItem.Image = My.Resources.Resources.realisateur_small_color
        Me.ModifierLesInformationsSurCeFilmToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ModifierLesInformationsSurCeFilmToolStripMenuItem.Name = "ModifierLesInformationsSurCeFilmToolStripMenuItem"
        Me.ModifierLesInformationsSurCeFilmToolStripMenuItem.Size = New System.Drawing.Size(350, 24)
        Me.ModifierLesInformationsSurCeFilmToolStripMenuItem.Text = "Modifier les informations sur ce film..."
        Me.ModifierLesInformationsSurCeFilmToolStripMenuItem.ToolTipText = "Modifier les informations sur le film sélectionné"
        '
        'T_Hour
        '
        Me.T_Hour.Enabled = True
        Me.T_Hour.Interval = 1000
        '
        'TV_ArbreFilms
        '
        Me.TV_ArbreFilms.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TV_ArbreFilms.BackColor = System.Drawing.Color.White
        Me.TV_ArbreFilms.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TV_ArbreFilms.ContextMenuStrip = Me.CMS_MenuTreeView
        Me.TV_ArbreFilms.Indent = 16
        Me.TV_ArbreFilms.ItemHeight = 18
        Me.TV_ArbreFilms.LineColor = System.Drawing.Color.DarkGray
        Me.TV_ArbreFilms.Location = New System.Drawing.Point(0, 8)
        Me.TV_ArbreFilms.Name = "TV_ArbreFilms"
        Me.TV_ArbreFilms.ShowLines = False
        Me.TV_ArbreFilms.ShowNodeToolTips = True
        Me.TV_ArbreFilms.Size = New System.Drawing.Size(242, 499)
        Me.TV_ArbreFilms.TabIndex = 6
        '
        'CMS_MenuTreeView
        '
        Me.CMS_MenuTreeView.BackColor = System.Drawing.Color.White
        Me.CMS_MenuTreeView.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OuvrirLeDossierToolStripMenuItem, Me.NafficherQueCetteCollectionToolStripMenuItem, Me.ToolStripSeparator23, Me.AfficherLesFilmsCachésDeCetteCollectionToolStripMenuItem})
        Me.CMS_MenuTreeView.Name = "CMS_MenuTreeView"
        Me.CMS_MenuTreeView.Size = New System.Drawing.Size(311, 76)
        '
        'OuvrirLeDossierToolStripMenuItem
        '
        Me.OuvrirLeDossierToolStripMenuItem.Image = My.Resources.Resources.treeview_folder
        Me.OuvrirLeDossierToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.OuvrirLeDossierToolStripMenuItem.Name = "OuvrirLeDossierToolStripMenuItem"
        Me.OuvrirLeDossierToolStripMenuItem.Size = New System.Drawing.Size(310, 22)
        Me.OuvrirLeDossierToolStripMenuItem.Text = "Ouvrir le dossier..."
        '
        'NafficherQueCetteCollectionToolStripMenuItem
        '
        Me.NafficherQueCetteCollectionToolStripMenuItem.Image = My.Resources.Resources.EcranRoue
        Me.NafficherQueCetteCollectionToolStripMenuItem.Name = "NafficherQueCetteCollectionToolStripMenuItem"
        Me.NafficherQueCetteCollectionToolStripMenuItem.Size = New System.Drawing.Size(310, 22)
        Me.NafficherQueCetteCollectionToolStripMenuItem.Text = "Afficher tous les films de ce dossier"
        '
        'ToolStripSeparator23
        '
        Me.ToolStripSeparator23.Name = "ToolStripSeparator23"
        Me.ToolStripSeparator23.Size = New System.Drawing.Size(307, 6)
        '
        'AfficherLesFilmsCachésDeCetteCollectionToolStripMenuItem
        '
        Me.AfficherLesFilmsCachésDeCetteCollectionToolStripMenuItem.Image = My.Resources.Resources.moinsGreen
        Me.AfficherLesFilmsCachésDeCetteCollectionToolStripMenuItem.Name = "AfficherLesFilmsCachésDeCetteCollectionToolStripMenuItem"
        Me.AfficherLesFilmsCachésDeCetteCollectionToolStripMenuItem.Size = New System.Drawing.Size(310, 22)
        Me.AfficherLesFilmsCachésDeCetteCollectionToolStripMenuItem.Text = "Afficher les films cachés de cette collection..."
        '
        'P_ContainerTreeView
        '
        Me.P_ContainerTreeView.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.P_ContainerTreeView.BackColor = System.Drawing.Color.White
        Me.P_ContainerTreeView.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.P_ContainerTreeView.Controls.Add(Me.Panel21)
        Me.P_ContainerTreeView.Controls.Add(Me.Panel19)
        Me.P_ContainerTreeView.Controls.Add(Me.L_ChargementTreeViewFilms)
        Me.P_ContainerTreeView.Controls.Add(Me.TV_ArbreFilms)
        Me.P_ContainerTreeView.Location = New System.Drawing.Point(-1, 95)
        Me.P_ContainerTreeView.Name = "P_ContainerTreeView"
        Me.P_ContainerTreeView.Size = New System.Drawing.Size(254, 510)
        Me.P_ContainerTreeView.TabIndex = 8
        '
        'Panel21
        '
        Me.Panel21.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel21.BackColor = System.Drawing.Color.Transparent
        Me.Panel21.BackgroundImage = My.Resources.Resources.ombrehorizontalbig
        Me.Panel21.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel21.Controls.Add(Me.Panel20)
        Me.Panel21.Location = New System.Drawing.Point(-10, -9)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(271, 16)
        Me.Panel21.TabIndex = 51
        '
        'Panel20
        '
        Me.Panel20.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel20.BackColor = System.Drawing.Color.Transparent
        Me.Panel20.BackgroundImage = My.Resources.Resources.ombreverticalbigGauche
        Me.Panel20.Location = New System.Drawing.Point(254, -9)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(9, 31)
        Me.Panel20.TabIndex = 52
        '
        'Panel19
        '
        Me.Panel19.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel19.BackColor = System.Drawing.Color.Transparent
        Me.Panel19.BackgroundImage = My.Resources.Resources.ombreverticalbigGauche
        Me.Panel19.Location = New System.Drawing.Point(244, -2)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(20, 515)
        Me.Panel19.TabIndex = 50
        '
        'L_ChargementTreeViewFilms
        '
        Me.L_ChargementTreeViewFilms.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.L_ChargementTreeViewFilms.BackColor = System.Drawing.Color.Transparent
        Me.L_ChargementTreeViewFilms.Cursor = System.Windows.Forms.Cursors.Default
        Me.L_ChargementTreeViewFilms.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_ChargementTreeViewFilms.ForeColor = System.Drawing.Color.Gray
        Me.L_ChargementTreeViewFilms.Image = My.Resources.Resources.HourRetro
        Me.L_ChargementTreeViewFilms.Location = New System.Drawing.Point(-6, -133)
        Me.L_ChargementTreeViewFilms.Name = "L_ChargementTreeViewFilms"
        Me.L_ChargementTreeViewFilms.Size = New System.Drawing.Size(271, 720)
        Me.L_ChargementTreeViewFilms.TabIndex = 32
        Me.L_ChargementTreeViewFilms.Text = vbCrLf & vbCrLf & vbCrLf & vbCrLf & vbCrLf & vbCrLf & "Chargement en cours..."
        Me.L_ChargementTreeViewFilms.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'P_ContainerInfoRapide
        '
        Me.P_ContainerInfoRapide.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.P_ContainerInfoRapide.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.P_ContainerInfoRapide.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.P_ContainerInfoRapide.Controls.Add(Me.Panel22)
        Me.P_ContainerInfoRapide.Controls.Add(Me.P_EtatLecture)
        Me.P_ContainerInfoRapide.Controls.Add(Me.Panel6)
        Me.P_ContainerInfoRapide.Controls.Add(Me.Panel2)
        Me.P_ContainerInfoRapide.Controls.Add(Me.Panel16)
        Me.P_ContainerInfoRapide.Controls.Add(Me.P_Note5)
        Me.P_ContainerInfoRapide.Controls.Add(Me.P_Note4)
        Me.P_ContainerInfoRapide.Controls.Add(Me.P_Note3)
        Me.P_ContainerInfoRapide.Controls.Add(Me.P_Note2)
        Me.P_ContainerInfoRapide.Controls.Add(Me.P_Note1)
        Me.P_ContainerInfoRapide.Controls.Add(Me.P_JaquetteInfoRapideFilm)
        Me.P_ContainerInfoRapide.Controls.Add(Me.Panel5)
        Me.P_ContainerInfoRapide.Location = New System.Drawing.Point(902, 94)
        Me.P_ContainerInfoRapide.Name = "P_ContainerInfoRapide"
        Me.P_ContainerInfoRapide.Size = New System.Drawing.Size(177, 513)
        Me.P_ContainerInfoRapide.TabIndex = 3
        '
        'Panel22
        '
        Me.Panel22.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel22.BackColor = System.Drawing.Color.LightGray
        Me.Panel22.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel22.Location = New System.Drawing.Point(36, 175)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(1, 11)
        Me.Panel22.TabIndex = 77
        '
        'P_EtatLecture
        '
        Me.P_EtatLecture.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.P_EtatLecture.BackColor = System.Drawing.Color.Transparent
        Me.P_EtatLecture.BackgroundImage = My.Resources.Resources.BouttonGray
        Me.P_EtatLecture.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.P_EtatLecture.Location = New System.Drawing.Point(12, 170)
        Me.P_EtatLecture.Name = "P_EtatLecture"
        Me.P_EtatLecture.Size = New System.Drawing.Size(22, 23)
        Me.P_EtatLecture.TabIndex = 76
        '
        'Panel6
        '
        Me.Panel6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel6.BackColor = System.Drawing.Color.Transparent
        Me.Panel6.BackgroundImage = My.Resources.Resources.fond_inforapidefilm
        Me.Panel6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel6.Controls.Add(Me.Panel32)
        Me.Panel6.Controls.Add(Me.L_IR_PlusInfos)
        Me.Panel6.Controls.Add(Me.Panel31)
        Me.Panel6.Controls.Add(Me.L_IR_DateDeSortie)
        Me.Panel6.Controls.Add(Me.Panel27)
        Me.Panel6.Controls.Add(Me.L_IR_Acteur3)
        Me.Panel6.Controls.Add(Me.Panel25)
        Me.Panel6.Controls.Add(Me.Panel26)
        Me.Panel6.Controls.Add(Me.Panel28)
        Me.Panel6.Controls.Add(Me.Panel29)
        Me.Panel6.Controls.Add(Me.Panel30)
        Me.Panel6.Controls.Add(Me.L_IR_Acteur2)
        Me.Panel6.Controls.Add(Me.L_IR_Duree)
        Me.Panel6.Controls.Add(Me.L_IR_Acteur1)
        Me.Panel6.Controls.Add(Me.L_IR_Genre)
        Me.Panel6.Controls.Add(Me.L_IR_Realisateur)
        Me.Panel6.Controls.Add(Me.Panel17)
        Me.Panel6.Location = New System.Drawing.Point(-22, 197)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(206, 290)
        Me.Panel6.TabIndex = 1
        '
        'Panel32
        '
        Me.Panel32.BackgroundImage = My.Resources.Resources.bulle_info_blue
        Me.Panel32.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Panel32.Location = New System.Drawing.Point(33, 233)
        Me.Panel32.Name = "Panel32"
        Me.Panel32.Size = New System.Drawing.Size(15, 15)
        Me.Panel32.TabIndex = 72
        '
        'L_IR_PlusInfos
        '
        Me.L_IR_PlusInfos.AutoEllipsis = True
        Me.L_IR_PlusInfos.Cursor = System.Windows.Forms.Cursors.Hand
        Me.L_IR_PlusInfos.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_IR_PlusInfos.ForeColor = System.Drawing.Color.RoyalBlue
        Me.L_IR_PlusInfos.Location = New System.Drawing.Point(50, 233)
        Me.L_IR_PlusInfos.Name = "L_IR_PlusInfos"
        Me.L_IR_PlusInfos.Size = New System.Drawing.Size(125, 16)
        Me.L_IR_PlusInfos.TabIndex = 73
        Me.L_IR_PlusInfos.Text = "Plus d'infos..."
        '
        'Panel31
        '
        Me.Panel31.BackgroundImage = My.Resources.Resources.black_date
        Me.Panel31.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel31.Location = New System.Drawing.Point(33, 90)
        Me.Panel31.Name = "Panel31"
        Me.Panel31.Size = New System.Drawing.Size(15, 15)
        Me.Panel31.TabIndex = 70
        '
        'L_IR_DateDeSortie
        '
        Me.L_IR_DateDeSortie.AutoEllipsis = True
        Me.L_IR_DateDeSortie.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_IR_DateDeSortie.ForeColor = System.Drawing.Color.DimGray
        Me.L_IR_DateDeSortie.Location = New System.Drawing.Point(50, 90)
        Me.L_IR_DateDeSortie.Name = "L_IR_DateDeSortie"
        Me.L_IR_DateDeSortie.Size = New System.Drawing.Size(125, 16)
        Me.L_IR_DateDeSortie.TabIndex = 71
        Me.L_IR_DateDeSortie.Text = "Date de sortie"
        '
        'Panel27
        '
        Me.Panel27.BackgroundImage = My.Resources.Resources.black_actor
        Me.Panel27.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel27.Location = New System.Drawing.Point(33, 204)
        Me.Panel27.Name = "Panel27"
        Me.Panel27.Size = New System.Drawing.Size(15, 15)
        Me.Panel27.TabIndex = 68
        '
        'L_IR_Acteur3
        '
        Me.L_IR_Acteur3.AutoEllipsis = True
        Me.L_IR_Acteur3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_IR_Acteur3.ForeColor = System.Drawing.Color.DimGray
        Me.L_IR_Acteur3.Location = New System.Drawing.Point(50, 204)
        Me.L_IR_Acteur3.Name = "L_IR_Acteur3"
        Me.L_IR_Acteur3.Size = New System.Drawing.Size(125, 16)
        Me.L_IR_Acteur3.TabIndex = 69
        Me.L_IR_Acteur3.Text = "Acteur3"
        '
        'Panel25
        '
        Me.Panel25.BackgroundImage = My.Resources.Resources.black_genre
        Me.Panel25.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel25.Location = New System.Drawing.Point(33, 36)
        Me.Panel25.Name = "Panel25"
        Me.Panel25.Size = New System.Drawing.Size(15, 15)
        Me.Panel25.TabIndex = 60
        '
        'Panel26
        '
        Me.Panel26.BackgroundImage = My.Resources.Resources.black_clock
        Me.Panel26.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel26.Location = New System.Drawing.Point(33, 63)
        Me.Panel26.Name = "Panel26"
        Me.Panel26.Size = New System.Drawing.Size(15, 15)
        Me.Panel26.TabIndex = 59
        '
        'Panel28
        '
        Me.Panel28.BackgroundImage = My.Resources.Resources.black_actor
        Me.Panel28.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel28.Location = New System.Drawing.Point(33, 146)
        Me.Panel28.Name = "Panel28"
        Me.Panel28.Size = New System.Drawing.Size(15, 15)
        Me.Panel28.TabIndex = 64
        '
        'Panel29
        '
        Me.Panel29.BackgroundImage = My.Resources.Resources.black_actor
        Me.Panel29.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel29.Location = New System.Drawing.Point(33, 175)
        Me.Panel29.Name = "Panel29"
        Me.Panel29.Size = New System.Drawing.Size(15, 15)
        Me.Panel29.TabIndex = 66
        '
        'Panel30
        '
        Me.Panel30.BackgroundImage = My.Resources.Resources.black_realisator
        Me.Panel30.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel30.Location = New System.Drawing.Point(33, 118)
        Me.Panel30.Name = "Panel30"
        Me.Panel30.Size = New System.Drawing.Size(15, 15)
        Me.Panel30.TabIndex = 62
        '
        'L_IR_Acteur2
        '
        Me.L_IR_Acteur2.AutoEllipsis = True
        Me.L_IR_Acteur2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_IR_Acteur2.ForeColor = System.Drawing.Color.DimGray
        Me.L_IR_Acteur2.Location = New System.Drawing.Point(50, 175)
        Me.L_IR_Acteur2.Name = "L_IR_Acteur2"
        Me.L_IR_Acteur2.Size = New System.Drawing.Size(125, 16)
        Me.L_IR_Acteur2.TabIndex = 67
        Me.L_IR_Acteur2.Text = "Acteur2"
        '
        'L_IR_Duree
        '
        Me.L_IR_Duree.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_IR_Duree.ForeColor = System.Drawing.Color.DimGray
        Me.L_IR_Duree.Location = New System.Drawing.Point(50, 63)
        Me.L_IR_Duree.Name = "L_IR_Duree"
        Me.L_IR_Duree.Size = New System.Drawing.Size(125, 16)
        Me.L_IR_Duree.TabIndex = 58
        Me.L_IR_Duree.Text = "Durée"
        '
        'L_IR_Acteur1
        '
        Me.L_IR_Acteur1.AutoEllipsis = True
        Me.L_IR_Acteur1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_IR_Acteur1.ForeColor = System.Drawing.Color.DimGray
        Me.L_IR_Acteur1.Location = New System.Drawing.Point(50, 146)
        Me.L_IR_Acteur1.Name = "L_IR_Acteur1"
        Me.L_IR_Acteur1.Size = New System.Drawing.Size(125, 16)
        Me.L_IR_Acteur1.TabIndex = 65
        Me.L_IR_Acteur1.Text = "Acteur1"
        '
        'L_IR_Genre
        '
        Me.L_IR_Genre.AutoEllipsis = True
        Me.L_IR_Genre.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_IR_Genre.ForeColor = System.Drawing.Color.DimGray
        Me.L_IR_Genre.Location = New System.Drawing.Point(50, 36)
        Me.L_IR_Genre.Name = "L_IR_Genre"
        Me.L_IR_Genre.Size = New System.Drawing.Size(125, 16)
        Me.L_IR_Genre.TabIndex = 61
        Me.L_IR_Genre.Text = "Genre"
        '
        'L_IR_Realisateur
        '
        Me.L_IR_Realisateur.AutoEllipsis = True
        Me.L_IR_Realisateur.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_IR_Realisateur.ForeColor = System.Drawing.Color.DimGray
        Me.L_IR_Realisateur.Location = New System.Drawing.Point(50, 118)
        Me.L_IR_Realisateur.Name = "L_IR_Realisateur"
        Me.L_IR_Realisateur.Size = New System.Drawing.Size(125, 16)
        Me.L_IR_Realisateur.TabIndex = 63
        Me.L_IR_Realisateur.Text = "Réalisateur"
        '
        'Panel17
        '
        Me.Panel17.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel17.BackColor = System.Drawing.Color.Transparent
        Me.Panel17.BackgroundImage = My.Resources.Resources.ombreverticalbig
        Me.Panel17.Location = New System.Drawing.Point(10, -6)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(20, 301)
        Me.Panel17.TabIndex = 57
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.BackgroundImage = My.Resources.Resources.ombrehorizontalbig
        Me.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel2.Controls.Add(Me.Panel18)
        Me.Panel2.Location = New System.Drawing.Point(-14, -23)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(197, 15)
        Me.Panel2.TabIndex = 30
        '
        'Panel18
        '
        Me.Panel18.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel18.BackColor = System.Drawing.Color.Transparent
        Me.Panel18.BackgroundImage = My.Resources.Resources.ombreverticalbig
        Me.Panel18.Location = New System.Drawing.Point(2, -4)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(20, 19)
        Me.Panel18.TabIndex = 50
        '
        'Panel16
        '
        Me.Panel16.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel16.BackColor = System.Drawing.Color.Transparent
        Me.Panel16.BackgroundImage = My.Resources.Resources.ombreverticalbig
        Me.Panel16.Controls.Add(Me.Panel23)
        Me.Panel16.Location = New System.Drawing.Point(-12, -3)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(20, 515)
        Me.Panel16.TabIndex = 49
        '
        'Panel23
        '
        Me.Panel23.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel23.BackColor = System.Drawing.Color.Transparent
        Me.Panel23.BackgroundImage = My.Resources.Resources.ombrehorizontalbig
        Me.Panel23.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel23.Controls.Add(Me.Panel24)
        Me.Panel23.Location = New System.Drawing.Point(2, -5)
        Me.Panel23.Name = "Panel23"
        Me.Panel23.Size = New System.Drawing.Size(35, 16)
        Me.Panel23.TabIndex = 53
        '
        'Panel24
        '
        Me.Panel24.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel24.BackColor = System.Drawing.Color.Transparent
        Me.Panel24.BackgroundImage = My.Resources.Resources.ombreverticalbigGauche
        Me.Panel24.Location = New System.Drawing.Point(254, -7)
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Size = New System.Drawing.Size(9, 31)
        Me.Panel24.TabIndex = 52
        '
        'P_Note5
        '
        Me.P_Note5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.P_Note5.BackColor = System.Drawing.Color.Transparent
        Me.P_Note5.BackgroundImage = My.Resources.Resources.Etoile1
        Me.P_Note5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.P_Note5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.P_Note5.Location = New System.Drawing.Point(145, 169)
        Me.P_Note5.Name = "P_Note5"
        Me.P_Note5.Size = New System.Drawing.Size(20, 20)
        Me.P_Note5.TabIndex = 27
        '
        'P_Note4
        '
        Me.P_Note4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.P_Note4.BackColor = System.Drawing.Color.Transparent
        Me.P_Note4.BackgroundImage = My.Resources.Resources.Etoile1
        Me.P_Note4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.P_Note4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.P_Note4.Location = New System.Drawing.Point(119, 169)
        Me.P_Note4.Name = "P_Note4"
        Me.P_Note4.Size = New System.Drawing.Size(20, 20)
        Me.P_Note4.TabIndex = 26
        '
        'P_Note3
        '
        Me.P_Note3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.P_Note3.BackColor = System.Drawing.Color.Transparent
        Me.P_Note3.BackgroundImage = My.Resources.Resources.Etoile1
        Me.P_Note3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.P_Note3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.P_Note3.Location = New System.Drawing.Point(93, 169)
        Me.P_Note3.Name = "P_Note3"
        Me.P_Note3.Size = New System.Drawing.Size(20, 20)
        Me.P_Note3.TabIndex = 25
        '
        'P_Note2
        '
        Me.P_Note2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.P_Note2.BackColor = System.Drawing.Color.Transparent
        Me.P_Note2.BackgroundImage = My.Resources.Resources.Etoile1
        Me.P_Note2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.P_Note2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.P_Note2.Location = New System.Drawing.Point(67, 169)
        Me.P_Note2.Name = "P_Note2"
        Me.P_Note2.Size = New System.Drawing.Size(20, 20)
        Me.P_Note2.TabIndex = 24
        '
        'P_Note1
        '
        Me.P_Note1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.P_Note1.BackColor = System.Drawing.Color.Transparent
        Me.P_Note1.BackgroundImage = My.Resources.Resources.Etoile1
        Me.P_Note1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.P_Note1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.P_Note1.Location = New System.Drawing.Point(41, 169)
        Me.P_Note1.Name = "P_Note1"
        Me.P_Note1.Size = New System.Drawing.Size(20, 20)
        Me.P_Note1.TabIndex = 23
        '
        'P_JaquetteInfoRapideFilm
        '
        Me.P_JaquetteInfoRapideFilm.BackColor = System.Drawing.Color.Transparent
        Me.P_JaquetteInfoRapideFilm.BackgroundImage = My.Resources.Resources.Pelicule
        Me.P_JaquetteInfoRapideFilm.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.P_JaquetteInfoRapideFilm.Controls.Add(Me.P_PG)
        Me.P_JaquetteInfoRapideFilm.Cursor = System.Windows.Forms.Cursors.Hand
        Me.P_JaquetteInfoRapideFilm.Location = New System.Drawing.Point(12, 11)
        Me.P_JaquetteInfoRapideFilm.Name = "P_JaquetteInfoRapideFilm"
        Me.P_JaquetteInfoRapideFilm.Size = New System.Drawing.Size(157, 162)
        Me.P_JaquetteInfoRapideFilm.TabIndex = 0
        '
        'P_PG
        '
        Me.P_PG.BackgroundImage = My.Resources.Resources.PG_10
        Me.P_PG.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.P_PG.Location = New System.Drawing.Point(107, 117)
        Me.P_PG.Name = "P_PG"
        Me.P_PG.Size = New System.Drawing.Size(20, 20)
        Me.P_PG.TabIndex = 48
        '
        'Panel5
        '
        Me.Panel5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel5.BackColor = System.Drawing.Color.Transparent
        Me.Panel5.BackgroundImage = My.Resources.Resources.ombrehorizontalbig
        Me.Panel5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel5.Controls.Add(Me.Panel15)
        Me.Panel5.Location = New System.Drawing.Point(-48, -8)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(271, 16)
        Me.Panel5.TabIndex = 78
        '
        'Panel15
        '
        Me.Panel15.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel15.BackColor = System.Drawing.Color.Transparent
        Me.Panel15.BackgroundImage = My.Resources.Resources.ombreverticalbigGauche
        Me.Panel15.Location = New System.Drawing.Point(254, -9)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(9, 31)
        Me.Panel15.TabIndex = 52
        '
        'Panel4
        '
        Me.Panel4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel4.BackColor = System.Drawing.Color.LightGray
        Me.Panel4.BackgroundImage = My.Resources.Resources.barre_status_gris_claire
        Me.Panel4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.P_InformationDivXManager)
        Me.Panel4.Controls.Add(Me.P_IconSearchedForNewFilms)
        Me.Panel4.Controls.Add(Me.P_IconWarningCollectionUnavailable)
        Me.Panel4.Controls.Add(Me.L_Hour)
        Me.Panel4.Location = New System.Drawing.Point(-6, 604)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1088, 23)
        Me.Panel4.TabIndex = 2
        '
        'P_InformationDivXManager
        '
        Me.P_InformationDivXManager.BackColor = System.Drawing.Color.Transparent
        Me.P_InformationDivXManager.BackgroundImage = My.Resources.Resources.bulle_info_blue
        Me.P_InformationDivXManager.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.P_InformationDivXManager.Cursor = System.Windows.Forms.Cursors.Default
        Me.P_InformationDivXManager.Location = New System.Drawing.Point(13, 3)
        Me.P_InformationDivXManager.Name = "P_InformationDivXManager"
        Me.P_InformationDivXManager.Size = New System.Drawing.Size(15, 15)
        Me.P_InformationDivXManager.TabIndex = 5
        '
        'P_IconSearchedForNewFilms
        '
        Me.P_IconSearchedForNewFilms.BackColor = System.Drawing.Color.Transparent
        Me.P_IconSearchedForNewFilms.BackgroundImage = My.Resources.Resources.carre_orange_small
        Me.P_IconSearchedForNewFilms.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.P_IconSearchedForNewFilms.Cursor = System.Windows.Forms.Cursors.Hand
        Me.P_IconSearchedForNewFilms.Location = New System.Drawing.Point(42, 3)
        Me.P_IconSearchedForNewFilms.Name = "P_IconSearchedForNewFilms"
        Me.P_IconSearchedForNewFilms.Size = New System.Drawing.Size(15, 15)
        Me.P_IconSearchedForNewFilms.TabIndex = 7
        '
        'P_IconWarningCollectionUnavailable
        '
        Me.P_IconWarningCollectionUnavailable.BackColor = System.Drawing.Color.Transparent
        Me.P_IconWarningCollectionUnavailable.BackgroundImage = My.Resources.Resources.warning_small
        Me.P_IconWarningCollectionUnavailable.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.P_IconWarningCollectionUnavailable.Cursor = System.Windows.Forms.Cursors.Hand
        Me.P_IconWarningCollectionUnavailable.Location = New System.Drawing.Point(71, 3)
        Me.P_IconWarningCollectionUnavailable.Name = "P_IconWarningCollectionUnavailable"
        Me.P_IconWarningCollectionUnavailable.Size = New System.Drawing.Size(15, 15)
        Me.P_IconWarningCollectionUnavailable.TabIndex = 6
        Me.P_IconWarningCollectionUnavailable.Visible = False
        '
        'L_Hour
        '
        Me.L_Hour.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.L_Hour.BackColor = System.Drawing.Color.Transparent
        Me.L_Hour.ForeColor = System.Drawing.Color.DimGray
        Me.L_Hour.Location = New System.Drawing.Point(920, 3)
        Me.L_Hour.Name = "L_Hour"
        Me.L_Hour.Size = New System.Drawing.Size(154, 15)
        Me.L_Hour.TabIndex = 0
        Me.L_Hour.Text = "--:--"
        Me.L_Hour.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'P_TopStatusBar
        '
        Me.P_TopStatusBar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.P_TopStatusBar.BackColor = System.Drawing.Color.White
        Me.P_TopStatusBar.BackgroundImage = My.Resources.Resources.barre_status_gris_claire
        Me.P_TopStatusBar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.P_TopStatusBar.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.P_TopStatusBar.Controls.Add(Me.P_DisplaySearch)
        Me.P_TopStatusBar.Controls.Add(Me.P_ShowPopupAffichage)
        Me.P_TopStatusBar.Controls.Add(Me.P_RabattreTreeView)
        Me.P_TopStatusBar.Controls.Add(Me.P_RabattreInfo)
        Me.P_TopStatusBar.Controls.Add(Me.MenuStrip1)
        Me.P_TopStatusBar.Location = New System.Drawing.Point(-6, 67)
        Me.P_TopStatusBar.Name = "P_TopStatusBar"
        Me.P_TopStatusBar.Size = New System.Drawing.Size(1088, 28)
        Me.P_TopStatusBar.TabIndex = 1
        '
        'P_DisplaySearch
        '
        Me.P_DisplaySearch.BackColor = System.Drawing.Color.Transparent
        Me.P_DisplaySearch.BackgroundImage = My.Resources.Resources.search_xsmall
        Me.P_DisplaySearch.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.P_DisplaySearch.Cursor = System.Windows.Forms.Cursors.Hand
        Me.P_DisplaySearch.Location = New System.Drawing.Point(76, 3)
        Me.P_DisplaySearch.Name = "P_DisplaySearch"
        Me.P_DisplaySearch.Size = New System.Drawing.Size(26, 21)
        Me.P_DisplaySearch.TabIndex = 8
        '
        'P_ShowPopupAffichage
        '
        Me.P_ShowPopupAffichage.BackColor = System.Drawing.Color.Transparent
        Me.P_ShowPopupAffichage.BackgroundImage = My.Resources.Resources.EcranRoue
        Me.P_ShowPopupAffichage.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.P_ShowPopupAffichage.Cursor = System.Windows.Forms.Cursors.Hand
        Me.P_ShowPopupAffichage.Location = New System.Drawing.Point(42, 3)
        Me.P_ShowPopupAffichage.Name = "P_ShowPopupAffichage"
        Me.P_ShowPopupAffichage.Size = New System.Drawing.Size(26, 21)
        Me.P_ShowPopupAffichage.TabIndex = 7
        '
        'P_RabattreTreeView
        '
        Me.P_RabattreTreeView.BackColor = System.Drawing.Color.Transparent
        Me.P_RabattreTreeView.BackgroundImage = My.Resources.Resources.Fleche2
        Me.P_RabattreTreeView.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.P_RabattreTreeView.Cursor = System.Windows.Forms.Cursors.Hand
        Me.P_RabattreTreeView.Location = New System.Drawing.Point(7, 2)
        Me.P_RabattreTreeView.Name = "P_RabattreTreeView"
        Me.P_RabattreTreeView.Size = New System.Drawing.Size(26, 21)
        Me.P_RabattreTreeView.TabIndex = 6
        '
        'P_RabattreInfo
        '
        Me.P_RabattreInfo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.P_RabattreInfo.BackColor = System.Drawing.Color.Transparent
        Me.P_RabattreInfo.BackgroundImage = My.Resources.Resources.Fleche
        Me.P_RabattreInfo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.P_RabattreInfo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.P_RabattreInfo.Location = New System.Drawing.Point(1055, 2)
        Me.P_RabattreInfo.Name = "P_RabattreInfo"
        Me.P_RabattreInfo.Size = New System.Drawing.Size(26, 21)
        Me.P_RabattreInfo.TabIndex = 4
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MenuStrip1.AutoSize = False
        Me.MenuStrip1.BackColor = System.Drawing.Color.Transparent
        Me.MenuStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FilmsToolStripMenuItem, Me.RechercheToolStripMenuItem, Me.UtilitairesToolStripMenuItem, Me.AffichageToolStripMenuItem, Me.CréationToolStripMenuItem, Me.AProposToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(250, 1)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(828, 24)
        Me.MenuStrip1.TabIndex = 5
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FilmsToolStripMenuItem
        '
        Me.FilmsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ImporterUneCollectionDeFilmsToolStripMenuItem, Me.GérerMaBaseDeDonnéesToolStripMenuItem, Me.GérerMesFilmsCachésToolStripMenuItem, Me.GérerMesGenresToolStripMenuItem, Me.ToolStripSeparator11, Me.ActualiserLaListeDeMesFilmsToolStripMenuItem, Me.ToolStripSeparator19, Me.StatistiquesSurMesFilmsToolStripMenuItem, Me.ToolStripSeparator20, Me.RechercherLesFilmsAyantDesInformationsManquantesToolStripMenuItem, Me.RechercherLesFilmsEnDoubleToolStripMenuItem, Me.ToolStripSeparator14, Me.RenommerAutomatiquementMesFilmsAvecLeursVraisNomsToolStripMenuItem, Me.OrganiserAutomatiquementMesFilmsEnSousdossiersDeGenreToolStripMenuItem, Me.ToolStripSeparator13, Me.RechercherLesInformationsSurMesFilmsToolStripMenuItem})
        Me.FilmsToolStripMenuItem.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.FilmsToolStripMenuItem.Name = "FilmsToolStripMenuItem"
        Me.FilmsToolStripMenuItem.Size = New System.Drawing.Size(135, 20)
        Me.FilmsToolStripMenuItem.Text = "        Films            "
        '
        'ImporterUneCollectionDeFilmsToolStripMenuItem
        '
        Me.ImporterUneCollectionDeFilmsToolStripMenuItem.Image = My.Resources.Resources.treeview_collection
        Me.ImporterUneCollectionDeFilmsToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ImporterUneCollectionDeFilmsToolStripMenuItem.Name = "ImporterUneCollectionDeFilmsToolStripMenuItem"
        Me.ImporterUneCollectionDeFilmsToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.ImporterUneCollectionDeFilmsToolStripMenuItem.Size = New System.Drawing.Size(483, 24)
        Me.ImporterUneCollectionDeFilmsToolStripMenuItem.Text = "Gérer mes collections de films..."
        Me.ImporterUneCollectionDeFilmsToolStripMenuItem.ToolTipText = "Importez et gérez vos collections de films" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Gérez les collections " & _
            "à afficher dans DivX Manager."
        '
        'GérerMaBaseDeDonnéesToolStripMenuItem
        '
        Me.GérerMaBaseDeDonnéesToolStripMenuItem.Image = My.Resources.Resources.server
        Me.GérerMaBaseDeDonnéesToolStripMenuItem.Name = "GérerMaBaseDeDonnéesToolStripMenuItem"
        Me.GérerMaBaseDeDonnéesToolStripMenuItem.Size = New System.Drawing.Size(483, 24)
        Me.GérerMaBaseDeDonnéesToolStripMenuItem.Text = "Gérer ma base de données..."
        Me.GérerMaBaseDeDonnéesToolStripMenuItem.ToolTipText = "Sauvegardez, restaurez, et gérez votre base de données"
        '
        'GérerMesFilmsCachésToolStripMenuItem
        '
        Me.GérerMesFilmsCachésToolStripMenuItem.Image = My.Resources.Resources.moinsGreen
        Me.GérerMesFilmsCachésToolStripMenuItem.Name = "GérerMesFilmsCachésToolStripMenuItem"
        Me.GérerMesFilmsCachésToolStripMenuItem.Size = New System.Drawing.Size(483, 24)
        Me.GérerMesFilmsCachésToolStripMenuItem.Text = "Gérer mes films cachés..."
        Me.GérerMesFilmsCachésToolStripMenuItem.ToolTipText = "Réaffichez les films que vous avez caché dans DivX Manager"
        '
        'GérerMesGenresToolStripMenuItem
        '
        Me.GérerMesGenresToolStripMenuItem.Image = My.Resources.Resources.genre_small
        Me.GérerMesGenresToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.GérerMesGenresToolStripMenuItem.Name = "GérerMesGenresToolStripMenuItem"
        Me.GérerMesGenresToolStripMenuItem.Size = New System.Drawing.Size(483, 24)
        Me.GérerMesGenresToolStripMenuItem.Text = "Gérer mes genres..."
        Me.GérerMesGenresToolStripMenuItem.ToolTipText = "Ajouter ou supprimer des genres de films"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(480, 6)
        '
        'ActualiserLaListeDeMesFilmsToolStripMenuItem
        '
        Me.ActualiserLaListeDeMesFilmsToolStripMenuItem.Image = My.Resources.Resources.actualise
        Me.ActualiserLaListeDeMesFilmsToolStripMenuItem.Name = "ActualiserLaListeDeMesFilmsToolStripMenuItem"
        Me.ActualiserLaListeDeMesFilmsToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me.ActualiserLaListeDeMesFilmsToolStripMenuItem.Size = New System.Drawing.Size(483, 24)
        Me.ActualiserLaListeDeMesFilmsToolStripMenuItem.Text = "Actualiser la liste de mes films"
        Me.ActualiserLaListeDeMesFilmsToolStripMenuItem.ToolTipText = "Actualisez la liste des films de toutes vos collections actives"
        '
        'ToolStripSeparator19
        '
        Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
        Me.ToolStripSeparator19.Size = New System.Drawing.Size(480, 6)
        '
        'StatistiquesSurMesFilmsToolStripMenuItem
        '
        Me.StatistiquesSurMesFilmsToolStripMenuItem.Image = My.Resources.Resources.Fromage
        Me.StatistiquesSurMesFilmsToolStripMenuItem.Name = "StatistiquesSurMesFilmsToolStripMenuItem"
        Me.StatistiquesSurMesFilmsToolStripMenuItem.Size = New System.Drawing.Size(483, 24)
        Me.StatistiquesSurMesFilmsToolStripMenuItem.Text = "Statistiques sur mes films..."
        Me.StatistiquesSurMesFilmsToolStripMenuItem.ToolTipText = "Affiche les statistiques sur vos films: état de lecture, recherche d'informations" & _
            ", goûts..."
        '
        'ToolStripSeparator20
        '
        Me.ToolStripSeparator20.Name = "ToolStripSeparator20"
        Me.ToolStripSeparator20.Size = New System.Drawing.Size(480, 6)
        '
        'RechercherLesFilmsAyantDesInformationsManquantesToolStripMenuItem
        '
        Me.RechercherLesFilmsAyantDesInformationsManquantesToolStripMenuItem.Image = My.Resources.Resources.realisateur_small_color
        Me.RechercherLesFilmsAyantDesInformationsManquantesToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.RechercherLesFilmsAyantDesInformationsManquantesToolStripMenuItem.Name = "RechercherLesFilmsAyantDesInformationsManquantesToolStripMenuItem"
        Me.RechercherLesFilmsAyantDesInformationsManquantesToolStripMenuItem.Size = New System.Drawing.Size(483, 24)
        Me.RechercherLesFilmsAyantDesInformationsManquantesToolStripMenuItem.Text = "Rechercher les films aux informations manquantes..."
        Me.RechercherLesFilmsAyantDesInformationsManquantesToolStripMenuItem.ToolTipText = "Affiche les films ayant des informations manquantes"
        '
        'RechercherLesFilmsEnDoubleToolStripMenuItem
        '
        Me.RechercherLesFilmsEnDoubleToolStripMenuItem.Image = My.Resources.Resources.warning_small
        Me.RechercherLesFilmsEnDoubleToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.RechercherLesFilmsEnDoubleToolStripMenuItem.Name = "RechercherLesFilmsEnDoubleToolStripMenuItem"
        Me.RechercherLesFilmsEnDoubleToolStripMenuItem.Size = New System.Drawing.Size(483, 24)
        Me.RechercherLesFilmsEnDoubleToolStripMenuItem.Text = "Rechercher les films en double..."
        Me.RechercherLesFilmsEnDoubleToolStripMenuItem.ToolTipText = "Recherche, parmis toutes les collections actives, les films en double"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(480, 6)
        '
        'RenommerAutomatiquementMesFilmsAvecLeursVraisNomsToolStripMenuItem
        '
        Me.RenommerAutomatiquementMesFilmsAvecLeursVraisNomsToolStripMenuItem.Image = My.Resources.Resources.rename
        Me.RenommerAutomatiquementMesFilmsAvecLeursVraisNomsToolStripMenuItem.Name = "RenommerAutomatiquementMesFilmsAvecLeursVraisNomsToolStripMenuItem"
        Me.RenommerAutomatiquementMesFilmsAvecLeursVraisNomsToolStripMenuItem.Size = New System.Drawing.Size(483, 24)
        Me.RenommerAutomatiquementMesFilmsAvecLeursVraisNomsToolStripMenuItem.Text = "Renommer automatiquement mes films..."
        Me.RenommerAutomatiquementMesFilmsAvecLeursVraisNomsToolStripMenuItem.ToolTipText = "Renomme automatiquement vos films d'un seul clic"
        '
        'OrganiserAutomatiquementMesFilmsEnSousdossiersDeGenreToolStripMenuItem
        '
        Me.OrganiserAutomatiquementMesFilmsEnSousdossiersDeGenreToolStripMenuItem.Image = My.Resources.Resources.treeview_folder
        Me.OrganiserAutomatiquementMesFilmsEnSousdossiersDeGenreToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.OrganiserAutomatiquementMesFilmsEnSousdossiersDeGenreToolStripMenuItem.Name = "OrganiserAutomatiquementMesFilmsEnSousdossiersDeGenreToolStripMenuItem"
        Me.OrganiserAutomatiquementMesFilmsEnSousdossiersDeGenreToolStripMenuItem.Size = New System.Drawing.Size(483, 24)
        Me.OrganiserAutomatiquementMesFilmsEnSousdossiersDeGenreToolStripMenuItem.Text = "Organiser automatiquement mes films en dossiers de genre..."
        Me.OrganiserAutomatiquementMesFilmsEnSousdossiersDeGenreToolStripMenuItem.ToolTipText = "Organise automatiquement vos films dans votre collection:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Chaque film se" & _
            "ra placé dans un sous-dossier correspondant à son genre."
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(480, 6)
        '
        'RechercherLesInformationsSurMesFilmsToolStripMenuItem
        '
        Me.RechercherLesInformationsSurMesFilmsToolStripMenuItem.Image = My.Resources.Resources.search_xsmall
        Me.RechercherLesInformationsSurMesFilmsToolStripMenuItem.Name = "RechercherLesInformationsSurMesFilmsToolStripMenuItem"
        Me.RechercherLesInformationsSurMesFilmsToolStripMenuItem.Size = New System.Drawing.Size(483, 24)
        Me.RechercherLesInformationsSurMesFilmsToolStripMenuItem.Text = "Rechercher automatiquement les informations sur mes films..."
        Me.RechercherLesInformationsSurMesFilmsToolStripMenuItem.ToolTipText = "Recherche ou met à jour les informations sur vos films (sélectionnés ou non triés" & _
            ") via internet"
        '
        'RechercheToolStripMenuItem
        '
        Me.RechercheToolStripMenuItem.AutoSize = False
        Me.RechercheToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RechercherAvancéeToolStripMenuItem, Me.AnnulerLaRechercheToolStripMenuItem, Me.ToolStripSeparator6, Me.RechercherLesMeilleursFilmsSurInternetToolStripMenuItem, Me.RechercherUnFilmSurAllocineToolStripMenuItem})
        Me.RechercheToolStripMenuItem.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.RechercheToolStripMenuItem.Name = "RechercheToolStripMenuItem"
        Me.RechercheToolStripMenuItem.Size = New System.Drawing.Size(116, 20)
        Me.RechercheToolStripMenuItem.Text = "       Recherche       "
        '
        'RechercherAvancéeToolStripMenuItem
        '
        Me.RechercherAvancéeToolStripMenuItem.Image = My.Resources.Resources.search_xsmall
        Me.RechercherAvancéeToolStripMenuItem.Name = "RechercherAvancéeToolStripMenuItem"
        Me.RechercherAvancéeToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F), System.Windows.Forms.Keys)
        Me.RechercherAvancéeToolStripMenuItem.Size = New System.Drawing.Size(360, 24)
        Me.RechercherAvancéeToolStripMenuItem.Text = "Recherche avancée..."
        Me.RechercherAvancéeToolStripMenuItem.ToolTipText = "Rechercher des films en fonctions de plusieurs critères"
        '
        'AnnulerLaRechercheToolStripMenuItem
        '
        Me.AnnulerLaRechercheToolStripMenuItem.Image = My.Resources.Resources.quitter
        Me.AnnulerLaRechercheToolStripMenuItem.Name = "AnnulerLaRechercheToolStripMenuItem"
        Me.AnnulerLaRechercheToolStripMenuItem.Size = New System.Drawing.Size(360, 24)
        Me.AnnulerLaRechercheToolStripMenuItem.Text = "Annuler la recherche"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(357, 6)
        '
        'RechercherLesMeilleursFilmsSurInternetToolStripMenuItem
        '
        Me.RechercherLesMeilleursFilmsSurInternetToolStripMenuItem.Image = My.Resources.Resources.Etoile_small
        Me.RechercherLesMeilleursFilmsSurInternetToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.RechercherLesMeilleursFilmsSurInternetToolStripMenuItem.Name = "RechercherLesMeilleursFilmsSurInternetToolStripMenuItem"
        Me.RechercherLesMeilleursFilmsSurInternetToolStripMenuItem.Size = New System.Drawing.Size(360, 24)
        Me.RechercherLesMeilleursFilmsSurInternetToolStripMenuItem.Text = "Rechercher les meilleurs films sur internet..."
        Me.RechercherLesMeilleursFilmsSurInternetToolStripMenuItem.ToolTipText = "Rechercher les meilleurs films sur internet, selon la catégorie sélectionnée"
        '
        'RechercherUnFilmSurAllocineToolStripMenuItem
        '
        Me.RechercherUnFilmSurAllocineToolStripMenuItem.Image = My.Resources.Resources.LogoAllocine
        Me.RechercherUnFilmSurAllocineToolStripMenuItem.Name = "RechercherUnFilmSurAllocineToolStripMenuItem"
        Me.RechercherUnFilmSurAllocineToolStripMenuItem.Size = New System.Drawing.Size(360, 24)
        Me.RechercherUnFilmSurAllocineToolStripMenuItem.Text = "Rechercher un film sur Allocine..."
        Me.RechercherUnFilmSurAllocineToolStripMenuItem.ToolTipText = "Rechercher un film sur le site Allocine"
        '
        'UtilitairesToolStripMenuItem
        '
        Me.UtilitairesToolStripMenuItem.AutoSize = False
        Me.UtilitairesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DivXChooserToolStripMenuItem, Me.DivXMentalistToolStripMenuItem, Me.DivXBestofToolStripMenuItem, Me.DivXCinemaToolStripMenuItem, Me.ToolStripSeparator17, Me.LireUnFilmAuHasardToolStripMenuItem, Me.ToolStripSeparator10, Me.PréférencesToolStripMenuItem})
        Me.UtilitairesToolStripMenuItem.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.UtilitairesToolStripMenuItem.Name = "UtilitairesToolStripMenuItem"
        Me.UtilitairesToolStripMenuItem.Size = New System.Drawing.Size(116, 20)
        Me.UtilitairesToolStripMenuItem.Text = "         Utilitaires       "
        '
        'DivXChooserToolStripMenuItem
        '
        Me.DivXChooserToolStripMenuItem.Image = My.Resources.Resources.ampoule
        Me.DivXChooserToolStripMenuItem.Name = "DivXChooserToolStripMenuItem"
        Me.DivXChooserToolStripMenuItem.Size = New System.Drawing.Size(250, 24)
        Me.DivXChooserToolStripMenuItem.Text = "DivX Chooser..."
        Me.DivXChooserToolStripMenuItem.ToolTipText = "Affiche automatiquement les films qui correspondent à vos goût du moment"
        '
        'DivXMentalistToolStripMenuItem
        '
        Me.DivXMentalistToolStripMenuItem.Image = My.Resources.Resources.chapeau
        Me.DivXMentalistToolStripMenuItem.Name = "DivXMentalistToolStripMenuItem"
        Me.DivXMentalistToolStripMenuItem.Size = New System.Drawing.Size(250, 24)
        Me.DivXMentalistToolStripMenuItem.Text = "DivX Mentalist..."
        Me.DivXMentalistToolStripMenuItem.ToolTipText = "Affiche automatiquement, parmis tous vos films, ceux qui vous plairont, en foncti" & _
            "on de vos goûts"
        '
        'DivXBestofToolStripMenuItem
        '
        Me.DivXBestofToolStripMenuItem.Image = My.Resources.Resources.oscar
        Me.DivXBestofToolStripMenuItem.Name = "DivXBestofToolStripMenuItem"
        Me.DivXBestofToolStripMenuItem.Size = New System.Drawing.Size(250, 24)
        Me.DivXBestofToolStripMenuItem.Text = "DivX Best-of..."
        Me.DivXBestofToolStripMenuItem.ToolTipText = "Recherche sur internet les meilleurs films que vous avez, parmis plusieurs catégo" & _
            "ries et sites."
        '
        'DivXCinemaToolStripMenuItem
        '
        Me.DivXCinemaToolStripMenuItem.Image = My.Resources.Resources.canape
        Me.DivXCinemaToolStripMenuItem.Name = "DivXCinemaToolStripMenuItem"
        Me.DivXCinemaToolStripMenuItem.Size = New System.Drawing.Size(250, 24)
        Me.DivXCinemaToolStripMenuItem.Text = "DivX TV (béta)..."
        Me.DivXCinemaToolStripMenuItem.ToolTipText = "Une interface claire, simple, adaptée pour un affichage de vos films sur votre T" & _
            "V Full HD"
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripSeparator17.Size = New System.Drawing.Size(247, 6)
        '
        'LireUnFilmAuHasardToolStripMenuItem
        '
        Me.LireUnFilmAuHasardToolStripMenuItem.Image = My.Resources.Resources.actualise
        Me.LireUnFilmAuHasardToolStripMenuItem.Name = "LireUnFilmAuHasardToolStripMenuItem"
        Me.LireUnFilmAuHasardToolStripMenuItem.Size = New System.Drawing.Size(250, 24)
        Me.LireUnFilmAuHasardToolStripMenuItem.Text = "Choisir un film au hasard..."
        Me.LireUnFilmAuHasardToolStripMenuItem.ToolTipText = "Laissez DivX Manager choisir un film à lire au hasard, parmis ceux affichés"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(247, 6)
        '
        'PréférencesToolStripMenuItem
        '
        Me.PréférencesToolStripMenuItem.Image = My.Resources.Resources.option_small
        Me.PréférencesToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.PréférencesToolStripMenuItem.Name = "PréférencesToolStripMenuItem"
        Me.PréférencesToolStripMenuItem.Size = New System.Drawing.Size(250, 24)
        Me.PréférencesToolStripMenuItem.Text = "Préférences..."
        Me.PréférencesToolStripMenuItem.ToolTipText = "Réglez les préférences de DivX Manager"
        '
        'AffichageToolStripMenuItem
        '
        Me.AffichageToolStripMenuItem.AutoSize = False
        Me.AffichageToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AfficherTousMesFilmsToolStripMenuItem, Me.AfficherMesFilmsFavorisToolStripMenuItem, Me.ToolStripSeparator5, Me.TypeDaffichageToolStripMenuItem, Me.ModeDaffichageToolStripMenuItem})
        Me.AffichageToolStripMenuItem.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.AffichageToolStripMenuItem.Name = "AffichageToolStripMenuItem"
        Me.AffichageToolStripMenuItem.Size = New System.Drawing.Size(118, 20)
        Me.AffichageToolStripMenuItem.Text = "         Affichage       "
        '
        'AfficherTousMesFilmsToolStripMenuItem
        '
        Me.AfficherTousMesFilmsToolStripMenuItem.Image = My.Resources.Resources.EcranRoue
        Me.AfficherTousMesFilmsToolStripMenuItem.Name = "AfficherTousMesFilmsToolStripMenuItem"
        Me.AfficherTousMesFilmsToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.T), System.Windows.Forms.Keys)
        Me.AfficherTousMesFilmsToolStripMenuItem.Size = New System.Drawing.Size(279, 24)
        Me.AfficherTousMesFilmsToolStripMenuItem.Text = "Afficher tous mes films"
        Me.AfficherTousMesFilmsToolStripMenuItem.ToolTipText = "Afficher tous les films trouvé"
        '
        'AfficherMesFilmsFavorisToolStripMenuItem
        '
        Me.AfficherMesFilmsFavorisToolStripMenuItem.Image = My.Resources.Resources.Etoile_small
        Me.AfficherMesFilmsFavorisToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.AfficherMesFilmsFavorisToolStripMenuItem.Name = "AfficherMesFilmsFavorisToolStripMenuItem"
        Me.AfficherMesFilmsFavorisToolStripMenuItem.Size = New System.Drawing.Size(279, 24)
        Me.AfficherMesFilmsFavorisToolStripMenuItem.Text = "Afficher mes films favoris"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(276, 6)
        '
        'TypeDaffichageToolStripMenuItem
        '
        Me.TypeDaffichageToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ParGenreToolStripMenuItem, Me.EnListeToolStripMenuItem, Me.ParRéalisateursToolStripMenuItem, Me.ParNotationToolStripMenuItem, Me.ParDateDeSortieToolStripMenuItem, Me.ParDateDimportationToolStripMenuItem, Me.ParÉtatDeLectureToolStripMenuItem})
        Me.TypeDaffichageToolStripMenuItem.Image = My.Resources.Resources.Indicator
        Me.TypeDaffichageToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TypeDaffichageToolStripMenuItem.Name = "TypeDaffichageToolStripMenuItem"
        Me.TypeDaffichageToolStripMenuItem.Size = New System.Drawing.Size(279, 24)
        Me.TypeDaffichageToolStripMenuItem.Text = "Type d'organisation"
        '
        'ParGenreToolStripMenuItem
        '
        Me.ParGenreToolStripMenuItem.Image = My.Resources.Resources.genre_small
        Me.ParGenreToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ParGenreToolStripMenuItem.Name = "ParGenreToolStripMenuItem"
        Me.ParGenreToolStripMenuItem.Size = New System.Drawing.Size(228, 24)
        Me.ParGenreToolStripMenuItem.Text = "Par genre"
        '
        'EnListeToolStripMenuItem
        '
        Me.EnListeToolStripMenuItem.Image = My.Resources.Resources.list
        Me.EnListeToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.EnListeToolStripMenuItem.Name = "EnListeToolStripMenuItem"
        Me.EnListeToolStripMenuItem.Size = New System.Drawing.Size(228, 24)
        Me.EnListeToolStripMenuItem.Text = "En liste alphabétique"
        '
        'ParRéalisateursToolStripMenuItem
        '
        Me.ParRéalisateursToolStripMenuItem.Image = My.Resources.Resources.realisateur_small_color
        Me.ParRéalisateursToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ParRéalisateursToolStripMenuItem.Name = "ParRéalisateursToolStripMenuItem"
        Me.ParRéalisateursToolStripMenuItem.Size = New System.Drawing.Size(228, 24)
        Me.ParRéalisateursToolStripMenuItem.Text = "Par réalisateurs"
        '
        'ParNotationToolStripMenuItem
        '
        Me.ParNotationToolStripMenuItem.Image = My.Resources.Resources.Etoile_small
        Me.ParNotationToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ParNotationToolStripMenuItem.Name = "ParNotationToolStripMenuItem"
        Me.ParNotationToolStripMenuItem.Size = New System.Drawing.Size(228, 24)
        Me.ParNotationToolStripMenuItem.Text = "Par notation"
        '
        'ParDateDeSortieToolStripMenuItem
        '
        Me.ParDateDeSortieToolStripMenuItem.Image = My.Resources.Resources.calendar
        Me.ParDateDeSortieToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ParDateDeSortieToolStripMenuItem.Name = "ParDateDeSortieToolStripMenuItem"
        Me.ParDateDeSortieToolStripMenuItem.Size = New System.Drawing.Size(228, 24)
        Me.ParDateDeSortieToolStripMenuItem.Text = "Par date de sortie"
        '
        'ParDateDimportationToolStripMenuItem
        '
        Me.ParDateDimportationToolStripMenuItem.Image = My.Resources.Resources.add_small
        Me.ParDateDimportationToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ParDateDimportationToolStripMenuItem.Name = "ParDateDimportationToolStripMenuItem"
        Me.ParDateDimportationToolStripMenuItem.Size = New System.Drawing.Size(228, 24)
        Me.ParDateDimportationToolStripMenuItem.Text = "Par date d'importation"
        '
        'ParÉtatDeLectureToolStripMenuItem
        '
        Me.ParÉtatDeLectureToolStripMenuItem.Image = My.Resources.Resources.play_small
        Me.ParÉtatDeLectureToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ParÉtatDeLectureToolStripMenuItem.Name = "ParÉtatDeLectureToolStripMenuItem"
        Me.ParÉtatDeLectureToolStripMenuItem.Size = New System.Drawing.Size(228, 24)
        Me.ParÉtatDeLectureToolStripMenuItem.Text = "Par état de lecture"
        '
        'ModeDaffichageToolStripMenuItem
        '
        Me.ModeDaffichageToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DivXCoverToolStripMenuItem, Me.EtatDeLectureToolStripMenuItem})
        Me.ModeDaffichageToolStripMenuItem.Image = My.Resources.Resources.Indicator
        Me.ModeDaffichageToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ModeDaffichageToolStripMenuItem.Name = "ModeDaffichageToolStripMenuItem"
        Me.ModeDaffichageToolStripMenuItem.Size = New System.Drawing.Size(279, 24)
        Me.ModeDaffichageToolStripMenuItem.Text = "Mode d'affichage"
        '
        'DivXCoverToolStripMenuItem
        '
        Me.DivXCoverToolStripMenuItem.Image = My.Resources.Resources.pelicule_film_small
        Me.DivXCoverToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.DivXCoverToolStripMenuItem.Name = "DivXCoverToolStripMenuItem"
        Me.DivXCoverToolStripMenuItem.Size = New System.Drawing.Size(174, 24)
        Me.DivXCoverToolStripMenuItem.Text = "DivX Cover"
        Me.DivXCoverToolStripMenuItem.ToolTipText = "Affiche vos films sous forme de jaquette"
        '
        'EtatDeLectureToolStripMenuItem
        '
        Me.EtatDeLectureToolStripMenuItem.Image = My.Resources.Resources.play_small
        Me.EtatDeLectureToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.EtatDeLectureToolStripMenuItem.Name = "EtatDeLectureToolStripMenuItem"
        Me.EtatDeLectureToolStripMenuItem.Size = New System.Drawing.Size(174, 24)
        Me.EtatDeLectureToolStripMenuItem.Text = "Etat de lecture"
        Me.EtatDeLectureToolStripMenuItem.ToolTipText = "Affiche vos films avec leurs états de lecture"
        '
        'CréationToolStripMenuItem
        '
        Me.CréationToolStripMenuItem.AutoSize = False
        Me.CréationToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RechercherUneJaquetteDVDToolStripMenuItem, Me.CréerUneJaquetteDVDPersonnaliséeToolStripMenuItem, Me.ToolStripSeparator21, Me.ExporterMaListeDesFilmsEnHTMLToolStripMenuItem})
        Me.CréationToolStripMenuItem.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CréationToolStripMenuItem.Name = "CréationToolStripMenuItem"
        Me.CréationToolStripMenuItem.Size = New System.Drawing.Size(118, 20)
        Me.CréationToolStripMenuItem.Text = "         Création         "
        '
        'RechercherUneJaquetteDVDToolStripMenuItem
        '
        Me.RechercherUneJaquetteDVDToolStripMenuItem.Image = My.Resources.Resources.search_xsmall
        Me.RechercherUneJaquetteDVDToolStripMenuItem.Name = "RechercherUneJaquetteDVDToolStripMenuItem"
        Me.RechercherUneJaquetteDVDToolStripMenuItem.Size = New System.Drawing.Size(360, 24)
        Me.RechercherUneJaquetteDVDToolStripMenuItem.Text = "Rechercher une jaquette DVD sur internet..."
        Me.RechercherUneJaquetteDVDToolStripMenuItem.ToolTipText = "Recherchez et imprimez les jaquettes DVD pour vos films"
        '
        'CréerUneJaquetteDVDPersonnaliséeToolStripMenuItem
        '
        Me.CréerUneJaquetteDVDPersonnaliséeToolStripMenuItem.Image = My.Resources.Resources.JaquetteDVD
        Me.CréerUneJaquetteDVDPersonnaliséeToolStripMenuItem.Name = "CréerUneJaquetteDVDPersonnaliséeToolStripMenuItem"
        Me.CréerUneJaquetteDVDPersonnaliséeToolStripMenuItem.Size = New System.Drawing.Size(360, 24)
        Me.CréerUneJaquetteDVDPersonnaliséeToolStripMenuItem.Text = "Créer une jaquette DVD personnalisée..."
        '
        'ToolStripSeparator21
        '
        Me.ToolStripSeparator21.Name = "ToolStripSeparator21"
        Me.ToolStripSeparator21.Size = New System.Drawing.Size(357, 6)
        '
        'ExporterMaListeDesFilmsEnHTMLToolStripMenuItem
        '
        Me.ExporterMaListeDesFilmsEnHTMLToolStripMenuItem.Image = My.Resources.Resources.html
        Me.ExporterMaListeDesFilmsEnHTMLToolStripMenuItem.Name = "ExporterMaListeDesFilmsEnHTMLToolStripMenuItem"
        Me.ExporterMaListeDesFilmsEnHTMLToolStripMenuItem.Size = New System.Drawing.Size(360, 24)
        Me.ExporterMaListeDesFilmsEnHTMLToolStripMenuItem.Text = "Exporter ma liste des films en HTML..."
        Me.ExporterMaListeDesFilmsEnHTMLToolStripMenuItem.ToolTipText = "Exportez la liste de vos films au format HTML." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Vous pouvez ens" & _
            "uite partager et imprimer cette liste facilement !"
        '
        'AProposToolStripMenuItem
        '
        Me.AProposToolStripMenuItem.AutoSize = False
        Me.AProposToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.JeVousSoutiensFaireUnDonToolStripMenuItem, Me.ToolStripSeparator16, Me.GénérerUnRapportSurDivXManagerToolStripMenuItem, Me.ToolStripSeparator22, Me.RejoindreLaPageFacebookToolStripMenuItem, Me.AProposDeDivXManagerToolStripMenuItem})
        Me.AProposToolStripMenuItem.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.AProposToolStripMenuItem.Name = "AProposToolStripMenuItem"
        Me.AProposToolStripMenuItem.Size = New System.Drawing.Size(103, 20)
        Me.AProposToolStripMenuItem.Text = "        A propos    "
        '
        'JeVousSoutiensFaireUnDonToolStripMenuItem
        '
        Me.JeVousSoutiensFaireUnDonToolStripMenuItem.Image = My.Resources.Resources.heart
        Me.JeVousSoutiensFaireUnDonToolStripMenuItem.Name = "JeVousSoutiensFaireUnDonToolStripMenuItem"
        Me.JeVousSoutiensFaireUnDonToolStripMenuItem.Size = New System.Drawing.Size(334, 24)
        Me.JeVousSoutiensFaireUnDonToolStripMenuItem.Text = "Je vous soutiens: faire un don..."
        Me.JeVousSoutiensFaireUnDonToolStripMenuItem.ToolTipText = "DivX Manager a besoin de vous pour exister ! :)"
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(331, 6)
        '
        'GénérerUnRapportSurDivXManagerToolStripMenuItem
        '
        Me.GénérerUnRapportSurDivXManagerToolStripMenuItem.Image = My.Resources.Resources.boue
        Me.GénérerUnRapportSurDivXManagerToolStripMenuItem.Name = "GénérerUnRapportSurDivXManagerToolStripMenuItem"
        Me.GénérerUnRapportSurDivXManagerToolStripMenuItem.Size = New System.Drawing.Size(334, 24)
        Me.GénérerUnRapportSurDivXManagerToolStripMenuItem.Text = "Générer un rapport sur DivX Manager..."
        Me.GénérerUnRapportSurDivXManagerToolStripMenuItem.ToolTipText = "En cas de bug, ceci est utile pour m'aider"
        '
        'ToolStripSeparator22
        '
        Me.ToolStripSeparator22.Name = "ToolStripSeparator22"
        Me.ToolStripSeparator22.Size = New System.Drawing.Size(331, 6)
        '
        'RejoindreLaPageFacebookToolStripMenuItem
        '
        Me.RejoindreLaPageFacebookToolStripMenuItem.Image = My.Resources.Resources.Facebook
        Me.RejoindreLaPageFacebookToolStripMenuItem.Name = "RejoindreLaPageFacebookToolStripMenuItem"
        Me.RejoindreLaPageFacebookToolStripMenuItem.Size = New System.Drawing.Size(334, 24)
        Me.RejoindreLaPageFacebookToolStripMenuItem.Text = "Rejoindre la page Facebook..."
        Me.RejoindreLaPageFacebookToolStripMenuItem.ToolTipText = "Tenez-vous informé !"
        '
        'AProposDeDivXManagerToolStripMenuItem
        '
        Me.AProposDeDivXManagerToolStripMenuItem.Image = My.Resources.Resources.About
        Me.AProposDeDivXManagerToolStripMenuItem.Name = "AProposDeDivXManagerToolStripMenuItem"
        Me.AProposDeDivXManagerToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F1
        Me.AProposDeDivXManagerToolStripMenuItem.Size = New System.Drawing.Size(334, 24)
        Me.AProposDeDivXManagerToolStripMenuItem.Text = "A propos de DivX Manager..."
        Me.AProposDeDivXManagerToolStripMenuItem.ToolTipText = "Un problème ? Une idée ? C'est ici pour me contacter !"
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BackgroundImage = My.Resources.Resources.fond_gris_claire
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel1.Controls.Add(Me.Panel13)
        Me.Panel1.Controls.Add(Me.Panel12)
        Me.Panel1.Controls.Add(Me.Panel11)
        Me.Panel1.Controls.Add(Me.Panel10)
        Me.Panel1.Controls.Add(Me.Panel9)
        Me.Panel1.Controls.Add(Me.Panel8)
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Location = New System.Drawing.Point(0, -3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1080, 87)
        Me.Panel1.TabIndex = 0
        '
        'Panel13
        '
        Me.Panel13.BackColor = System.Drawing.Color.Transparent
        Me.Panel13.BackgroundImage = My.Resources.Resources.BouttonFond0
        Me.Panel13.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel13.Controls.Add(Me.P_MenuAPropos)
        Me.Panel13.Location = New System.Drawing.Point(829, -9)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(107, 91)
        Me.Panel13.TabIndex = 6
        '
        'P_MenuAPropos
        '
        Me.P_MenuAPropos.BackgroundImage = My.Resources.Resources.TexteStylo
        Me.P_MenuAPropos.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.P_MenuAPropos.Cursor = System.Windows.Forms.Cursors.Hand
        Me.P_MenuAPropos.Location = New System.Drawing.Point(26, 18)
        Me.P_MenuAPropos.Name = "P_MenuAPropos"
        Me.P_MenuAPropos.Size = New System.Drawing.Size(58, 58)
        Me.P_MenuAPropos.TabIndex = 1
        '
        'Panel12
        '
        Me.Panel12.BackColor = System.Drawing.Color.Transparent
        Me.Panel12.BackgroundImage = My.Resources.Resources.BouttonFond0
        Me.Panel12.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel12.Controls.Add(Me.P_MenuCreation)
        Me.Panel12.Location = New System.Drawing.Point(712, -9)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(107, 91)
        Me.Panel12.TabIndex = 5
        '
        'P_MenuCreation
        '
        Me.P_MenuCreation.BackgroundImage = My.Resources.Resources.EquerreStylo
        Me.P_MenuCreation.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.P_MenuCreation.Cursor = System.Windows.Forms.Cursors.Hand
        Me.P_MenuCreation.Location = New System.Drawing.Point(27, 18)
        Me.P_MenuCreation.Name = "P_MenuCreation"
        Me.P_MenuCreation.Size = New System.Drawing.Size(58, 58)
        Me.P_MenuCreation.TabIndex = 1
        '
        'Panel11
        '
        Me.Panel11.BackColor = System.Drawing.Color.Transparent
        Me.Panel11.BackgroundImage = My.Resources.Resources.BouttonFond0
        Me.Panel11.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel11.Controls.Add(Me.P_MenuAffichage)
        Me.Panel11.Location = New System.Drawing.Point(595, -9)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(107, 91)
        Me.Panel11.TabIndex = 4
        '
        'P_MenuAffichage
        '
        Me.P_MenuAffichage.BackgroundImage = My.Resources.Resources.EcranRoue
        Me.P_MenuAffichage.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.P_MenuAffichage.Cursor = System.Windows.Forms.Cursors.Hand
        Me.P_MenuAffichage.Location = New System.Drawing.Point(25, 18)
        Me.P_MenuAffichage.Name = "P_MenuAffichage"
        Me.P_MenuAffichage.Size = New System.Drawing.Size(60, 58)
        Me.P_MenuAffichage.TabIndex = 1
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.Color.Transparent
        Me.Panel10.BackgroundImage = My.Resources.Resources.BouttonFond0
        Me.Panel10.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel10.Controls.Add(Me.P_MenuUtilitaire)
        Me.Panel10.Location = New System.Drawing.Point(478, -9)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(107, 91)
        Me.Panel10.TabIndex = 3
        '
        'P_MenuUtilitaire
        '
        Me.P_MenuUtilitaire.BackgroundImage = My.Resources.Resources.ampoule
        Me.P_MenuUtilitaire.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.P_MenuUtilitaire.Cursor = System.Windows.Forms.Cursors.Hand
        Me.P_MenuUtilitaire.Location = New System.Drawing.Point(24, 14)
        Me.P_MenuUtilitaire.Name = "P_MenuUtilitaire"
        Me.P_MenuUtilitaire.Size = New System.Drawing.Size(60, 60)
        Me.P_MenuUtilitaire.TabIndex = 1
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.Transparent
        Me.Panel9.BackgroundImage = My.Resources.Resources.BouttonFond0
        Me.Panel9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel9.Controls.Add(Me.P_MenuRecherche)
        Me.Panel9.Location = New System.Drawing.Point(361, -9)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(107, 91)
        Me.Panel9.TabIndex = 2
        '
        'P_MenuRecherche
        '
        Me.P_MenuRecherche.BackgroundImage = My.Resources.Resources.search
        Me.P_MenuRecherche.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.P_MenuRecherche.Cursor = System.Windows.Forms.Cursors.Hand
        Me.P_MenuRecherche.Location = New System.Drawing.Point(24, 14)
        Me.P_MenuRecherche.Name = "P_MenuRecherche"
        Me.P_MenuRecherche.Size = New System.Drawing.Size(60, 60)
        Me.P_MenuRecherche.TabIndex = 1
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.Transparent
        Me.Panel8.BackgroundImage = My.Resources.Resources.BouttonFond0
        Me.Panel8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel8.Controls.Add(Me.P_MenuFilm)
        Me.Panel8.Location = New System.Drawing.Point(244, -9)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(107, 82)
        Me.Panel8.TabIndex = 1
        '
        'P_MenuFilm
        '
        Me.P_MenuFilm.BackgroundImage = My.Resources.Resources.video
        Me.P_MenuFilm.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.P_MenuFilm.Cursor = System.Windows.Forms.Cursors.Hand
        Me.P_MenuFilm.Location = New System.Drawing.Point(24, 15)
        Me.P_MenuFilm.Name = "P_MenuFilm"
        Me.P_MenuFilm.Size = New System.Drawing.Size(60, 60)
        Me.P_MenuFilm.TabIndex = 0
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.BackgroundImage = My.Resources.Resources.DM_Texte
        Me.Panel3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Panel3.Location = New System.Drawing.Point(10, 7)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(162, 61)
        Me.Panel3.TabIndex = 0
        '
        'P_PopupSearch
        '
        Me.P_PopupSearch.BackColor = System.Drawing.Color.LightGray
        Me.P_PopupSearch.BackgroundImage = My.Resources.Resources.barre_status_gris_claire
        Me.P_PopupSearch.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.P_PopupSearch.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.P_PopupSearch.Controls.Add(Me.TB_Search)
        Me.P_PopupSearch.Location = New System.Drawing.Point(72, 216)
        Me.P_PopupSearch.Name = "P_PopupSearch"
        Me.P_PopupSearch.Size = New System.Drawing.Size(297, 38)
        Me.P_PopupSearch.TabIndex = 36
        Me.P_PopupSearch.Visible = False
        '
        'TB_Search
        '
        Me.TB_Search.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.TB_Search.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.TB_Search.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TB_Search.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TB_Search.Location = New System.Drawing.Point(9, 9)
        Me.TB_Search.Name = "TB_Search"
        Me.TB_Search.Size = New System.Drawing.Size(278, 22)
        Me.TB_Search.TabIndex = 58
        '
        'P_PopupAffichage
        '
        Me.P_PopupAffichage.BackColor = System.Drawing.Color.LightGray
        Me.P_PopupAffichage.BackgroundImage = My.Resources.Resources.barre_status_gris_claire
        Me.P_PopupAffichage.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.P_PopupAffichage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.P_PopupAffichage.Controls.Add(Me.P_AR_TypeEtatLectureBackground)
        Me.P_PopupAffichage.Controls.Add(Me.Panel41)
        Me.P_PopupAffichage.Controls.Add(Me.P_AR_ModeEtatLectureBackground)
        Me.P_PopupAffichage.Controls.Add(Me.P_AR_ModeDivXCoverBackground)
        Me.P_PopupAffichage.Controls.Add(Me.P_AR_TypeDateImportationBackground)
        Me.P_PopupAffichage.Controls.Add(Me.P_AR_TypeDateSortieBackground)
        Me.P_PopupAffichage.Controls.Add(Me.P_AR_TypeNoteBackground)
        Me.P_PopupAffichage.Controls.Add(Me.P_AR_TypeRealisateurBackground)
        Me.P_PopupAffichage.Controls.Add(Me.P_AR_TypeListeBackground)
        Me.P_PopupAffichage.Controls.Add(Me.P_AR_TypeGenreBackground)
        Me.P_PopupAffichage.Location = New System.Drawing.Point(40, 125)
        Me.P_PopupAffichage.Name = "P_PopupAffichage"
        Me.P_PopupAffichage.Size = New System.Drawing.Size(290, 44)
        Me.P_PopupAffichage.TabIndex = 33
        Me.P_PopupAffichage.Visible = False
        '
        'P_AR_TypeEtatLectureBackground
        '
        Me.P_AR_TypeEtatLectureBackground.BackColor = System.Drawing.Color.DimGray
        Me.P_AR_TypeEtatLectureBackground.BackgroundImage = My.Resources.Resources.button_up
        Me.P_AR_TypeEtatLectureBackground.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.P_AR_TypeEtatLectureBackground.Controls.Add(Me.P_AR_TypeEtatLecture)
        Me.P_AR_TypeEtatLectureBackground.Location = New System.Drawing.Point(167, 9)
        Me.P_AR_TypeEtatLectureBackground.Name = "P_AR_TypeEtatLectureBackground"
        Me.P_AR_TypeEtatLectureBackground.Size = New System.Drawing.Size(27, 25)
        Me.P_AR_TypeEtatLectureBackground.TabIndex = 68
        '
        'P_AR_TypeEtatLecture
        '
        Me.P_AR_TypeEtatLecture.BackColor = System.Drawing.Color.Transparent
        Me.P_AR_TypeEtatLecture.BackgroundImage = My.Resources.Resources.play_small
        Me.P_AR_TypeEtatLecture.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.P_AR_TypeEtatLecture.Cursor = System.Windows.Forms.Cursors.Hand
        Me.P_AR_TypeEtatLecture.Location = New System.Drawing.Point(0, 0)
        Me.P_AR_TypeEtatLecture.Name = "P_AR_TypeEtatLecture"
        Me.P_AR_TypeEtatLecture.Size = New System.Drawing.Size(27, 25)
        Me.P_AR_TypeEtatLecture.TabIndex = 39
        '
        'Panel41
        '
        Me.Panel41.BackColor = System.Drawing.Color.DarkGray
        Me.Panel41.Location = New System.Drawing.Point(209, 13)
        Me.Panel41.Name = "Panel41"
        Me.Panel41.Size = New System.Drawing.Size(1, 16)
        Me.Panel41.TabIndex = 67
        '
        'P_AR_ModeEtatLectureBackground
        '
        Me.P_AR_ModeEtatLectureBackground.BackColor = System.Drawing.Color.DimGray
        Me.P_AR_ModeEtatLectureBackground.BackgroundImage = My.Resources.Resources.button_up
        Me.P_AR_ModeEtatLectureBackground.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.P_AR_ModeEtatLectureBackground.Controls.Add(Me.P_AR_ModeEtatLecture)
        Me.P_AR_ModeEtatLectureBackground.Location = New System.Drawing.Point(250, 9)
        Me.P_AR_ModeEtatLectureBackground.Name = "P_AR_ModeEtatLectureBackground"
        Me.P_AR_ModeEtatLectureBackground.Size = New System.Drawing.Size(27, 25)
        Me.P_AR_ModeEtatLectureBackground.TabIndex = 66
        '
        'P_AR_ModeEtatLecture
        '
        Me.P_AR_ModeEtatLecture.BackColor = System.Drawing.Color.Transparent
        Me.P_AR_ModeEtatLecture.BackgroundImage = My.Resources.Resources.play_small
        Me.P_AR_ModeEtatLecture.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.P_AR_ModeEtatLecture.Cursor = System.Windows.Forms.Cursors.Hand
        Me.P_AR_ModeEtatLecture.Location = New System.Drawing.Point(0, 0)
        Me.P_AR_ModeEtatLecture.Name = "P_AR_ModeEtatLecture"
        Me.P_AR_ModeEtatLecture.Size = New System.Drawing.Size(27, 25)
        Me.P_AR_ModeEtatLecture.TabIndex = 39
        '
        'P_AR_ModeDivXCoverBackground
        '
        Me.P_AR_ModeDivXCoverBackground.BackColor = System.Drawing.Color.DimGray
        Me.P_AR_ModeDivXCoverBackground.BackgroundImage = My.Resources.Resources.button_up
        Me.P_AR_ModeDivXCoverBackground.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.P_AR_ModeDivXCoverBackground.Controls.Add(Me.P_AR_ModeDivXCover)
        Me.P_AR_ModeDivXCoverBackground.Location = New System.Drawing.Point(224, 9)
        Me.P_AR_ModeDivXCoverBackground.Name = "P_AR_ModeDivXCoverBackground"
        Me.P_AR_ModeDivXCoverBackground.Size = New System.Drawing.Size(27, 25)
        Me.P_AR_ModeDivXCoverBackground.TabIndex = 65
        '
        'P_AR_ModeDivXCover
        '
        Me.P_AR_ModeDivXCover.BackColor = System.Drawing.Color.Transparent
        Me.P_AR_ModeDivXCover.BackgroundImage = My.Resources.Resources.pelicule_film_small
        Me.P_AR_ModeDivXCover.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.P_AR_ModeDivXCover.Cursor = System.Windows.Forms.Cursors.Hand
        Me.P_AR_ModeDivXCover.Location = New System.Drawing.Point(0, 0)
        Me.P_AR_ModeDivXCover.Name = "P_AR_ModeDivXCover"
        Me.P_AR_ModeDivXCover.Size = New System.Drawing.Size(27, 25)
        Me.P_AR_ModeDivXCover.TabIndex = 39
        '
        'P_AR_TypeDateImportationBackground
        '
        Me.P_AR_TypeDateImportationBackground.BackColor = System.Drawing.Color.DimGray
        Me.P_AR_TypeDateImportationBackground.BackgroundImage = My.Resources.Resources.button_up
        Me.P_AR_TypeDateImportationBackground.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.P_AR_TypeDateImportationBackground.Controls.Add(Me.P_AR_TypeDateImportation)
        Me.P_AR_TypeDateImportationBackground.Location = New System.Drawing.Point(141, 9)
        Me.P_AR_TypeDateImportationBackground.Name = "P_AR_TypeDateImportationBackground"
        Me.P_AR_TypeDateImportationBackground.Size = New System.Drawing.Size(27, 25)
        Me.P_AR_TypeDateImportationBackground.TabIndex = 64
        '
        'P_AR_TypeDateImportation
        '
        Me.P_AR_TypeDateImportation.BackColor = System.Drawing.Color.Transparent
        Me.P_AR_TypeDateImportation.BackgroundImage = My.Resources.Resources.add_small
        Me.P_AR_TypeDateImportation.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.P_AR_TypeDateImportation.Cursor = System.Windows.Forms.Cursors.Hand
        Me.P_AR_TypeDateImportation.Location = New System.Drawing.Point(0, 0)
        Me.P_AR_TypeDateImportation.Name = "P_AR_TypeDateImportation"
        Me.P_AR_TypeDateImportation.Size = New System.Drawing.Size(27, 25)
        Me.P_AR_TypeDateImportation.TabIndex = 39
        '
        'P_AR_TypeDateSortieBackground
        '
        Me.P_AR_TypeDateSortieBackground.BackColor = System.Drawing.Color.DimGray
        Me.P_AR_TypeDateSortieBackground.BackgroundImage = My.Resources.Resources.button_up
        Me.P_AR_TypeDateSortieBackground.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.P_AR_TypeDateSortieBackground.Controls.Add(Me.P_AR_TypeDateSortie)
        Me.P_AR_TypeDateSortieBackground.Location = New System.Drawing.Point(115, 9)
        Me.P_AR_TypeDateSortieBackground.Name = "P_AR_TypeDateSortieBackground"
        Me.P_AR_TypeDateSortieBackground.Size = New System.Drawing.Size(27, 25)
        Me.P_AR_TypeDateSortieBackground.TabIndex = 63
        '
        'P_AR_TypeDateSortie
        '
        Me.P_AR_TypeDateSortie.BackColor = System.Drawing.Color.Transparent
        Me.P_AR_TypeDateSortie.BackgroundImage = My.Resources.Resources.calendar
        Me.P_AR_TypeDateSortie.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.P_AR_TypeDateSortie.Cursor = System.Windows.Forms.Cursors.Hand
        Me.P_AR_TypeDateSortie.Location = New System.Drawing.Point(0, 0)
        Me.P_AR_TypeDateSortie.Name = "P_AR_TypeDateSortie"
        Me.P_AR_TypeDateSortie.Size = New System.Drawing.Size(27, 25)
        Me.P_AR_TypeDateSortie.TabIndex = 39
        '
        'P_AR_TypeNoteBackground
        '
        Me.P_AR_TypeNoteBackground.BackColor = System.Drawing.Color.DimGray
        Me.P_AR_TypeNoteBackground.BackgroundImage = My.Resources.Resources.button_up
        Me.P_AR_TypeNoteBackground.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.P_AR_TypeNoteBackground.Controls.Add(Me.P_AR_TypeNote)
        Me.P_AR_TypeNoteBackground.Location = New System.Drawing.Point(89, 9)
        Me.P_AR_TypeNoteBackground.Name = "P_AR_TypeNoteBackground"
        Me.P_AR_TypeNoteBackground.Size = New System.Drawing.Size(27, 25)
        Me.P_AR_TypeNoteBackground.TabIndex = 62
        '
        'P_AR_TypeNote
        '
        Me.P_AR_TypeNote.BackColor = System.Drawing.Color.Transparent
        Me.P_AR_TypeNote.BackgroundImage = My.Resources.Resources.Etoile_small
        Me.P_AR_TypeNote.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.P_AR_TypeNote.Cursor = System.Windows.Forms.Cursors.Hand
        Me.P_AR_TypeNote.Location = New System.Drawing.Point(0, 0)
        Me.P_AR_TypeNote.Name = "P_AR_TypeNote"
        Me.P_AR_TypeNote.Size = New System.Drawing.Size(27, 25)
        Me.P_AR_TypeNote.TabIndex = 39
        '
        'P_AR_TypeRealisateurBackground
        '
        Me.P_AR_TypeRealisateurBackground.BackColor = System.Drawing.Color.DimGray
        Me.P_AR_TypeRealisateurBackground.BackgroundImage = My.Resources.Resources.button_up
        Me.P_AR_TypeRealisateurBackground.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.P_AR_TypeRealisateurBackground.Controls.Add(Me.P_AR_TypeRealisateur)
        Me.P_AR_TypeRealisateurBackground.Location = New System.Drawing.Point(63, 9)
        Me.P_AR_TypeRealisateurBackground.Name = "P_AR_TypeRealisateurBackground"
        Me.P_AR_TypeRealisateurBackground.Size = New System.Drawing.Size(27, 25)
        Me.P_AR_TypeRealisateurBackground.TabIndex = 61
        '
        'P_AR_TypeRealisateur
        '
        Me.P_AR_TypeRealisateur.BackColor = System.Drawing.Color.Transparent
        Me.P_AR_TypeRealisateur.BackgroundImage = My.Resources.Resources.realisateur_small_color
        Me.P_AR_TypeRealisateur.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.P_AR_TypeRealisateur.Cursor = System.Windows.Forms.Cursors.Hand
        Me.P_AR_TypeRealisateur.Location = New System.Drawing.Point(0, 0)
        Me.P_AR_TypeRealisateur.Name = "P_AR_TypeRealisateur"
        Me.P_AR_TypeRealisateur.Size = New System.Drawing.Size(27, 25)
        Me.P_AR_TypeRealisateur.TabIndex = 39
        '
        'P_AR_TypeListeBackground
        '
        Me.P_AR_TypeListeBackground.BackColor = System.Drawing.Color.DimGray
        Me.P_AR_TypeListeBackground.BackgroundImage = My.Resources.Resources.button_up
        Me.P_AR_TypeListeBackground.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.P_AR_TypeListeBackground.Controls.Add(Me.P_AR_TypeListe)
        Me.P_AR_TypeListeBackground.Location = New System.Drawing.Point(37, 9)
        Me.P_AR_TypeListeBackground.Name = "P_AR_TypeListeBackground"
        Me.P_AR_TypeListeBackground.Size = New System.Drawing.Size(27, 25)
        Me.P_AR_TypeListeBackground.TabIndex = 60
        '
        'P_AR_TypeListe
        '
        Me.P_AR_TypeListe.BackColor = System.Drawing.Color.Transparent
        Me.P_AR_TypeListe.BackgroundImage = My.Resources.Resources.list
        Me.P_AR_TypeListe.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.P_AR_TypeListe.Cursor = System.Windows.Forms.Cursors.Hand
        Me.P_AR_TypeListe.Location = New System.Drawing.Point(0, 0)
        Me.P_AR_TypeListe.Name = "P_AR_TypeListe"
        Me.P_AR_TypeListe.Size = New System.Drawing.Size(27, 25)
        Me.P_AR_TypeListe.TabIndex = 39
        '
        'P_AR_TypeGenreBackground
        '
        Me.P_AR_TypeGenreBackground.BackColor = System.Drawing.Color.DimGray
        Me.P_AR_TypeGenreBackground.BackgroundImage = My.Resources.Resources.button_up
        Me.P_AR_TypeGenreBackground.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.P_AR_TypeGenreBackground.Controls.Add(Me.P_AR_TypeGenre)
        Me.P_AR_TypeGenreBackground.Location = New System.Drawing.Point(11, 9)
        Me.P_AR_TypeGenreBackground.Name = "P_AR_TypeGenreBackground"
        Me.P_AR_TypeGenreBackground.Size = New System.Drawing.Size(27, 25)
        Me.P_AR_TypeGenreBackground.TabIndex = 37
        '
        'P_AR_TypeGenre
        '
        Me.P_AR_TypeGenre.BackColor = System.Drawing.Color.Transparent
        Me.P_AR_TypeGenre.BackgroundImage = My.Resources.Resources.genre_small
        Me.P_AR_TypeGenre.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.P_AR_TypeGenre.Cursor = System.Windows.Forms.Cursors.Hand
        Me.P_AR_TypeGenre.Location = New System.Drawing.Point(0, 0)
        Me.P_AR_TypeGenre.Name = "P_AR_TypeGenre"
        Me.P_AR_TypeGenre.Size = New System.Drawing.Size(27, 25)
        Me.P_AR_TypeGenre.TabIndex = 38
        '
        'Panel7
        '
        Me.Panel7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel7.BackColor = System.Drawing.Color.Transparent
        Me.Panel7.BackgroundImage = My.Resources.Resources.ombrehorizontalbig
        Me.Panel7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel7.Location = New System.Drawing.Point(-6, 86)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(1090, 16)
        Me.Panel7.TabIndex = 29
        '
        'L_AucunFilm
        '
        Me.L_AucunFilm.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.L_AucunFilm.Cursor = System.Windows.Forms.Cursors.Hand
        Me.L_AucunFilm.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_AucunFilm.ForeColor = System.Drawing.Color.Gray
        Me.L_AucunFilm.Image = My.Resources.Resources.hdd_interne
        Me.L_AucunFilm.Location = New System.Drawing.Point(251, -8)
        Me.L_AucunFilm.Name = "L_AucunFilm"
        Me.L_AucunFilm.Size = New System.Drawing.Size(480, 651)
        Me.L_AucunFilm.TabIndex = 4
        Me.L_AucunFilm.Text = vbCrLf & vbCrLf & vbCrLf & vbCrLf & vbCrLf & vbCrLf & "Vous n'avez aucun film à afficher" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Cliquez ici pour gérer vo" & _
            "s collections de films"
        Me.L_AucunFilm.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DivXManager
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1078, 626)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.P_TopStatusBar)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.P_PopupSearch)
        Me.Controls.Add(Me.P_PopupAffichage)
        Me.Controls.Add(Me.P_ContainerTreeView)
        Me.Controls.Add(Me.P_ContainerInfoRapide)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.L_AucunFilm)
        Me.Controls.Add(Me.LV_Films)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "DivXManager"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DivX Manager"
        Me.CMS_MenuFilm.ResumeLayout(False)
        Me.CMS_MenuTreeView.ResumeLayout(False)
        Me.P_ContainerTreeView.ResumeLayout(False)
        Me.Panel21.ResumeLayout(False)
        Me.P_ContainerInfoRapide.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel16.ResumeLayout(False)
        Me.Panel23.ResumeLayout(False)
        Me.P_JaquetteInfoRapideFilm.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.P_TopStatusBar.ResumeLayout(False)
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel13.ResumeLayout(False)
        Me.Panel12.ResumeLayout(False)
        Me.Panel11.ResumeLayout(False)
        Me.Panel10.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.P_PopupSearch.ResumeLayout(False)
        Me.P_PopupSearch.PerformLayout()
        Me.P_PopupAffichage.ResumeLayout(False)
        Me.P_AR_TypeEtatLectureBackground.ResumeLayout(False)
        Me.P_AR_ModeEtatLectureBackground.ResumeLayout(False)
        Me.P_AR_ModeDivXCoverBackground.ResumeLayout(False)
        Me.P_AR_TypeDateImportationBackground.ResumeLayout(False)
        Me.P_AR_TypeDateSortieBackground.ResumeLayout(False)
        Me.P_AR_TypeNoteBackground.ResumeLayout(False)
        Me.P_AR_TypeRealisateurBackground.ResumeLayout(False)
        Me.P_AR_TypeListeBackground.ResumeLayout(False)
        Me.P_AR_TypeGenreBackground.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
