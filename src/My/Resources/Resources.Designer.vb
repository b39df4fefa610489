Option Strict On
Option Explicit On


Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("DivX_Manager.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property

        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        Friend ReadOnly Property About() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("About", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property actor() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("actor", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property actualise() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("actualise", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Add() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Add", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property add_small() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("add_small", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property AfficheFilm() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("AfficheFilm", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Alert() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Alert", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property alertebig() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("alertebig", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ampoule() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ampoule", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property assistant() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("assistant", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property assistant_small() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("assistant_small", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property barre_gris_claire() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("barre_gris_claire", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property barre_status_gris_claire() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("barre_status_gris_claire", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Barre3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Barre3", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property BarreNoire() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BarreNoire", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Battery() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Battery", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Best() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Best", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property black_actor() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("black_actor", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property black_cd() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("black_cd", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property black_clock() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("black_clock", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property black_cup() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("black_cup", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property black_date() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("black_date", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property black_genre() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("black_genre", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property black_globe() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("black_globe", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property black_langue() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("black_langue", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property black_people() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("black_people", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property black_realisator() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("black_realisator", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property black_synopsis() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("black_synopsis", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Bluray() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Bluray", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Book() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Book", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property boue() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("boue", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Boutton() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Boutton", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property BouttonBlue() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BouttonBlue", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property BouttonFond0() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BouttonFond0", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property BouttonFondGris() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BouttonFondGris", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property BouttonGray() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BouttonGray", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property BouttonGreen() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BouttonGreen", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property BouttonOrange() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BouttonOrange", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property BouttonRed() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BouttonRed", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property box() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("box", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bulle_info_blue() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bulle_info_blue", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property button_donw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("button_donw", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property button_up() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("button_up", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property calendar() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("calendar", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Calendrier() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Calendrier", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property canape() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("canape", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property carre_green_small() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("carre_green_small", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property carre_orange_small() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("carre_orange_small", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property chapeau() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("chapeau", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property clapeFilm() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("clapeFilm", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property close() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("close", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property CloseCarre() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("CloseCarre", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Crayon() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Crayon", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property DisqueNue() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("DisqueNue", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property divxTV() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("divxTV", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property DM_Texte() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("DM_Texte", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property DM_Texte_light() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("DM_Texte_light", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property DMLogoHTML() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("DMLogoHTML", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property dvd() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dvd", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Earth() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Earth", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property EarthHand() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("EarthHand", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property EcranRoue() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("EcranRoue", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property EditText() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("EditText", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property EncreSmall() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("EncreSmall", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property EquerreStylo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("EquerreStylo", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Etoile() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Etoile", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Etoile_small() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Etoile_small", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Etoile1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Etoile1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property euros() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("euros", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Facebook() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Facebook", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property filetransfer() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("filetransfer", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Film1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Film1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Flags() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Flags", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Fleche() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Fleche", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Fleche2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Fleche2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property folder_video() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("folder_video", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property FolderSmall() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("FolderSmall", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fond_dialog() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fond_dialog", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fond_gris_claire() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fond_gris_claire", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fond_inforapidefilm() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fond_inforapidefilm", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Fond2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Fond2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Fondbleu() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Fondbleu", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property FondFromage() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("FondFromage", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property FondJaquetteDVD() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("FondJaquetteDVD", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property FondLogiciel() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("FondLogiciel", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fondvague() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fondvague", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Fromage() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Fromage", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property genre_small() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("genre_small", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property hdd_cd() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("hdd_cd", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property hdd_externe() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("hdd_externe", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property hdd_interne() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("hdd_interne", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property hdd_reseau() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("hdd_reseau", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Headphones_Big() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Headphones_Big", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property heart() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("heart", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property heart1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("heart1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property HelpRond() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("HelpRond", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property HelpRond1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("HelpRond1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property hour() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("hour", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property HourBig() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("HourBig", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property HourRetro() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("HourRetro", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property html() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("html", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Indicator() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Indicator", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property IndicatorRouge() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("IndicatorRouge", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property infoBig() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("infoBig", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property inputLine() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("inputLine", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property jaquette_normal() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("jaquette_normal", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property jaquette_slim() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("jaquette_slim", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property JaquetteDVD() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("JaquetteDVD", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Key() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Key", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Lampe() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Lampe", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property lazer_blue() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("lazer_blue", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property list() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("list", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property lock() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("lock", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property LogoAllocine() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("LogoAllocine", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property LogoDM() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("LogoDM", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property loupeBig() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("loupeBig", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property MetalTranspartent() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MetalTranspartent", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property moinsGreen() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("moinsGreen", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ombre() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ombre", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ombre_vertical() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ombre_vertical", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ombrehorizontalbig() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ombrehorizontalbig", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ombrehorizontalbig_light() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ombrehorizontalbig_light", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ombrehorizontalbig1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ombrehorizontalbig1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ombreverticalbig() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ombreverticalbig", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ombreverticalbigGauche() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ombreverticalbigGauche", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property option_small() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("option_small", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property oscar() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("oscar", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Outils() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Outils", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Pelicule() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Pelicule", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pelicule_film_small() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pelicule_film_small", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property PelliculeFilmAppercut() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PelliculeFilmAppercut", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property personnage() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("personnage", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property PG_10() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PG_10", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property PG_12() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PG_12", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property PG_16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PG_16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property PG_18() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PG_18", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property PG_G() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PG_G", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property play() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("play", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property play_small() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("play_small", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property PlayRond() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PlayRond", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property plusGreen() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("plusGreen", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property popupfond() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("popupfond", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Potion() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Potion", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property qrcode() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("qrcode", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property quitter() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("quitter", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property quitter_small() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("quitter_small", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property realisateur_small_color() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("realisateur_small_color", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property reboot() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("reboot", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property rename() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("rename", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property reorganisation_after() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("reorganisation_after", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property reorganisation_before() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("reorganisation_before", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property save() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("save", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property search() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("search", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property search_xsmall() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("search_xsmall", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property server() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("server", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property server_small() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("server_small", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Splash() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Splash", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property statusGreenXsmall() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("statusGreenXsmall", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property statusOrangeXsmall() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("statusOrangeXsmall", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property statusRedXsmall() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("statusRedXsmall", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property steelfondclair() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("steelfondclair", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Tele() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Tele", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property TexteStylo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("TexteStylo", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property TexuteSteel() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("TexuteSteel", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property tick1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("tick1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property treeview_collection() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("treeview_collection", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property treeview_favoris() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("treeview_favoris", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property treeview_folder() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("treeview_folder", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property treeview_select() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("treeview_select", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property treeview_video() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("treeview_video", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property video() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("video", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property warning() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("warning", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property warning_small() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("warning_small", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
