Imports System.Reflection
Imports System.Windows.Forms

''' <summary>
''' The searches over the films (advanced search, similar films, missing information, duplicates),
''' the statistics and the exports (HTML list, report), on a collection of five films: two copies
''' of one film, two other films known in part, and one film known not at all.
''' </summary>
Public Class RecherchesEtStatistiquesTests
    Inherits DossierDeTest

    Private Shared ReadOnly DOSSIER_FILMS As String = HOME_TEST & "\recherches"
    ''' <summary>
    ''' HTML exports and reports are written here, and the tests find them by name pattern.
    ''' </summary>
    Private Shared ReadOnly BUREAU As String = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
    ''' <summary>
    ''' Only the first instance creates the collection, so it is kept Shared for later instances
    ''' that still need its UUID.
    ''' </summary>
    Private Shared collection As CollectionFilms
    Private Shared fiches As New Dictionary(Of String, String)

    ''' <summary>
    ''' Each test has its own list, which AvecLesMessages fills with the text of every message box
    ''' it closes.
    ''' </summary>
    Private ReadOnly messages As New List(Of String)
    ''' <summary>
    ''' While a message reader is running this is not Nothing, which lets a nested call run inside
    ''' the outer call's timer.
    ''' </summary>
    Private minuterie As Timer

    ''' <summary>
    ''' Each test gets a new CollectionManager, the five records are created only by the first test,
    ''' and DivXManager.films is reloaded every time from this collection's records.
    ''' </summary>
    Public Sub New()
        DivXManager.CM = New CollectionManager()
        If fiches.Count = 0 Then
            collection = New CollectionFilms("Disques Durs", True, DOSSIER_FILMS)
            DivXManager.CM.AddNewCollectionDB(collection)
            Directory.CreateDirectory(DOSSIER_FILMS)
            ' Both Brazil copies share this cast, so they pair as duplicates. Adding Heat, the
            ' actor they have in common with it is counted 3 times.
            Const BRAZIL As String = "Jonathan Pryce, Robert De Niro, Kim Greist"
            Ecrire("Brazil.avi", "Brazil", "Science fiction", "Terry Gilliam", "1985", BRAZIL, Film.ETAT_LECTURE_VU, True)
            Ecrire("Brazil.copie.avi", "Brazil", "Science fiction", "Terry Gilliam", "1985", BRAZIL, Film.ETAT_LECTURE_JAMAIS_VU, True)
            Ecrire("Douze.singes.avi", "L'Armée des douze singes", "Science fiction", "Terry Gilliam", "1995", "Bruce Willis, Madeleine Stowe, Brad Pitt", Film.ETAT_LECTURE_JAMAIS_VU, False)
            Ecrire("Heat.avi", "Heat", "Policier", "Michael Mann", "1995", "Al Pacino, Robert De Niro", Film.ETAT_LECTURE_VU, False)
            Ecrire("sans.nom.avi", Nothing, Nothing, Nothing, Nothing, Nothing, Film.ETAT_LECTURE_JAMAIS_VU, False)
        End If
        DivXManager.films = DivXManager.CM.GetAllFilmsInDBForACollection(collection, True)
    End Sub

    ''' <summary>A film and its record; with no title the record stays as the scan makes it.</summary>
    Private Shared Sub Ecrire(fichier As String, titre As String, genre As String, realisateur As String, sortie As String, acteurs As String, etat As Integer, complet As Boolean)
        File.WriteAllText(DOSSIER_FILMS & "\" & fichier, "")
        Film.CreateNewFilmDB(DOSSIER_FILMS & "\" & fichier, collection)
        ' Removing the records already known leaves only the new one. Single throws if creating
        ' the record added none or more than one.
        Dim fiche As String = Directory.GetFiles(Var.DIRECTORY_DB_FILMS & "\" & collection.GetUUID()).Except(fiches.Values).Single()
        fiches.Add(fichier, fiche)
        Dim f As New Film(fiche)
        f.EtatLecture = etat
        ' A film without a title gets only its reading state written, which leaves sans.nom with
        ' no information at all.
        If titre IsNot Nothing Then
            f.NomAllocine = titre : f.Genre = genre : f.Realisateur = realisateur : f.DateDeSortie = sortie : f.Acteurs = acteurs
        End If
        ' Only the two Brazil copies get duration, nationality, rating and synopsis. The other
        ' three are therefore the ones the incomplete-information search returns.
        If complet Then
            f.Duree = "2h22" : f.Nationalite = "Britannique" : f.NoteAllocine = 4 : f.SetSynopsis("Un fonctionnaire rêve.")
        End If
        f.WriteInformationsInDB()
    End Sub

    ''' <summary>
    ''' Every call reads the record again from disk.
    ''' </summary>
    Private Shared Function Fiche(fichier As String) As Film
        Return New Film(fiches(fichier))
    End Function

    ''' <summary>
    ''' The user's actions run from Shown, inside the dialog's modal loop. Wrapping ShowDialog in
    ''' AvecLesMessages closes any message box those actions open, so the dialog is never stuck
    ''' behind one.
    ''' </summary>
    Private Sub Montrer(ByVal dlg As Form, ByVal actionsUtilisateur As Action)
        AddHandler dlg.Shown, Sub() actionsUtilisateur()
        AvecLesMessages(Sub() dlg.ShowDialog())
    End Sub

    ''' <summary>
    ''' Runs the action while every message box it shows is read into messages and closed (Mono
    ''' draws a message box's text itself, from the field msgbox_text of its MessageBoxForm).
    ''' </summary>
    Private Sub AvecLesMessages(action As Action)
        ' A nested call, such as Montrer inside Lancer, just runs its action, so a single timer
        ' and a single messages list cover the whole test.
        If minuterie IsNot Nothing Then action() : Exit Sub
        Dim boite As Type = GetType(MessageBox).GetNestedType("MessageBoxForm", BindingFlags.NonPublic)
        ' A Windows Forms Timer ticks on the UI thread through the message loop. It therefore
        ' keeps firing every 50 ms while ShowDialog or a message box's own loop is running.
        minuterie = New Timer With {.Interval = 50}
        AddHandler minuterie.Tick, Sub()
                                       ' ToList takes a copy first, because closing a form changes
                                       ' OpenForms while it is being enumerated.
                                       For Each f As Form In Application.OpenForms.Cast(Of Form)().Where(Function(o) o.GetType() Is boite).ToList()
                                           messages.Add(CStr(boite.GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f)))
                                           f.Close()
                                       Next
                                   End Sub
        minuterie.Start()
        Try
            action()
        Finally
            ' Disposing the timer stops it, and resetting it to Nothing lets the next top-level
            ' call start a new one.
            minuterie.Dispose()
            minuterie = Nothing
        End Try
    End Sub

    Private Shared Function Ctl(Of T As Control)(ByVal dlg As Control, ByVal nom As String) As T
        ' Find searches nested containers, because of True. Indexing (0) throws when no control
        ' has that name.
        Return CType(dlg.Controls.Find(nom, True)(0), T)
    End Function

    ''' <summary>Opens the main window on the films of every collection; the test runs once it lists ours.</summary>
    Private Sub Lancer(test As Action(Of DivXManager))
        ' These preferences are written before the window opens, so the start neither asks for a
        ' password nor scans for new films nor reports an unavailable collection. The startup file
        ' is removed for the same reason.
        Dim pm As New PreferenceManager()
        pm.askPassword_StartDivXManager = False
        pm.searchNewFilmsAtStartup = False
        pm.display_MessageIfACollectionIsUnavailable = False
        pm.WritePreferencesInDB()
        File.Delete(Var.FILE_STARTUP)
        AvecLesMessages(Sub()
                            Dim fenetre As DivXManager = InstanceParDefaut()
                            fenetre.Show()
                            Try
                                ' Waits until each of the five records appears as an item before
                                ' the test begins.
                                Attendre(Function() fiches.Values.All(Function(f) Item(fenetre, f) IsNot Nothing))
                                test(fenetre)
                            Finally
                                fenetre.Close()
                                Application.DoEvents()
                            End Try
                        End Sub)
    End Sub

    ''' <summary>A list item holds its film's UUID, the name of its record.</summary>
    Private Shared Function Item(fenetre As DivXManager, fiche As String) As ListViewItem
        Return fenetre.LV_Films.Items.Cast(Of ListViewItem)().FirstOrDefault(Function(i) i.ToolTipText = Path.GetFileNameWithoutExtension(fiche))
    End Function

    <Fact>
    Public Sub LaRechercheAvanceeAfficheLesFilmsDesCriteresDansLaListe()
        Lancer(Sub(fenetre)
                   Dim recherche As New RechercheAvance(fenetre)
                   Montrer(recherche, Sub()
                                          ' A year that is not a number is refused with a message; an empty one is not.
                                          Ctl(Of TextBox)(recherche, "TB_Annee").Text = "19a5"
                                          Ctl(Of TextBox)(recherche, "TB_Annee").Text = ""
                                          ' The lowercase actor together with the genre match only
                                          ' the two Brazil copies. Heat has the actor but not the
                                          ' genre, and Douze singes has the genre but not the
                                          ' actor.
                                          Ctl(Of TextBox)(recherche, "TB_Acteur").Text = "de niro"
                                          Ctl(Of ComboBox)(recherche, "CB_Genre").SelectedItem = "Science fiction"
                                          Ctl(Of Button)(recherche, "Bt_Search").PerformClick()
                                      End Sub)

                   Assert.Equal({"L'année du film doit être un nombre."}, messages)
                   Dim trouves = fenetre.LV_Films.Items.Cast(Of ListViewItem)().Select(Function(i) i.ToolTipText)
                   Assert.Equal({"Brazil.avi", "Brazil.copie.avi"}.Select(Function(f) Fiche(f).UUID).OrderBy(Function(u) u), trouves.OrderBy(Function(u) u))
               End Sub)
    End Sub

    <Fact>
    Public Sub LesFilmsSimilairesSontClassesSelonCeQuIlsPartagent()
        ' The copy shares all, the other film its genre and director, Heat (already seen) one actor.
        Dim similaires As RechercheFilmSimilaire = Nothing
        ' Building the window can show message boxes, so it is created under AvecLesMessages. The
        ' window is never shown, and its labels are read directly.
        AvecLesMessages(Sub() similaires = New RechercheFilmSimilaire(Fiche("Brazil.avi")))
        Try
            ' Labels 1 to 3 hold the films in order of how much they share with Brazil.
            Assert.Equal({"Brazil", "L'Armée des douze singes", "Heat"}, {1, 2, 3}.Select(Function(i) Ctl(Of Label)(similaires, "L_NomFilmF" & i).Text))
            Assert.Equal("Terry Gilliam", Ctl(Of Label)(similaires, "L_RealisateurFilmF2").Text)
        Finally
            similaires.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub LesStatistiquesComptentLesFiches()
        Dim stats As New Statistiques()
        ' The charts fill their labels on the window's thread, not on the worker's.
        Dim fils As New List(Of Threading.Thread)
        ' Each time the label's text changes, this records the thread the change happened on. The
        ' check expects only the test's own thread.
        AddHandler Ctl(Of Label)(stats, "L_NbDivXVert").TextChanged, Sub() fils.Add(Threading.Thread.CurrentThread)
        Montrer(stats, Sub() stats.Close())
        Assert.Equal({Threading.Thread.CurrentThread}, fils)

        ' 2 of the 5 films are seen (Brazil.avi and Heat), which is 40%, and 3 are never seen,
        ' which is 60%.
        Assert.Equal("Films déjà vus: 2 soit 40%", Ctl(Of Label)(stats, "L_NbDivXVert").Text)
        Assert.Equal("Films jamais vus: 3 soit 60%", Ctl(Of Label)(stats, "L_NbDivXRouge").Text)
        ' Douze singes and Heat have a title but lack the extra fields, which is 2 or 40%.
        ' sans.nom has nothing, which is 1 or 20%.
        Assert.Equal("Films avec des informations manquantes: 2 soit 40%", Ctl(Of Label)(stats, "L_InfosManquante").Text)
        Assert.Equal("Films n'ayant aucune information: 1 soit 20%", Ctl(Of Label)(stats, "L_AucuneInfo").Text)
        ' Heat names two actors only, and its actors count too.
        Assert.Equal("Robert De Niro (3 fois)", Ctl(Of ComboBox)(stats, "CB_ActeursPreferer").Items(0))
        ' The director counts both Brazil copies and Douze singes, which makes 3.
        Assert.Equal("Terry Gilliam (3 fois)", Ctl(Of ComboBox)(stats, "CB_RealisateurPreferer").Items(0))
        ' The four dated films give (1985 + 1985 + 1995 + 1995) / 4 = 1990, and sans.nom has no
        ' year.
        Assert.EndsWith("1990", Ctl(Of Label)(stats, "L_AnneMoyenne").Text)
        Assert.Equal("Science fiction (3 films)", Ctl(Of Label)(stats, "L_PlusGrosGenre1").Text)
    End Sub

    <Fact>
    Public Sub LesFilmsAuxInformationsManquantesEtEnDoubleSontTrouves()
        Dim incomplets As New RechercheFilmsInformationsIncompletes()
        Montrer(incomplets, Sub() Ctl(Of Button)(incomplets, "Bt_Rechercher").PerformClick())
        ' sans.nom is counted among the incomplete films as well.
        Assert.Equal({"Douze.singes.avi", "Heat.avi", "sans.nom.avi"}, incomplets.searchFilmsResults.Select(Function(f) f.NomFichier).OrderBy(Function(n) n))

        Dim doublons As New RechercheFilmsEnDouble()
        Dim lignes As New List(Of String)
        ' Every duplicate row is recorded and checked before Display is clicked. The window is
        ' closed here only if that click did not close it already.
        Montrer(doublons, Sub()
                              For Each lvi As ListViewItem In Ctl(Of ListView)(doublons, "LV_Films").Items
                                  lignes.Add(lvi.ToolTipText)
                                  lvi.Checked = True
                              Next
                              Ctl(Of Button)(doublons, "Bt_AfficherFilms").PerformClick()
                              If doublons.Visible Then doublons.Close()
                          End Sub)
        Dim copies As String() = {DOSSIER_FILMS & "\Brazil.avi", DOSSIER_FILMS & "\Brazil.copie.avi"}
        ' Only the two Brazil copies are reported as duplicates, listed by the paths of their
        ' files.
        Assert.Equal(copies, lignes.OrderBy(Function(p) p))
        Assert.Equal(copies, doublons.searchFilmsResults.Select(Function(f) f.Path).OrderBy(Function(p) p))
    End Sub

    <Fact>
    Public Sub LaListeHTMLDecritLesFilmsChoisis()
        Lancer(Sub(fenetre)
                   ' Only Brazil.avi is selected, so Heat must not appear in the page.
                   Item(fenetre, fiches("Brazil.avi")).Selected = True
                   Dim export As New GenererListeFilmHTML()
                   Montrer(export, Sub()
                                       Ctl(Of RadioButton)(export, "Rb_ExporterFilmsSelectionnes").Checked = True
                                       ' The export is left uncompressed so its folder and HTML
                                       ' page can be read directly.
                                       Ctl(Of CheckBox)(export, "CB_CompresserLeDossier").Checked = False
                                       Ctl(Of Button)(export, "Bt_RechercherFilm").PerformClick()
                                       ' The list closes after its message; after an error it stays open.
                                       Attendre(Function() messages.Count > 0)
                                       If export.Visible Then export.Close()
                                   End Sub)

                   Assert.StartsWith("Votre liste des films à bien été généré", messages.Single())
                   ' Single also checks that the desktop holds exactly one export folder.
                   Dim dossier As String = Directory.GetDirectories(BUREAU, "DivX Manager - Liste des films de *").Single()
                   Dim page As String = File.ReadAllText(Directory.GetFiles(dossier, "*.html").Single())
                   Assert.Contains("<strong>Brazil (Science fiction)</strong>", page)
                   Assert.Contains("Terry Gilliam, 1985 (Avec: Jonathan Pryce, Robert De Niro, Kim Greist)", page)
                   Assert.DoesNotContain("Heat", page)
                   ' The cover is referenced relative to the page, under Collections, and named by
                   ' the film's UUID.
                   Assert.Contains("src=""Collections/" & Fiche("Brazil.avi").UUID & ".png""", page)
                   Assert.True(File.Exists(dossier & "/Collections/" & Fiche("Brazil.avi").UUID & ".png"))
               End Sub)
    End Sub

    <Fact>
    Public Sub LeRapportContientLaVersionEtLesFiches()
        ' The report is written on the desktop, which a user's home has (a fresh one has not).
        Directory.CreateDirectory(BUREAU)
        Lancer(Sub(fenetre)
                   ' The report menu item is reached as a non-public property and clicked without
                   ' opening the menu.
                   CType(GetType(DivXManager).GetProperty("GénérerUnRapportSurDivXManagerToolStripMenuItem", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(fenetre, Nothing), ToolStripMenuItem).PerformClick()
                   Attendre(Function() messages.Count > 0)
                   Assert.StartsWith("Le rapport de DivX Manager à bien été généré", messages.Single())
               End Sub)

        Dim lu As String = HOME_TEST & "\rapport"
        ' The report archive contains a second archive, DB_FILMS.dmdb, which is unpacked next.
        ' Heat's record inside it must match the record on disk.
        Zip.decompression(lu, Directory.GetFiles(BUREAU, "Report_DivX_Manager_*.dmdb").Single())
        Assert.Equal("DM Version: 5.0.1", File.ReadAllText(lu & "\REPORT\DM_Infos.txt"))
        Zip.decompression(lu, lu & "\REPORT\DB_FILMS.dmdb")
        Dim fiche As String = fiches("Heat.avi")
        Assert.Equal(File.ReadAllText(fiche), File.ReadAllText(lu & "\DB_FILMS\" & collection.GetUUID() & "\" & Path.GetFileName(fiche)))
    End Sub

End Class
