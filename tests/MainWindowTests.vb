Imports System.Reflection
Imports System.Windows.Forms

''' <summary>
''' The main window as the start opens it (Load, then Shown and the first load of the films), on
''' a collection of two films whose records are rewritten before each test.
''' </summary>
Public Class MainWindowTests
    Inherits DossierDeTest

    ''' <summary>
    ''' The collection is registered on this folder, and the first test finds its node in the tree
    ''' by comparing the node's tooltip with this path.
    ''' </summary>
    Private Shared ReadOnly DOSSIER_FILMS As String = HOME_TEST & "\fenetre"
    ''' <summary>
    ''' Being Shared, this outlives each test instance. It maps a film's name ("Alien", "Heat") to
    ''' the path of its record file, and when it is empty the collection and records still have to
    ''' be created.
    ''' </summary>
    Private Shared fiches As New Dictionary(Of String, String)

    ''' <summary>
    ''' xUnit builds a new instance for each test, so this runs before every test. The
    ''' CollectionManager is replaced each time, the collection and records are created only once,
    ''' and both records are rewritten each time so that a reading state changed by one test does
    ''' not carry into the next.
    ''' </summary>
    Public Sub New()
        DivXManager.CM = New CollectionManager()
        If fiches.Count = 0 Then
            Dim cf As New CollectionFilms("Disques Durs", True, DOSSIER_FILMS)
            DivXManager.CM.AddNewCollectionDB(cf)
            Directory.CreateDirectory(DOSSIER_FILMS)
            ' Each film needs its file on disk before CreateNewFilmDB makes a record from that
            ' path, and empty files are enough for that.
            For Each nom As String In {"Alien", "Heat"}
                File.WriteAllText(DOSSIER_FILMS & "\" & nom & ".avi", "")
                Film.CreateNewFilmDB(DOSSIER_FILMS & "\" & nom & ".avi", cf)
            Next
            ' Record files are named by UUID, so each one is reopened to key the map by its file
            ' name without ".avi".
            For Each fiche As String In Directory.GetFiles(Var.DIRECTORY_DB_FILMS & "\" & cf.GetUUID())
                fiches.Add(New Film(fiche).NomFichier.Replace(".avi", ""), fiche)
            Next
        End If
        ' Alien is seen and rated 4, while Heat is never seen and unrated, so the two differ under
        ' every grouping and in their state images.
        Ecrire("Alien", "Science fiction", "Ridley Scott", "1979", 4, Film.ETAT_LECTURE_VU)
        Ecrire("Heat", "Policier", "Michael Mann", "1995", 0, Film.ETAT_LECTURE_JAMAIS_VU)

        PreferencesSansQuestion()
    End Sub

    ''' <summary>
    ''' Opens the named record, overwrites its title, genre, director, year, rating and reading
    ''' state, and writes it back. Every other field keeps what the record already had.
    ''' </summary>
    Private Shared Sub Ecrire(nom As String, genre As String, realisateur As String, sortie As String, note As Integer, etat As Integer)
        Dim f As New Film(fiches(nom))
        f.NomAllocine = nom
        f.Genre = genre
        f.Realisateur = realisateur
        f.DateDeSortie = sortie
        f.NoteUser = note
        f.EtatLecture = etat
        f.WriteInformationsInDB()
    End Sub

    Private Shared Function Controle(Of T)(fenetre As DivXManager, nom As String) As T
        ' The window's controls are reached as non-public instance properties, looked up by name.
        ' A misspelled name makes GetProperty return Nothing, and the call then fails with a
        ' NullReferenceException.
        Return CType(GetType(DivXManager).GetProperty(nom, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(fenetre, Nothing), T)
    End Function

    ''' <summary>A list item holds its film's UUID, the name of its record.</summary>
    Private Shared Function Item(fenetre As DivXManager, nom As String) As ListViewItem
        ' Returns Nothing when the film is not listed, for example after a search has filtered it
        ' out, and throws if two items carry the same UUID.
        Return fenetre.LV_Films.Items.Cast(Of ListViewItem)().SingleOrDefault(Function(i) i.ToolTipText = Path.GetFileNameWithoutExtension(fiches(nom)))
    End Function

    Private Shared Sub Lancer(test As Action(Of DivXManager))
        Dim fenetre As DivXManager = InstanceParDefaut()
        fenetre.Show()
        ' Waits until both films are listed and the loading label is hidden, so that the first
        ' load started on Shown has finished before the test touches the list.
        Attendre(Function() fenetre.LV_Films.Items.Count >= 2 AndAlso Not Controle(Of Label)(fenetre, "L_ChargementTreeViewFilms").Visible)
        Try
            test(fenetre)
        Finally
            ' This is in Finally so that a failed assertion still closes the window. DoEvents then
            ' lets the close be processed before the next check runs.
            fenetre.Close()
            Application.DoEvents()
        End Try
        ' This line is reached only when the test body passed, because an exception from the body
        ' leaves the method through the Finally.
        Assert.False(File.Exists(Var.FILE_STARTUP))
    End Sub

    <Fact>
    Public Sub LesFilmsSontListesDansLArbreEtRegroupesSelonChaqueTypeEtMode()
        Lancer(Sub(fenetre)
                   Assert.Contains(Controle(Of TreeView)(fenetre, "TV_ArbreFilms").Nodes.Cast(Of TreeNode)(), Function(n) n.ToolTipText = DOSSIER_FILMS)
                   ' The window opens with the list grouped by genre.
                   Assert.Equal("Science fiction", Item(fenetre, "Alien").Group.Header)

                   ' These are Alien's expected headers: a rating of 4 gives "4 étoiles" and
                   ' ETAT_LECTURE_VU gives "Déjà vu". Genre comes last, which returns the list to
                   ' the grouping it started with.
                   Dim attendus As New Dictionary(Of String, String) From {
                       {"ParRéalisateursToolStripMenuItem", "Ridley Scott"},
                       {"ParNotationToolStripMenuItem", "4 étoiles"},
                       {"ParDateDeSortieToolStripMenuItem", "1979"},
                       {"ParDateDimportationToolStripMenuItem", Film.DATE_IMPORTATION_AUJOURDHUI},
                       {"ParÉtatDeLectureToolStripMenuItem", "Déjà vu"},
                       {"ParGenreToolStripMenuItem", "Science fiction"}}
                   For Each menu In attendus
                       Controle(Of ToolStripMenuItem)(fenetre, menu.Key).PerformClick()
                       Assert.Equal(menu.Value, Item(fenetre, "Alien").Group.Header)
                       ' One group per name, however many films it holds.
                       Assert.Equal(fenetre.LV_Films.Groups.Cast(Of ListViewGroup)().Select(Function(g) g.Header).Distinct().Count(), fenetre.LV_Films.Groups.Count)
                       ' Every grouping turns group display on, and only list mode turns it off
                       ' again.
                       Assert.True(fenetre.LV_Films.ShowGroups)
                   Next
                   Controle(Of ToolStripMenuItem)(fenetre, "EnListeToolStripMenuItem").PerformClick()
                   Assert.False(fenetre.LV_Films.ShowGroups)

                   ' Covers: one image per film; reading state: the four images, indexed by the state.
                   Controle(Of ToolStripMenuItem)(fenetre, "DivXCoverToolStripMenuItem").PerformClick()
                   Assert.Equal(View.LargeIcon, fenetre.LV_Films.View)
                   ' There is one cover per listed item, so two films give two images.
                   Assert.Equal(fenetre.LV_Films.Items.Count, fenetre.LV_Films.LargeImageList.Images.Count)
                   Controle(Of ToolStripMenuItem)(fenetre, "EtatDeLectureToolStripMenuItem").PerformClick()
                   Assert.Equal(4, fenetre.LV_Films.LargeImageList.Images.Count)
                   ' For example, Alien's index is the value of ETAT_LECTURE_VU and Heat's is the
                   ' value of ETAT_LECTURE_JAMAIS_VU.
                   Assert.Equal(Film.ETAT_LECTURE_VU, Item(fenetre, "Alien").ImageIndex)
                   Assert.Equal(Film.ETAT_LECTURE_JAMAIS_VU, Item(fenetre, "Heat").ImageIndex)
               End Sub)
    End Sub

    <Fact>
    Public Sub UnChangementDEtatDeLectureEstEnregistreDansLaFiche()
        Lancer(Sub(fenetre)
                   ' Only Heat is selected, so the menu changes only Heat's record, and the check
                   ' on Alien confirms its record stayed untouched.
                   Item(fenetre, "Heat").Selected = True
                   Controle(Of ToolStripMenuItem)(fenetre, "CommencéToolStripMenuItem").PerformClick()
                   ' A new Film reads the record again from disk, so this proves the change was
                   ' written to the file.
                   Assert.Equal(Film.ETAT_LECTURE_COMMENCE, New Film(fiches("Heat")).EtatLecture)
                   Assert.Equal(Film.ETAT_LECTURE_COMMENCE, Item(fenetre, "Heat").ImageIndex)
                   Assert.Equal(Film.ETAT_LECTURE_VU, New Film(fiches("Alien")).EtatLecture)
               End Sub)
    End Sub

    <Fact>
    Public Sub LEtatDeLectureChoisiApresLaLectureChangeLImageDuFilmDansLaListe()
        Lancer(Sub(fenetre)
                   ' PlayFilm is never shown. Its private combo box and Validate handler are
                   ' reached by reflection, and choosing index 0 ends up as ETAT_LECTURE_VU both
                   ' in the record and in the open window's image.
                   Dim lecture As New PlayFilm(New Film(fiches("Heat")))
                   GetType(PlayFilm).GetField("_CB_EtatLecture", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(lecture).SelectedIndex = 0
                   GetType(PlayFilm).GetMethod("Bt_Valider_Click", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(lecture, {Nothing, EventArgs.Empty})
                   Assert.Equal(Film.ETAT_LECTURE_VU, New Film(fiches("Heat")).EtatLecture)
                   Assert.Equal(Film.ETAT_LECTURE_VU, Item(fenetre, "Heat").ImageIndex)
               End Sub)
    End Sub

    <Fact>
    Public Sub LaRechercheRapideTrouveLeFilm()
        Lancer(Sub(fenetre)
                   Dim recherche As TextBox = Controle(Of TextBox)(fenetre, "TB_Search")
                   Assert.Contains("Michael Mann", recherche.AutoCompleteCustomSource.Cast(Of String)())
                   ' Lowercase "mann" is matched against the director's name, which is the only
                   ' field of Heat that contains it.
                   recherche.Text = "mann"
                   ' OnKeyDown is protected on Control. Invoking it raises KeyDown as a real Enter
                   ' key press would, and that press starts the search.
                   GetType(Control).GetMethod("OnKeyDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(recherche, {New KeyEventArgs(Keys.Enter)})
                   Assert.Equal("Heat", Item(fenetre, "Heat").Text)
                   Assert.Null(Item(fenetre, "Alien"))
               End Sub)
    End Sub

    <Fact>
    Public Sub LaRechercheAutomatiqueDesFilmsChoisisOuvreUneFenetreASaMesure()
        Lancer(Sub(fenetre)
                   Item(fenetre, "Alien").Selected = True
                   ' With two films selected, the window is sized for two entries, 349 + 169 =
                   ' 518, which is checked below.
                   Item(fenetre, "Heat").Selected = True
                   ' The pointer away from the window's films, whose hover opens their popups.
                   Cursor.Position = New Drawing.Point(1200, 900)
                   Dim recherche As New RechercheAutomatiqueInformationsFilms(fenetre, True)
                   Dim hauteur As Integer
                   Dim imageRemplacee As Exception = Nothing
                   ' ShowDialog blocks until the window closes, so the checks run in the Shown
                   ' handler, and that handler closes the window itself.
                   AddHandler recherche.Shown, Sub()
                                                   ' 349, and 169 for the second film.
                                                   hauteur = recherche.Height
                                                   ' Each frame of the search animation releases the picture it replaces.
                                                   Dim animation As PictureBox = CType(recherche.Controls.Find("PB_ImageRecherche", True)(0), PictureBox)
                                                   Attendre(Function() animation.Image IsNot Nothing)
                                                   Dim premiere As Drawing.Image = animation.Image
                                                   Attendre(Function() animation.Image IsNot premiere)
                                                   ' After the replaced image has been disposed,
                                                   ' reading its Width throws ArgumentException.
                                                   ' Record.Exception captures that exception instead
                                                   ' of letting it fail the handler.
                                                   imageRemplacee = Record.Exception(Function() premiere.Width)
                                                   ' Closing waits for the private isSearchEnd flag, so
                                                   ' the search finishes both films before the window
                                                   ' closes.
                                                   Attendre(Function() CBool(GetType(RechercheAutomatiqueInformationsFilms).GetField("isSearchEnd", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(recherche)))
                                                   recherche.Close()
                                               End Sub
                   recherche.ShowDialog()
                   Assert.Equal(518, hauteur)
                   Assert.IsType(Of ArgumentException)(imageRemplacee)
               End Sub)
    End Sub

End Class
