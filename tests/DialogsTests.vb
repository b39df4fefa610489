Imports System.Windows.Forms
Imports System.Reflection

''' <summary>
''' The dialogs of the password, the preferences, the automatic renaming, the organising preview
''' and the hidden films, used as a user would: each is shown, and once it is on screen its fields
''' are filled and its buttons clicked.
''' </summary>
Public Class DialogsTests
    Inherits DossierDeTest

    ''' <summary>
    ''' Each test gets new manager instances in the shared fields of DivXManager, because the
    ''' dialogs shown below reach the collections, preferences and password through those fields and
    ''' not through anything passed to them.
    ''' </summary>
    Public Sub New()
        DivXManager.CM = New CollectionManager()
        DivXManager.PM = New PreferenceManager()
        DivXManager.SM = New SecurityManager()
    End Sub

    ''' <summary>
    ''' The user actions run from Shown, so they start once the modal loop of ShowDialog is running
    ''' and the form is on screen. ShowDialog only returns when the form closes, so every action
    ''' list must close the dialog itself or click a button that does; otherwise the test never
    ''' ends.
    ''' </summary>
    Private Shared Sub Montrer(ByVal dlg As Form, ByVal actionsUtilisateur As Action)
        AddHandler dlg.Shown, Sub() actionsUtilisateur()
        dlg.ShowDialog()
    End Sub

    ''' <summary>
    ''' Find with searchAllChildren True also looks inside nested panels and group boxes, and the
    ''' first match is taken. A wrong name gives an empty array, so the indexing throws
    ''' IndexOutOfRangeException inside the Shown handler.
    ''' </summary>
    Private Shared Function Ctl(Of T As Control)(ByVal dlg As Form, ByVal nom As String) As T
        Return CType(dlg.Controls.Find(nom, True)(0), T)
    End Function

    ''' <summary>
    ''' SM.loginFailed once the dialog is closed, starting from an earlier success; Nothing closes
    ''' the dialog without validating.
    ''' </summary>
    Private Shared Function LoginFailedApres(ByVal motDePasse As String) As Boolean
        ' The flag is reset before each showing so that the returned value depends only on this
        ' dialog; the test below makes three calls in a row, and a True left by a wrong password
        ' would otherwise carry into the next call.
        DivXManager.SM.loginFailed = False
        Dim dlg As New PasswordGet()
        Montrer(dlg, Sub()
                         ' With Nothing no text is typed and no button is clicked, so only the
                         ' close below runs and the dialog ends without validation.
                         If motDePasse IsNot Nothing Then
                             Ctl(Of TextBox)(dlg, "TB_Password").Text = motDePasse
                             Ctl(Of Button)(dlg, "Bt_Valider").PerformClick()
                         End If
                         ' The Visible check skips the close when validation has already closed
                         ' the dialog.
                         If dlg.Visible Then dlg.Close()
                     End Sub)
        Return DivXManager.SM.loginFailed
    End Function

    <Fact>
    Public Sub LeMotDePasseSaisiDecideDeLoginFailed()
        ' The password is set first so that each call is compared with it: the exact text passes,
        ' the same text with a lowercase first letter fails, so the comparison is case-sensitive,
        ' and closing without validating also sets loginFailed.
        DivXManager.SM.SetNewPassword("Cinéma 2")
        Assert.False(LoginFailedApres("Cinéma 2"))
        Assert.True(LoginFailedApres("cinéma 2"))
        Assert.True(LoginFailedApres(Nothing))
    End Sub

    <Fact>
    Public Sub LesPreferencesValideesSontRelues()
        ' The current sub-folder choice is read first and the box is set to its opposite, so the
        ' dialog always sees a change, whatever value earlier tests left in the stored
        ' preferences.
        Dim sousDossiers As Boolean = DivXManager.PM.searchFilm_Subfolder
        Dim dlg As New Preferences()
        Montrer(dlg, Sub()
                         Ctl(Of CheckBox)(dlg, "CB_AskPassword_DeleteFilm").Checked = True
                         Ctl(Of CheckBox)(dlg, "CB_SearchFilm_Subfolder").Checked = Not sousDossiers
                         ' SelectedIndex is set straight from the display-type constant, so this
                         ' expects the combo items in the order of the TYPE_AFFICHAGE_ constants;
                         ' the assert below reads the same constant back.
                         Ctl(Of ComboBox)(dlg, "CBx_TypeAffichage").SelectedIndex = DivXManager.TYPE_AFFICHAGE_NOTATION
                         Ctl(Of NumericUpDown)(dlg, "NUD_SizePellicule").Value = 60
                         Ctl(Of Button)(dlg, "Bt_Valider").PerformClick()
                     End Sub)

        ' A new PreferenceManager is built after the dialog has closed, so the asserts check the
        ' values that a new instance loads, not those held in DivXManager.PM.
        Dim relu As New PreferenceManager()
        Assert.True(relu.askPassword_DeleteFilm)
        Assert.Equal(Not sousDossiers, relu.searchFilm_Subfolder)
        Assert.Equal(DivXManager.TYPE_AFFICHAGE_NOTATION, relu.display_TypeAffichageOfFilmByDefault)
        Assert.Equal(60, relu.display_SizePelliculePercent)
        ' Another sub-folder choice changes which files are films: the main window rescans.
        Assert.True(DivXManager.CM.IsUpdateDBRequired())
    End Sub

    <Fact>
    Public Sub UnChoixDAffichageNeFaitPasRechercherLesFilms()
        Dim dlg As New Preferences()
        Montrer(dlg, Sub()
                         ' Only a display option changes here, so IsUpdateDBRequired must stay
                         ' False, in contrast with the sub-folder change of the test above.
                         Ctl(Of CheckBox)(dlg, "CB_Display_NameOfFilmByRealName").Checked = False
                         Ctl(Of Button)(dlg, "Bt_Valider").PerformClick()
                     End Sub)

        Assert.False(New PreferenceManager().display_NameOfFilmByRealName)
        Assert.False(DivXManager.CM.IsUpdateDBRequired())
    End Sub

    <Fact>
    Public Sub LesFilmsSontRenommesAvecLeurVraiNom()
        ' HOME_TEST is emptied once per run and not between tests, so each test works in a folder
        ' of its own.
        Dim dossier As String = HOME_TEST & "\renommage"
        Directory.CreateDirectory(dossier & "\VO")
        ' Collection writes an empty file and a record for each name; the VO sub-folder must exist
        ' before its file is written, hence the CreateDirectory just above.
        Dim cf As CollectionFilms = Collection(dossier, "VO\phare.FRENCH.avi", "orbite_cd2.avi", "sans.nom.avi")
        ' The real names are set only on these objects in the shared DivXManager.films and are
        ' never written back, so the dialog can only pick them up from that shared list.
        DivXManager.films = DivXManager.CM.GetAllFilmsInDBForACollection(cf, True)
        For Each f As Film In DivXManager.films
            ' sans.nom.avi gets no real name and is the case that must keep its file name.
            If f.NomFichier = "phare.FRENCH.avi" Then f.NomAllocine = "Le Phare: des brumes"
            If f.NomFichier = "orbite_cd2.avi" Then f.NomAllocine = "Orbite basse"
        Next

        Dim dlg As New RenommageAutomatiqueFilms(Nothing, False)
        Montrer(dlg, Sub()
                         ' Nothing in these actions closes the dialog, so the renaming button is
                         ' expected to close it once the files have been renamed.
                         Ctl(Of Button)(dlg, "Bt_ApercuRenommage").PerformClick()
                         Ctl(Of Button)(dlg, "Bt_RenommerFilms").PerformClick()
                     End Sub)

        ' Worked cases: "Le Phare: des brumes" gives "Le Phare des brumes.avi", with the colon
        ' dropped and the file left in VO; "orbite_cd2.avi" named "Orbite basse" gives "Orbite
        ' basse (CD n°2).avi", so the disc number carries over from the old name.
        Assert.True(dlg.UpdateIsRequired)
        Assert.True(File.Exists(dossier & "\VO\Le Phare des brumes.avi"))
        Assert.True(File.Exists(dossier & "\Orbite basse (CD n°2).avi"))
        Assert.True(File.Exists(dossier & "\sans.nom.avi"))
        ' The renamed record must also point at a file that exists, which ties the database update
        ' to the move on disk.
        Assert.Contains(DivXManager.CM.GetAllFilmsInDBForACollection(cf, True), Function(f) f.NomFichier = "Le Phare des brumes.avi" And File.Exists(f.Path))
        ' The renamed records keep the form of the scanned paths: a new scan adds no film.
        DivXManager.CM.UpdateFilmsDB()
        Assert.Equal(3, DivXManager.CM.GetAllFilmsInDBForACollection(cf, True).Count)
    End Sub

    <Fact>
    Public Sub LApercuDeLOrganisationListeLesNouveauxChemins()
        Dim dossier As String = HOME_TEST & "\organisation"
        Dim cf As CollectionFilms = Collection(dossier, "alien.avi")
        DivXManager.films = DivXManager.CM.GetAllFilmsInDBForACollection(cf, True)
        ' Only the in-memory film gets the genre, and the preview builds its target from it:
        ' "<collection>\Science fiction\alien.avi".
        DivXManager.films(0).Genre = "Science fiction"

        Dim dlg As New OrganiserFilmsDossiersGenres(Nothing, False)
        ' The list is fetched before showing. A form shown with ShowDialog is hidden, not
        ' disposed, by Close, so its items can still be read after ShowDialog returns.
        Dim apercu As ListView = Ctl(Of ListView)(dlg, "LV_OrganisationFilm")
        ' Visible is captured while the form is on screen, because a child control reports Visible
        ' False once its form is hidden.
        Dim panneauVisible As Boolean
        Montrer(dlg, Sub()
                         Ctl(Of Button)(dlg, "Bt_ApercuOrganiserFilms").PerformClick()
                         panneauVisible = Ctl(Of Panel)(dlg, "P_ApercuOrganiseFilm").Visible
                         ' Only the preview runs and the dialog closes without organising; the
                         ' last assert checks that alien.avi is still in its old place.
                         dlg.Close()
                     End Sub)

        Assert.True(panneauVisible)
        Assert.Equal(dossier & "\alien.avi", apercu.Items(0).Text)
        ' The folder of the film is read back with this system's separator.
        Assert.Equal((dossier & "\Science fiction\alien.avi").Replace("\", "/"), apercu.Items(0).SubItems(1).Text.Replace("\", "/"))
        Assert.True(File.Exists(dossier & "\alien.avi"))
    End Sub

    <Fact>
    Public Sub LesFilmsCachesSontListesEtCherches()
        Dim dossier As String = HOME_TEST & "\caches"
        Dim cf As CollectionFilms = Collection(dossier, "alien.avi", "brazil.avi", "heat.avi")
        For Each f As Film In DivXManager.CM.GetAllFilmsInDBForACollection(cf, False)
            ' Every film but heat.avi is hidden and each record is written back, so the dialog for
            ' this folder must list exactly alien.avi and brazil.avi.
            f.Hide = f.NomFichier <> "heat.avi"
            If f.NomFichier = "alien.avi" Then f.Genre = "Science fiction"
            f.WriteInformationsInDB()
        Next
        ' The shared genre list is filled before the dialog is built, and the film found below is
        ' expected under its "Science fiction" group.
        DivXManager.groupesOfFilms = New List(Of String)(Film.AllGenreFilms)

        Dim dlg As New GestionnaireFilmsCaches(dossier)
        Dim liste As ListView = Ctl(Of ListView)(dlg, "LV_Films")
        ' The list is filled on the window's thread, not on the search's.
        Dim fils As New List(Of Threading.Thread)
        ' Each Invalidated of the list records the thread that raised it; the assert after the
        ' dialog closes requires every one to be the test thread, which runs the modal loop.
        AddHandler liste.Invalidated, Sub() fils.Add(Threading.Thread.CurrentThread)
        Dim caches, trouves As New List(Of String)
        Dim groupe As String = ""
        Montrer(dlg, Sub()
                         ' The items are read as soon as the dialog is shown, so the hidden films
                         ' must be listed by then, before any search.
                         For Each lvi As ListViewItem In liste.Items
                             caches.Add(lvi.Text)
                         Next
                         ' Enter in the search box starts the search.
                         Ctl(Of TextBox)(dlg, "TB_Search").Text = "ALI"
                         ' The handler is not public, so it is reached through reflection, with
                         ' Nothing as the sender and an Enter key in the event arguments.
                         GetType(GestionnaireFilmsCaches).GetMethod("TB_Search_KeyDown", BindingFlags.NonPublic Or BindingFlags.Instance) _
                             .Invoke(dlg, New Object() {Nothing, New KeyEventArgs(Keys.Enter)})
                         ' The list is read right after the call returns, so the search must have
                         ' refilled it by then; "ALI" finding alien.avi shows that the match
                         ' ignores case.
                         For Each lvi As ListViewItem In liste.Items
                             trouves.Add(lvi.Text)
                             ' The header of the last item is kept, which here is the only one
                             ' found.
                             groupe = lvi.Group.Header
                         Next
                         dlg.Close()
                     End Sub)

        ' The list is sorted before comparing, so the order of the listing does not matter.
        caches.Sort()
        Assert.Equal(New String() {"alien.avi", "brazil.avi"}, caches)
        Assert.All(fils, Sub(fil) Assert.Same(Threading.Thread.CurrentThread, fil))
        Assert.Equal(New String() {"alien.avi"}, trouves)
        Assert.Equal("Science fiction", groupe)
    End Sub

    <Fact>
    Public Sub SeuleLaCollectionDesactiveeEstGrisee()
        Dim active As CollectionFilms = Collection(Path.Combine(HOME_TEST, "Active"), "a.avi")
        Dim desactivee As CollectionFilms = Collection(Path.Combine(HOME_TEST, "Desactivee"), "b.avi")
        ' Only the second collection is disabled, so only its item may be grey.
        DivXManager.CM.EnableCollection(desactivee.GetPath(), False)
        Dim gestionnaire As New GestionnaireCollections()
        ' The scan of the collections disables its button, then enables it again, on the window's
        ' thread, not on its own.
        Dim fils As New List(Of Threading.Thread)
        ' The handler is attached before the dialog is shown, so both changes of Enabled made by
        ' the scan are counted.
        AddHandler Ctl(Of Panel)(gestionnaire, "P_Actualise").EnabledChanged, Sub() fils.Add(Threading.Thread.CurrentThread)
        Montrer(gestionnaire, Sub()
                                  Dim liste As ListView = Ctl(Of ListView)(gestionnaire, "LV_Collections")
                                  ' The list's own ForeColor must stay non-grey, so the greying is
                                  ' per item; the disabled collection's item is found by its
                                  ' ToolTipText, which holds its path.
                                  Assert.NotEqual(Drawing.Color.Gray, liste.ForeColor)
                                  Assert.Equal(Drawing.Color.Gray, liste.Items.Cast(Of ListViewItem)().Single(Function(i) i.ToolTipText = desactivee.GetPath()).ForeColor)
                                  ' Messages are pumped until both changes, disabled then enabled
                                  ' again, have happened, for 30 seconds at most, so the scan ends
                                  ' before the dialog closes.
                                  Attendre(Function() fils.Count = 2)
                                  gestionnaire.Close()
                              End Sub)
        ' Exactly two entries, both the test thread; a third change, or one raised on another
        ' thread, fails here.
        Assert.Equal({Threading.Thread.CurrentThread, Threading.Thread.CurrentThread}, fils)
    End Sub

    <Fact>
    Public Sub UneNotificationGardeSaTaille()
        Dim notification As New NotificationManager()
        notification.SetNotificationToShow("3 nouveaux films")
        ' The size is taken after the text is set and before showing, so the assert inside Shown
        ' requires that showing keeps it.
        Dim taille As Drawing.Size = notification.Size
        Montrer(notification, Sub()
                                  Assert.Equal(taille, notification.Size)
                                  notification.Close()
                              End Sub)
    End Sub

End Class
