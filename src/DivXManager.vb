' Declares a Windows Forms Form class that holds a version string, process-wide manager
' references, per-instance display state and the controls its window is built from. Two Integer
' fields set the display. MODE_AFFICHAGE has two named constant values and TYPE_AFFICHAGE has
' seven, and both read 0 until assigned. The Shared fields exist once per process and are reached
' through the class name, while instance fields and controls belong to a single window. Every
' control is declared WithEvents, so handlers bound with Handles clauses follow whichever object
' the field currently holds.
Imports System.Data.OleDb
Imports System.Threading
Imports System.Net.Mail
Imports System.Drawing.Drawing2D

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class DivXManager
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' A Const string is a compile-time value, so code reading DivXManager.VERSION gets the literal
    ''' compiled into it, and other assemblies pick up a change only when they are rebuilt.
    ''' </summary>
    Public Const VERSION As String = "5.0.1"

    ''' <summary>
    ''' Shared fields belong to the class rather than to a form instance. There is one slot per
    ''' process, reachable as DivXManager.CM without a reference to any window, and each starts as
    ''' Nothing until some code assigns it.
    ''' </summary>
    Public Shared CM As CollectionManager
    Public Shared SM As SecurityManager
    Public Shared PM As PreferenceManager
    ''' <summary>
    ''' This is one process-wide slot, like the three Shared fields above. Replacing the reference
    ''' changes it for every reader at once, because nothing here keeps a per-instance copy.
    ''' </summary>
    Public Shared TVM As TreeViewManager

    ''' <summary>
    ''' Unlike the Shared manager fields above, this field is per instance, so each DivXManager
    ''' window holds its own reference, and it is Nothing until assigned.
    ''' </summary>
    Public MAJ As MiseAJour

    ''' <summary>
    ''' It is Private, so only code inside this class can read or set it, and it starts as Nothing.
    ''' </summary>
    Private donForDM As Don

    'Modes
    Public MODE_AFFICHAGE As Integer
    ''' <summary>
    ''' These are named values for MODE_AFFICHAGE. An Integer field defaults to 0, so a new form
    ''' reads as MODE_AFFICHAGE_DIVX_COVER until MODE_AFFICHAGE is assigned.
    ''' </summary>
    Public Const MODE_AFFICHAGE_DIVX_COVER As Integer = 0
    ''' <summary>
    ''' Only two mode values, 0 and 1, are defined here. The Integer type itself does not stop other
    ''' numbers from being stored, and a stored 2 would match neither constant.
    ''' </summary>
    Public Const MODE_AFFICHAGE_ETAT_LECTURE As Integer = 1

    ''' <summary>
    ''' The same default rule as MODE_AFFICHAGE applies: a fresh instance holds 0, which equals
    ''' TYPE_AFFICHAGE_GENRE, before anything assigns a type.
    ''' </summary>
    Public TYPE_AFFICHAGE As Integer
    ''' <summary>
    ''' The seven type values run without gaps from 0 to 6, so one range test of 0 to 6 covers every
    ''' named type. Adding a new type at 7 leaves the existing values unchanged.
    ''' </summary>
    Public Const TYPE_AFFICHAGE_GENRE As Integer = 0
    Public Const TYPE_AFFICHAGE_LISTE_ALPHABETIQUE As Integer = 1
    Public Const TYPE_AFFICHAGE_REALISATEUR As Integer = 2
    Public Const TYPE_AFFICHAGE_NOTATION As Integer = 3
    Public Const TYPE_AFFICHAGE_DATE_DE_SORTIE As Integer = 4
    Public Const TYPE_AFFICHAGE_DATE_IMPORTATION As Integer = 5
    ''' <summary>
    ''' This is the last of the seven type values. Code that handles every TYPE_AFFICHAGE value case
    ''' by case needs one branch per constant, from 0 through this 6.
    ''' </summary>
    Public Const TYPE_AFFICHAGE_ETAT_DE_LECTURE As Integer = 6

    'The Progress Dialog PD_wait is used for showing the progression while the films loading
    Private pd_waitDivXCover As ProgressDialog
    'The Progress Dialog PD_waitDateImportation is used for showing the progression while the importation of the films
    Private pd_waitDateImportation As ProgressDialog

    ''' <summary>
    ''' It is Private and Nothing until assigned. Because it is a field and not a local, one
    ''' instance can be kept and reused across calls instead of being created each time.
    ''' </summary>
    Private PD_showActor As ShowActors

    ''' <summary>
    ''' This is another private per-instance reference that is Nothing until assigned, so any code
    ''' using it must not assume it has been created.
    ''' </summary>
    Private informationsDivXManager As InformationDivXManager

    ''' <summary>
    ''' This field is Shared, so one Film reference is common to every DivXManager instance, and
    ''' assigning it from one window changes what all the others see.
    ''' </summary>
    Public Shared filmInfoRapide As Film

    ''' <summary>
    ''' A Boolean field defaults to False, so this reads False until some code sets it.
    ''' </summary>
    Private isFirstLoad As Boolean

    ''' <summary>
    ''' It is Public and False by default, so code outside the class can set it on any instance.
    ''' </summary>
    Public startInSafeMode As Boolean

    ''' <summary>
    ''' An AutoCompleteStringCollection is a string list that a TextBox or ComboBox can draw
    ''' suggestions from when it is set as their AutoCompleteCustomSource. This field is Nothing
    ''' until a collection is created.
    ''' </summary>
    Private autoCompletitionListSearchRapide As System.Windows.Forms.AutoCompleteStringCollection

#Region "DivX Manager"
#Region "Properties"
    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents means any method with a Handles clause naming one of these fields is attached to
    ''' the object the field currently holds. Assigning a new control detaches those handlers from
    ''' the old object and attaches them to the new one.
    ''' </summary>
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents P_TopStatusBar As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents P_ContainerInfoRapide As System.Windows.Forms.Panel
    Friend WithEvents P_JaquetteInfoRapideFilm As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents P_MenuFilm As System.Windows.Forms.Panel
    Friend WithEvents P_MenuAPropos As System.Windows.Forms.Panel
    Friend WithEvents P_MenuCreation As System.Windows.Forms.Panel
    Friend WithEvents P_MenuAffichage As System.Windows.Forms.Panel
    Friend WithEvents P_MenuRecherche As System.Windows.Forms.Panel
    Friend WithEvents P_MenuUtilitaire As System.Windows.Forms.Panel
    Friend WithEvents P_RabattreInfo As System.Windows.Forms.Panel
    ''' <summary>
    ''' The five P_Note panels are declared from 5 down to 1. They are separate controls, so code
    ''' that changes them by name must address each one.
    ''' </summary>
    Friend WithEvents P_Note5 As System.Windows.Forms.Panel
    Friend WithEvents P_Note4 As System.Windows.Forms.Panel
    Friend WithEvents P_Note3 As System.Windows.Forms.Panel
    Friend WithEvents P_Note2 As System.Windows.Forms.Panel
    Friend WithEvents P_Note1 As System.Windows.Forms.Panel
    ''' <summary>
    ''' MenuStrip is the form's menu bar, and the ToolStripMenuItem fields that follow are menu
    ''' entries. Declaration order here does not set their order in the menu, which comes from the
    ''' Items collections they are added to.
    ''' </summary>
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FilmsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RechercheToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UtilitairesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AffichageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CréationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AProposToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents L_AucunFilm As System.Windows.Forms.Label
    Friend WithEvents ImporterUneCollectionDeFilmsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents L_Hour As System.Windows.Forms.Label
    ''' <summary>
    ''' A System.Windows.Forms.Timer raises Tick on the UI thread, so a Tick handler may update
    ''' controls such as L_Hour directly without Invoke. The timer does nothing until Enabled is
    ''' True or Start is called.
    ''' </summary>
    Friend WithEvents T_Hour As System.Windows.Forms.Timer
    Friend WithEvents RechercherLesInformationsSurMesFilmsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ActualiserLaListeDeMesFilmsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' ContextMenuStrip is the pop-up menu type. This form declares two, CMS_MenuFilm and
    ''' CMS_MenuTreeView, and each is a separate menu with its own items.
    ''' </summary>
    Friend WithEvents CMS_MenuFilm As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents LireCeFilmToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OptionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SécuriserLesFilmsSélectionnésToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CacherLesFilmsSélectionnésToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InformationsSurCeFilmToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents OuvrirLaCollectionContenantCeFilmToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A ToolStripComboBox is a combo box hosted inside a menu, so its choice is read through its
    ''' Items and SelectedItem members rather than through a menu item's Click.
    ''' </summary>
    Friend WithEvents CB_AccordParentalFilm As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents P_PG As System.Windows.Forms.Panel
    Friend WithEvents SelectionnerTousLesFilmsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents RechercherAvancéeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' This field shares its name stem with OuvrirLaCollectionContenantCeFilmToolStripMenuItem and
    ''' differs only by the trailing 1. It is a distinct control, so a handler wired to one does not
    ''' fire for the other.
    ''' </summary>
    Friend WithEvents OuvrirLaCollectionContenantCeFilmToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AfficherTousMesFilmsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PréférencesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ModifierLesInformationsSurCeFilmToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TypeDaffichageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ParGenreToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EnListeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents RechercherUnFilmSurAllocineToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ChangerLétatDeLectureDesFilmsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ChangerLeGenreDesFilmsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' This is the second menu-hosted combo box, working the same way as CB_AccordParentalFilm,
    ''' with its own Items and selection.
    ''' </summary>
    Friend WithEvents CB_ChangerGenreFilms As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ARevoirToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DéjàVuToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CommencéToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents JamaisVuToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SupprimerCesFilmsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DivXCinemaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents P_InformationDivXManager As System.Windows.Forms.Panel
    Friend WithEvents GérerMesFilmsCachésToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ParDateDeSortieToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents StatistiquesSurMesFilmsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents RechercherLesFilmsAyantDesInformationsManquantesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RechercherLesFilmsEnDoubleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents P_IconWarningCollectionUnavailable As System.Windows.Forms.Panel
    Friend WithEvents CopierCesFilmsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RenommerCesFilmsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DivXChooserToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ParRéalisateursToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ParNotationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ParDateDimportationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SupprimerLesInformationsSurCesFilmsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InformationsDétailléesSurCeFilmToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator15 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents RenommerAutomatiquementMesFilmsAvecLeursVraisNomsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RechercheManuelleDinformationsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LireUnFilmAuHasardToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DivXMentalistToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AProposDeDivXManagerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents JeVousSoutiensFaireUnDonToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator16 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator17 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TrouverDesFilmsSimilairesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RechercherLesMeilleursFilmsSurInternetToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RechercherUneJaquetteDVDToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator18 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AfficherLaFicheDeCeFilmSurAllocineToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator19 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents GérerMesGenresToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ModeDaffichageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DivXCoverToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EtatDeLectureToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator20 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents OrganiserAutomatiquementMesFilmsEnSousdossiersDeGenreToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AnnulerLaRechercheToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DivXBestofToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExporterMaListeDesFilmsEnHTMLToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A TreeView holds a hierarchy of TreeNode objects, and the control itself keeps their
    ''' selection and expansion state.
    ''' </summary>
    Friend WithEvents TV_ArbreFilms As System.Windows.Forms.TreeView
    Friend WithEvents P_RabattreTreeView As System.Windows.Forms.Panel
    Friend WithEvents P_ContainerTreeView As System.Windows.Forms.Panel
    Friend WithEvents AfficherMesFilmsFavorisToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LesFilmsSélectionnésSontMesFavorisToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OuiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NonToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents L_ChargementTreeViewFilms As System.Windows.Forms.Label
    Friend WithEvents RejoindreLaPageFacebookToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CréerUneJaquetteDVDPersonnaliséeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator21 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' This second context menu is a separate object from CMS_MenuFilm, so items added to one never
    ''' appear in the other.
    ''' </summary>
    Friend WithEvents CMS_MenuTreeView As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents OuvrirLeDossierToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents P_ShowPopupAffichage As System.Windows.Forms.Panel
    Friend WithEvents P_PopupAffichage As System.Windows.Forms.Panel
    Friend WithEvents Panel16 As System.Windows.Forms.Panel
    Friend WithEvents Panel18 As System.Windows.Forms.Panel
    Friend WithEvents Panel19 As System.Windows.Forms.Panel
    Friend WithEvents Panel21 As System.Windows.Forms.Panel
    Friend WithEvents Panel20 As System.Windows.Forms.Panel
    Friend WithEvents Panel22 As System.Windows.Forms.Panel
    Friend WithEvents P_EtatLecture As System.Windows.Forms.Panel
    Friend WithEvents NafficherQueCetteCollectionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ParÉtatDeLectureToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents P_DisplaySearch As System.Windows.Forms.Panel
    Friend WithEvents P_PopupSearch As System.Windows.Forms.Panel
    ''' <summary>
    ''' A TextBox offers autocomplete only when AutoCompleteSource is CustomSource and
    ''' AutoCompleteCustomSource points to a collection such as autoCompletitionListSearchRapide.
    ''' Declaring both fields does not link them.
    ''' </summary>
    Friend WithEvents TB_Search As System.Windows.Forms.TextBox
    Friend WithEvents P_IconSearchedForNewFilms As System.Windows.Forms.Panel
    Friend WithEvents GénérerUnRapportSurDivXManagerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator22 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator23 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AfficherLesFilmsCachésDeCetteCollectionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GérerMaBaseDeDonnéesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' From here the declarations use the short type names Panel and Label. They are still
    ''' WithEvents fields and follow the same Handles rule as the qualified declarations above.
    ''' </summary>
    Friend WithEvents Panel23 As Panel
    Friend WithEvents Panel24 As Panel
    Friend WithEvents Panel5 As Panel
    Friend WithEvents Panel15 As Panel
    Friend WithEvents Panel25 As Panel
    Friend WithEvents Panel26 As Panel
    Friend WithEvents Panel28 As Panel
    Friend WithEvents Panel29 As Panel
    Friend WithEvents Panel30 As Panel
    ''' <summary>
    ''' The L_IR labels are numbered Acteur1 to Acteur3 but declared out of order. Each is a
    ''' distinct control, so code updating them must name every one.
    ''' </summary>
    Friend WithEvents L_IR_Acteur2 As Label
    Friend WithEvents L_IR_Duree As Label
    Friend WithEvents L_IR_Acteur1 As Label
    Friend WithEvents L_IR_Genre As Label
    Friend WithEvents L_IR_Realisateur As Label
    Friend WithEvents Panel31 As Panel
    Friend WithEvents L_IR_DateDeSortie As Label
    Friend WithEvents Panel27 As Panel
    Friend WithEvents L_IR_Acteur3 As Label
    Friend WithEvents Panel32 As Panel
    Friend WithEvents L_IR_PlusInfos As Label
    ''' <summary>
    ''' The P_AR fields come in nine pairs, each a panel named X with a partner named XBackground.
    ''' The pair names follow the seven TYPE_AFFICHAGE and two MODE_AFFICHAGE constants, so adding a
    ''' constant without its pair leaves that value with no panels.
    ''' </summary>
    Friend WithEvents P_AR_TypeGenreBackground As Panel
    Friend WithEvents P_AR_TypeListeBackground As Panel
    Friend WithEvents P_AR_TypeDateImportationBackground As Panel
    Friend WithEvents P_AR_TypeDateSortieBackground As Panel
    Friend WithEvents P_AR_TypeNoteBackground As Panel
    Friend WithEvents P_AR_TypeRealisateurBackground As Panel
    Friend WithEvents P_AR_ModeEtatLectureBackground As Panel
    Friend WithEvents P_AR_ModeDivXCoverBackground As Panel
    ''' <summary>
    ''' Panel41 falls between the P_AR backgrounds and their partner panels but belongs to neither
    ''' set of pairs.
    ''' </summary>
    Friend WithEvents Panel41 As Panel
    Friend WithEvents P_AR_ModeEtatLecture As Panel
    Friend WithEvents P_AR_ModeDivXCover As Panel
    Friend WithEvents P_AR_TypeDateImportation As Panel
    Friend WithEvents P_AR_TypeDateSortie As Panel
    Friend WithEvents P_AR_TypeNote As Panel
    Friend WithEvents P_AR_TypeRealisateur As Panel
    Friend WithEvents P_AR_TypeListe As Panel
    Friend WithEvents P_AR_TypeGenre As Panel
    ''' <summary>
    ''' The EtatLecture type pair is declared apart from the other type pairs but completes the set
    ''' of seven. A change that covers every type must therefore include these two fields as well.
    ''' </summary>
    Friend WithEvents P_AR_TypeEtatLectureBackground As Panel
    Friend WithEvents P_AR_TypeEtatLecture As Panel
    ''' <summary>
    ''' This is the last control field. Like the other numbered Panel fields, its name gives no
    ''' role, so check where it is used before changing or removing it.
    ''' </summary>
    Friend WithEvents Panel17 As System.Windows.Forms.Panel

#End Region
#End Region
End Class
