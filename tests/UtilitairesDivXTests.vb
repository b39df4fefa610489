Imports System.Reflection
Imports System.Windows.Forms

''' <summary>
''' The Utilitaires menu of the main window as the start opens it (DivX Chooser, DivX Mentalist,
''' DivX Best-of, the random film, DivX TV), and the two searches of the web (the best films, the
''' DVD cover) through the stand-in web server, on a collection of seven films whose records are
''' rewritten before each test. The windows a job opens are answered in turn, as a user would,
''' once each is on screen and its wait dialog gone.
''' </summary>
Public Class UtilitairesDivXTests
    Inherits DossierDeTest
    Implements IDisposable

    Private Shared ReadOnly DOSSIER_FILMS As String = HOME_TEST & "\utilitaires"
    Private Shared cf As CollectionFilms
    Private Shared ReadOnly fiches As New Dictionary(Of String, String)
    Private Shared ReadOnly genres As New Dictionary(Of String, String)

    Private ReadOnly etapes As New Queue(Of KeyValuePair(Of Func(Of Form, Boolean), Action(Of Form)))
    Private ReadOnly messages As New List(Of String)
    Private ReadOnly imprevus As New List(Of String)
    Private WithEvents minuteur As New Timer With {.Interval = 50}

    Public Sub New()
        DivXManager.CM = New CollectionManager()
        If cf Is Nothing Then
            cf = New CollectionFilms("Disques Durs", True, DOSSIER_FILMS)
            DivXManager.CM.AddNewCollectionDB(cf)
            Directory.CreateDirectory(DOSSIER_FILMS)
        End If
        ' From the newest file to the oldest: DivX TV's "Nouveautés" are the six newest.
        Dim recent As String = CStr(Now.Year - 2)
        Ecrire("vernet", "Commissaire Vernet", "Policier", "Olivier Dancourt", "2011", Film.ETAT_LECTURE_VU, 0)
        Ecrire("pichon", "Les Vacances de Monsieur Pichon", "Comédie", "Alain Roux", "2010", Film.ETAT_LECTURE_VU, 0)
        Ecrire("nebuleuse", "Nébuleuse", "Science fiction", "Inès Delorme", recent, Film.ETAT_LECTURE_VU, 4)
        Ecrire("comete", "La Comète rousse", "Science fiction", "Inès Delorme", recent, Film.ETAT_LECTURE_JAMAIS_VU, 4)
        Ecrire("glacier", "Le Glacier", "Fantastique", "Inès Delorme", CStr(Now.Year - 1), Film.ETAT_LECTURE_JAMAIS_VU, 2)
        Ecrire("puits", "Le Puits", "Drame", "Paul Simon", CStr(Now.Year - 1), Film.ETAT_LECTURE_JAMAIS_VU, 4)
        Ecrire("vieux fort", "Le Vieux Fort", "Science fiction", "Jon Berg", "1979", Film.ETAT_LECTURE_JAMAIS_VU, 5)

        PreferencesSansQuestion()
        minuteur.Start()
    End Sub

    Private Shared Sub Ecrire(fichier As String, nom As String, genre As String, realisateur As String, sortie As String, etat As Integer, note As Integer)
        Dim chemin As String = DOSSIER_FILMS & "\" & fichier & ".avi"
        If Not fiches.ContainsKey(nom) Then
            File.WriteAllText(chemin, "")
            Film.CreateNewFilmDB(chemin, cf)
            fiches(nom) = Directory.GetFiles(Var.DIRECTORY_DB_FILMS & "\" & cf.GetUUID()).Single(Function(r) New Film(r).Path = chemin)
            genres(nom) = genre
        End If
        ' Under Mono the creation time (the import date) reads as the older of the change and
        ' write times.
        File.SetLastWriteTime(chemin, Now.AddHours(-fiches.Keys.ToList().IndexOf(nom) - 1))
        Dim f As New Film(fiches(nom))
        f.NomAllocine = nom
        f.Genre = genre
        f.Realisateur = realisateur
        f.DateDeSortie = sortie
        f.EtatLecture = etat
        f.NoteUser = note
        f.WriteInformationsInDB()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        minuteur.Dispose()
    End Sub

#Region "Acting on the windows"

    ''' <summary>Once the steps before it are done and a T is on screen and ready, acts on it.</summary>
    Private Sub Quand(Of T As Form)(pret As Func(Of T, Boolean), action As Action(Of T))
        etapes.Enqueue(New KeyValuePair(Of Func(Of Form, Boolean), Action(Of Form))(
                       Function(f) TypeOf f Is T AndAlso pret(CType(f, T)), Sub(f) action(CType(f, T))))
    End Sub

    ''' <summary>Answers the next message box and keeps its text.</summary>
    Private Sub Repondre(reponse As DialogResult)
        Quand(Of Form)(AddressOf EstUnMessage, Sub(f)
                                                   messages.Add(Texte(f))
                                                   f.DialogResult = reponse
                                               End Sub)
    End Sub

    Private Shared Function EstUnMessage(f As Form) As Boolean
        Return f.GetType().Name = "MessageBoxForm"
    End Function

    Private Shared Function Texte(message As Form) As String
        Return CStr(message.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(message))
    End Function

    ''' <summary>
    ''' The step acts from a timer of its own: Mono fires no tick of a timer inside its own tick,
    ''' and a window the action opens (a modal loop) is for the next step. A message box that no
    ''' step waits for is closed and kept, to fail the test.
    ''' </summary>
    Private Sub minuteur_Tick(sender As Object, e As EventArgs) Handles minuteur.Tick
        Dim ouvertes As List(Of Form) = Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Visible).ToList()
        ' A wait dialog up: its worker is still running.
        If ouvertes.Any(Function(f) TypeOf f Is ProgressDialog) Then Exit Sub
        Dim fenetre As Form = If(etapes.Count = 0, Nothing, ouvertes.FirstOrDefault(etapes.Peek().Key))
        If fenetre Is Nothing Then
            Dim imprevu As Form = ouvertes.FirstOrDefault(AddressOf EstUnMessage)
            If imprevu IsNot Nothing Then imprevus.Add(Texte(imprevu)) : imprevu.DialogResult = DialogResult.Cancel
            Exit Sub
        End If
        Dim action As Action(Of Form) = etapes.Dequeue().Value
        Dim unCoup As New Timer With {.Interval = 1}
        AddHandler unCoup.Tick, Sub()
                                    unCoup.Dispose()
                                    action(fenetre)
                                End Sub
        unCoup.Start()
    End Sub

    ''' <summary>Every window the job was to open has come, and no other message.</summary>
    Private Sub Termine()
        Assert.Empty(imprevus)
        Assert.Empty(etapes)
    End Sub

    Private Sub Montrer(ByVal dlg As Form, ByVal actionsUtilisateur As Action)
        AddHandler dlg.Shown, Sub() actionsUtilisateur()
        dlg.ShowDialog()
        Termine()
    End Sub

    ''' <summary>A control or menu item of a window, by its name.</summary>
    Private Shared Function Controle(Of T)(fenetre As Form, nom As String) As T
        Return CType(fenetre.GetType().GetProperty(nom, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(fenetre, Nothing), T)
    End Function

#End Region

#Region "The main window"

    ''' <summary>The window as the start opens it: the default instance, My.Forms.DivXManager.</summary>
    Private Sub Lancer(test As Action(Of DivXManager))
        Dim fenetre As DivXManager = InstanceParDefaut()
        fenetre.Show()
        Attendre(Function() Affiches(fenetre).Count = fiches.Count AndAlso Not Controle(Of Label)(fenetre, "L_ChargementTreeViewFilms").Visible)
        Try
            test(fenetre)
            Termine()
        Finally
            fenetre.Close()
            Application.DoEvents()
        End Try
    End Sub

    ''' <summary>The films of this collection that the main list shows, by name.</summary>
    Private Shared Function Affiches(fenetre As DivXManager) As String()
        Return fenetre.LV_Films.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text).Where(Function(n) fiches.ContainsKey(n)).OrderBy(Function(n) n).ToArray()
    End Function

    Private Shared Sub Ouvrir(fenetre As DivXManager, nom As String)
        Controle(Of ToolStripMenuItem)(fenetre, nom).PerformClick()
    End Sub

    ''' <summary>The quick search, as Enter in its box starts it.</summary>
    Private Shared Sub Chercher(fenetre As DivXManager, texte As String)
        Dim recherche As TextBox = Controle(Of TextBox)(fenetre, "TB_Search")
        recherche.Text = texte
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(recherche, {New KeyEventArgs(Keys.Enter)})
    End Sub

#End Region

    <Fact>
    Public Sub DivXChooserAfficheLesFilmsQuiRepondentATousLesCriteres()
        Lancer(Sub(fenetre)
                   Quand(Of DivXChooser)(Function(d) True,
                                         Sub(d)
                                             ' "L'irréel et tout ce qui est fantastique"; left as they
                                             ' open: never seen, recent, a good film.
                                             Controle(Of ComboBox)(d, "CB_GenresFilms").SelectedIndex = 7
                                             Controle(Of Button)(d, "Bt_RechercherFilm").PerformClick()
                                         End Sub)
                   Ouvrir(fenetre, "DivXChooserToolStripMenuItem")
                   ' Seen, too old, badly rated, a drama: left out.
                   Assert.Equal({"La Comète rousse"}, Affiches(fenetre))
               End Sub)
    End Sub

    <Fact>
    Public Sub DivXMentalistProposeLesFilmsProchesDesFilmsVusEtAfficheLesCoches()
        Lancer(Sub(fenetre)
                   Dim proposes As New Dictionary(Of String, String)
                   ' The list is filled on the window's thread, not on the search's.
                   Dim fils As New List(Of Threading.Thread)
                   Quand(Of DivXMentalist)(Function(d) True, Sub(d) AddHandler Controle(Of ListView)(d, "LV_FilmsPourcentage").Invalidated, Sub() fils.Add(Threading.Thread.CurrentThread))
                   ' Fewer than 50 films seen: a warning comes with the results.
                   Repondre(DialogResult.OK)
                   Quand(Of DivXMentalist)(Function(d) True,
                                           Sub(d)
                                               Dim liste As ListView = Controle(Of ListView)(d, "LV_FilmsPourcentage")
                                               For Each i As ListViewItem In liste.Items
                                                   proposes(i.SubItems(1).Text) = i.Text.Trim() & If(i.Checked, " coché", "")
                                               Next
                                               ' A film's popup closes once the pointer leaves.
                                               Dim popup As Form = Survoler(Of InformationRapideFilm)(liste, liste.Items(0))
                                               Attendre(Function() popup.Opacity = 1)
                                               Cursor.Position = New Drawing.Point(1200, 900)
                                               Attendre(Function() popup.IsDisposed)
                                               d.Close()
                                           End Sub)
                   ' "Show the ticked films in DivX Manager?"
                   Repondre(DialogResult.Yes)
                   Ouvrir(fenetre, "DivXMentalistToolStripMenuItem")

                   ' Genre, director and date of a seen film, and a very good rating, cap at 99; the
                   ' director alone (40) with a bad rating (-20) gives 20; nothing shared, nothing.
                   Assert.Equal("99% coché", proposes("La Comète rousse"))
                   Assert.Equal("99% coché", proposes("Le Vieux Fort"))
                   Assert.Equal("20%", proposes("Le Glacier"))
                   Assert.False(proposes.ContainsKey("Le Puits"))
                   Assert.All(fils, Sub(fil) Assert.Same(Threading.Thread.CurrentThread, fil))
                   Assert.Equal({"La Comète rousse", "Le Vieux Fort"}, Affiches(fenetre))
               End Sub)
    End Sub

    <Fact>
    Public Sub DivXBestOfClasseLesFilmsDesListesDuWebPuisRelitBestof()
        File.Delete(Var.FILE_MEILLEURS_FILMS)
        Lancer(Sub(fenetre)
                   Dim classes As New Dictionary(Of String, String)
                   Dim lire As Action(Of DivXBestOf) = Sub(d)
                                                           classes.Clear()
                                                           For Each i As ListViewItem In Controle(Of ListView)(d, "LV_Films").Items
                                                               classes(i.Text) = i.Group.Header
                                                           Next
                                                       End Sub
                   Dim resultats As Func(Of DivXBestOf, Boolean) = Function(d) Controle(Of Button)(d, "Bt_AfficherFilmsCoche").Visible
                   Quand(resultats, Sub(d)
                                        lire(d)
                                        ' The whole list fits in the grown window.
                                        Assert.True(Controle(Of Panel)(d, "P_ResultatMeilleursFilms").Bottom <= d.ClientSize.Height)
                                        Controle(Of Button)(d, "Bt_AfficherFilmsCoche").PerformClick()
                                    End Sub)
                   Ouvrir(fenetre, "DivXBestofToolStripMenuItem")

                   Assert.Equal("Classement: dernier bon film", classes("Classé 03: Commissaire Vernet"))
                   Assert.Equal("Classement: super film", classes("Classé 01: Les Vacances de Monsieur Pichon"))
                   Assert.Equal({"Commissaire Vernet", "Les Vacances de Monsieur Pichon"}, Affiches(fenetre))
                   Assert.Contains("3|Dernier bon film|Commissaire Vernet", File.ReadAllLines(Var.FILE_MEILLEURS_FILMS))

                   ' The saved list, when the user does not ask for its update.
                   File.WriteAllLines(Var.FILE_MEILLEURS_FILMS, {Now.ToString(), "7|Super film|Commissaire Vernet"})
                   Repondre(DialogResult.No)
                   Quand(resultats, Sub(d)
                                        lire(d)
                                        d.Close()
                                    End Sub)
                   Ouvrir(fenetre, "DivXBestofToolStripMenuItem")
                   Assert.Equal({"Classé 07: Commissaire Vernet"}, classes.Keys)
                   Assert.Equal("Classement: super film", classes("Classé 07: Commissaire Vernet"))
               End Sub)
    End Sub

    <Fact>
    Public Sub LeFilmAuHasardEstTireParmiLesFilmsAffiches()
        Lancer(Sub(fenetre)
                   Chercher(fenetre, "glacier")
                   Dim tires As New List(Of String)
                   Quand(Of LireFilmHasard)(Function(d) True,
                                            Sub(d)
                                                Dim devoilement As System.ComponentModel.BackgroundWorker = Controle(Of System.ComponentModel.BackgroundWorker)(d, "BW_ShowJaquette")
                                                For i As Integer = 1 To 10
                                                    tires.Add(Controle(Of Label)(d, "L_NomFilm").Text)
                                                    ' The cover's reveal is over: the button is enabled again.
                                                    Attendre(Function() Not devoilement.IsBusy)
                                                    Controle(Of Button)(d, "Bt_ActualiseFilms").PerformClick()
                                                Next
                                                Attendre(Function() Not devoilement.IsBusy)
                                                d.Close()
                                            End Sub)
                   Ouvrir(fenetre, "LireUnFilmAuHasardToolStripMenuItem")
                   Assert.Equal({"Le Glacier"}, tires.Distinct())
               End Sub)
    End Sub

    <Fact>
    Public Sub DivXTVRangeLesFilmsParGenreEtMontreLesSixNouveautes()
        Lancer(Sub(fenetre)
                   Chercher(fenetre, "utilitaires")
                   Dim groupes As New Dictionary(Of String, String)
                   Dim nouveautes As New List(Of String)
                   ' "Load only the films displayed?"
                   Repondre(DialogResult.Yes)
                   Quand(Of DivXTV)(Function(d) d.Opacity = 1,
                                    Sub(d)
                                        For Each i As ListViewItem In d.LV_Films.Items
                                            groupes(i.Text) = i.Group.Header
                                        Next
                                        For Each i As ListViewItem In d.LV_FilmsNew.Items
                                            nouveautes.Add(i.Text)
                                        Next
                                        d.Close()
                                    End Sub)
                   Ouvrir(fenetre, "DivXCinemaToolStripMenuItem")

                   Assert.Equal(genres.OrderBy(Function(g) g.Key), groupes.OrderBy(Function(g) g.Key))
                   ' The newest first; the oldest file is left out.
                   Assert.Equal(fiches.Keys.Take(6), nouveautes)
               End Sub)
    End Sub

    <Fact>
    Public Sub LesMeilleursFilmsDUnGenreSontLusSurInternet()
        Dim dlg As New RechercherMeilleurFilmsInternet()
        Dim liste As ListView = Controle(Of ListView)(dlg, "LV_MeilleursFilms")
        ' Fewer films than asked for.
        Repondre(DialogResult.OK)
        Montrer(dlg, Sub()
                         Controle(Of ComboBox)(dlg, "CB_GenreToSearch").SelectedItem = "Dernier bon film"
                         Controle(Of NumericUpDown)(dlg, "NUD_NbFilmToSearch").Value = 10
                         Controle(Of Button)(dlg, "Bt_Valider").PerformClick()
                         Attendre(Function() messages.Count = 1)
                         ' Grown to show its list.
                         Assert.Equal(514, dlg.Height)
                         dlg.Close()
                     End Sub)

        Assert.Equal({"1 Orbite basse", "2 La Maison du lac", "3 Commissaire Vernet"},
                     liste.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text.Trim() & " " & i.SubItems(1).Text))
        Assert.Equal("DivX Manager n'a trouvé que 3 meilleurs films pour ce genre.", messages(0))
    End Sub

    <Fact>
    Public Sub LaJaquetteDVDDUnFilmDeLaCollectionEstTrouveeSurInternet()
        DivXManager.films = DivXManager.CM.GetAllFilmsInDBForACollection(cf, True)
        Dim dlg As New RechercherJaquetteDVD()
        Dim jaquette As Panel = Controle(Of Panel)(dlg, "P_Jaquette")
        Dim format As String = ""
        ' The cover found is shown on the window's thread, not on the search's.
        Dim fils As New List(Of Threading.Thread)
        AddHandler jaquette.BackgroundImageChanged, Sub() fils.Add(Threading.Thread.CurrentThread)
        ' No cover for a film the search does not know.
        Repondre(DialogResult.OK)
        Montrer(dlg, Sub()
                         Controle(Of ComboBox)(dlg, "CB_ListeFilm").SelectedItem = "Commissaire Vernet"
                         Controle(Of Button)(dlg, "Bt_Valider").PerformClick()
                         ' Found: the dialog grows to show the save and print buttons.
                         Attendre(Function() dlg.Height = 483)
                         format = Controle(Of Label)(dlg, "L_Format").Text

                         Controle(Of TextBox)(dlg, "TB_FilmToSearch").Text = "Un film absent"
                         Controle(Of Button)(dlg, "Bt_Valider").PerformClick()
                         Attendre(Function() messages.Count = 1)
                         dlg.Close()
                     End Sub)

        Assert.Equal(New Drawing.Size(900, 600), jaquette.BackgroundImage.Size)
        Assert.Equal("Jaquette pour boitier normal", format)
        Assert.All(fils, Sub(fil) Assert.Same(Threading.Thread.CurrentThread, fil))
        Assert.Equal("DivX Manager n'a pas trouvé de jaquette DVD pour ce film.", messages(0))
    End Sub

End Class
