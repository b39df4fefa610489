' Finds up to three films in the shared collection that resemble a given film, and shows them with
' their cover, details and star rating. The constructor creates the form's handle, stores the
' source film and starts a worker thread, then blocks on a modal progress dialog. The worker
' scores every other film, picks the top three, and marshals display, closing of the dialog and
' the final reveal or "nothing found" message back through Invoke. The three filmTrouve fields are
' written by the worker and then read by the display and by the play, hover and actor handlers.
#Region "Imports"

Imports System.IO
Imports System.Collections.ObjectModel


#End Region
Public Class RechercheFilmSimilaire

    'Objet pour attendre pendant la recherche
    Dim pd_wait As ProgressDialog = New ProgressDialog("")

    'Collection de tous les films de l'appli
    Dim allFilms As Collection(Of Film) = DivXManager.films

    'Film reçu en paramètre
    Private filmMaster As Film

    'Les films trouvés
    Dim filmTrouve1 As Film = Nothing
    Dim filmTrouve2 As Film = Nothing
    Dim filmTrouve3 As Film = Nothing

    'Objet détails film
    Dim PD_showActor As ShowActors

    Private Sub RechercheFilmSimilaire_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' This static setting is process-wide. It turns off the cross-thread check for every
        ' control of the application.
        Control.CheckForIllegalCrossThreadCalls = False
    End Sub

    ''' <summary>
    ''' Only slots that received a film got a cover bitmap from DisplayResults, so only those are
    ''' released.
    ''' </summary>
    Private Sub RechercheFilmSimilaire_FormClosed(ByVal sender As System.Object, ByVal e As FormClosedEventArgs) Handles MyBase.FormClosed
        If filmTrouve1 IsNot Nothing Then LibererJaquette(Me.P_JaquetteF1)
        If filmTrouve2 IsNot Nothing Then LibererJaquette(Me.P_JaquetteF2)
        If filmTrouve3 IsNot Nothing Then LibererJaquette(Me.P_JaquetteF3)
    End Sub

    ''' <summary>
    ''' The image is detached before being disposed so the control never paints a disposed bitmap.
    ''' </summary>
    Private Sub LibererJaquette(ByVal p As Control)
        Dim img As Image = p.BackgroundImage
        p.BackgroundImage = Nothing
        If img IsNot Nothing Then img.Dispose()
    End Sub

    ''' <summary>
    ''' The constructor does not return until the progress dialog is closed, which happens after the
    ''' search finishes.
    ''' </summary>
    Public Sub New(ByVal filmMaster As Film)

        ' Cet appel est requis par le concepteur.
        InitializeComponent()

        ' Ajoutez une initialisation quelconque après l'appel InitializeComponent().
        Try : Me.CreateHandle() : Catch ex As Exception : End Try


        ' Forcing the handle here lets the worker thread call Invoke on this form before it has
        ' been shown; the empty Catch ignores a failure to create it.
        Me.filmMaster = filmMaster

        'Lancement de la recherche
        Me.SearchFilmsSimilaires_thread()
    End Sub

    '''--------------------------------------------------------
    ''' <summary>
    ''' Procédure permettant d'afficher une note(en étoile) sur un film
    ''' </summary>
    ''' <param name="Note">Note du film(entre 1 et 5)</param>
    ''' <param name="P_Note1">Etoile numéro 1</param>
    ''' <param name="P_Note2">Etoile numéro 2</param>
    ''' <param name="P_Note3">Etoile numéro 3</param>
    ''' <param name="P_Note4">Etoile numéro 4</param>
    ''' <param name="P_Note5">Etoile numéro 5</param>
    ''' <remarks></remarks>
    '''--------------------------------------------------------
    Public Sub AfficheNote_Etoile(ByVal Note As Integer, ByRef P_Note1 As Panel, ByRef P_Note2 As Panel, ByRef P_Note3 As Panel, ByRef P_Note4 As Panel, ByRef P_Note5 As Panel)
        ' All five stars are reset to the Etoile1 image first, so a note of 0 or outside 1 to 5
        ' matches no case and leaves every star in that state.
        P_Note1.BackgroundImage = My.Resources.Etoile1
        P_Note2.BackgroundImage = My.Resources.Etoile1
        P_Note3.BackgroundImage = My.Resources.Etoile1
        P_Note4.BackgroundImage = My.Resources.Etoile1
        P_Note5.BackgroundImage = My.Resources.Etoile1

        ' Each case fills the first N stars with Etoile; for example a note of 3 sets stars 1 to 3
        ' and leaves 4 and 5 as Etoile1.
        Select Case Note
            Case 1 To 1
                P_Note1.BackgroundImage = My.Resources.Etoile
            Case 2 To 2
                P_Note1.BackgroundImage = My.Resources.Etoile
                P_Note2.BackgroundImage = My.Resources.Etoile
            Case 3 To 3
                P_Note1.BackgroundImage = My.Resources.Etoile
                P_Note2.BackgroundImage = My.Resources.Etoile
                P_Note3.BackgroundImage = My.Resources.Etoile
            Case 4 To 4
                P_Note1.BackgroundImage = My.Resources.Etoile
                P_Note2.BackgroundImage = My.Resources.Etoile
                P_Note3.BackgroundImage = My.Resources.Etoile
                P_Note4.BackgroundImage = My.Resources.Etoile
            Case 5 To 5
                P_Note1.BackgroundImage = My.Resources.Etoile
                P_Note2.BackgroundImage = My.Resources.Etoile
                P_Note3.BackgroundImage = My.Resources.Etoile
                P_Note4.BackgroundImage = My.Resources.Etoile
                P_Note5.BackgroundImage = My.Resources.Etoile
        End Select
    End Sub


    '''--------------------------------------------------------
    ''' <summary>
    ''' Affichage des films similaires trouvés
    ''' </summary>
    ''' <remarks></remarks>
    '''--------------------------------------------------------
    Private Sub DisplayResults()
        ' Runs on the UI thread through Invoke. Each filled slot gets a copy of its cover as a new
        ' Bitmap, which LibererJaquette disposes when the form closes.
        If Not filmTrouve1 Is Nothing Then
            'Jaquette du film
            Me.P_JaquetteF1.BackgroundImage = New Bitmap(filmTrouve1.GetJaquette)
            Me.L_ActeursFilmF1.Text = filmTrouve1.Acteurs
            Me.L_AnneeFilmF1.Text = filmTrouve1.DateDeSortie
            Me.L_GenreFilmF1.Text = filmTrouve1.Genre
            ' The string "inconnu" marks a missing value, so the file name stands in for an
            ' unknown title.
            If filmTrouve1.NomAllocine <> "inconnu" Then
                Me.L_NomFilmF1.Text = filmTrouve1.NomAllocine
            Else
                Me.L_NomFilmF1.Text = filmTrouve1.NomFichier
            End If
            Me.L_RealisateurFilmF1.Text = filmTrouve1.Realisateur
            'Affichage des étoiles
            If filmTrouve1.NoteUser = 0 Then
                Me.AfficheNote_Etoile(filmTrouve1.NoteAllocine, Me.P_Note1F1, Me.P_Note2F1, Me.P_Note3F1, Me.P_Note4F1, Me.P_Note5F1)
            Else
                Me.AfficheNote_Etoile(filmTrouve1.NoteUser, Me.P_Note1F1, Me.P_Note2F1, Me.P_Note3F1, Me.P_Note4F1, Me.P_Note5F1)
            End If
            'Durée du film
            Me.L_DureeFilmF1.Text = filmTrouve1.Duree
        End If
        If Not filmTrouve2 Is Nothing Then
            'Jaquette du film
            Me.P_JaquetteF2.BackgroundImage = New Bitmap(filmTrouve2.GetJaquette)
            Me.L_ActeursFilmF2.Text = filmTrouve2.Acteurs
            Me.L_AnneeFilmF2.Text = filmTrouve2.DateDeSortie
            Me.L_GenreFilmF2.Text = filmTrouve2.Genre
            If filmTrouve2.NomAllocine <> "inconnu" Then
                Me.L_NomFilmF2.Text = filmTrouve2.NomAllocine
            Else
                Me.L_NomFilmF2.Text = filmTrouve2.NomFichier
            End If
            Me.L_RealisateurFilmF2.Text = filmTrouve2.Realisateur
            'Affichage des étoiles
            If filmTrouve2.NoteUser = 0 Then
                Me.AfficheNote_Etoile(filmTrouve2.NoteAllocine, Me.P_Note1F2, Me.P_Note2F2, Me.P_Note3F2, Me.P_Note4F2, Me.P_Note5F2)
            Else
                Me.AfficheNote_Etoile(filmTrouve2.NoteUser, Me.P_Note1F2, Me.P_Note2F2, Me.P_Note3F2, Me.P_Note4F2, Me.P_Note5F2)
            End If
            'Durée du film
            Me.L_DureeFilmF2.Text = filmTrouve2.Duree
        End If
        If Not filmTrouve3 Is Nothing Then
            'Jaquette du film
            Me.P_JaquetteF3.BackgroundImage = New Bitmap(filmTrouve3.GetJaquette)
            Me.L_ActeursFilmF3.Text = filmTrouve3.Acteurs
            Me.L_AnneeFilmF3.Text = filmTrouve3.DateDeSortie
            Me.L_GenreFilmF3.Text = filmTrouve3.Genre
            If filmTrouve3.NomAllocine <> "inconnu" Then
                Me.L_NomFilmF3.Text = filmTrouve3.NomAllocine
            Else
                Me.L_NomFilmF3.Text = filmTrouve3.NomFichier
            End If
            Me.L_RealisateurFilmF3.Text = filmTrouve3.Realisateur
            'Affichage des étoiles
            If filmTrouve3.NoteUser = 0 Then
                Me.AfficheNote_Etoile(filmTrouve3.NoteAllocine, Me.P_Note1F3, Me.P_Note2F3, Me.P_Note3F3, Me.P_Note4F3, Me.P_Note5F3)
            Else
                Me.AfficheNote_Etoile(filmTrouve3.NoteUser, Me.P_Note1F3, Me.P_Note2F3, Me.P_Note3F3, Me.P_Note4F3, Me.P_Note5F3)
            End If
            'Durée du film
            Me.L_DureeFilmF3.Text = filmTrouve3.Duree

        End If
        ' The height shows only the rows in use: 226 for one film, 404 for two and 580 for three,
        ' since the slots are filled in order.
        If filmTrouve2 Is Nothing Then
            Me.Height = 226
        ElseIf filmTrouve3 Is Nothing Then
            Me.Height = 404
        Else : Me.Height = 580
        End If
        Me.CenterToScreen()
    End Sub


    '''--------------------------------------------------------
    ''' <summary>
    ''' Algorithme de recherche de films similaire
    ''' </summary>
    ''' <remarks></remarks>
    '''--------------------------------------------------------
    Private Sub SearchFilmsSimilaires()
        ' The two collections are parallel: the score at index y belongs to the candidate at index
        ' y.
        Dim films_candidats As Collection(Of Film) = New Collection(Of Film)
        Dim notesCandidats As Collection(Of Integer) = New Collection(Of Integer)

        Dim acteursMaster As String = filmMaster.Acteurs
        ' Actor names are split on commas and trimmed of spaces so they can be compared as whole
        ' names.
        Dim nomsActeursMaster As String() = acteursMaster.Split(","c).Select(Function(a) a.TrimStart(" ").TrimEnd(" ")).ToArray()
        Dim genreMaster As String = filmMaster.Genre
        Dim realisateurMaster As String = filmMaster.Realisateur

        For Each film As Film In allFilms
            ' The source film is recognised by its path and is never its own match.
            If film.Path = filmMaster.Path Then Continue For 'Ce film est la source


            'Création de la note de similitude
            Dim noteSimilitude As Integer = 0


            ' Candidate fields equal to "inconnu" are skipped; a source field of "inconnu" cannot
            ' equal a known candidate value, so it earns nothing either.
            If film.Genre <> "inconnu" Then
                If film.Genre = genreMaster Then noteSimilitude += 1
            End If

            If film.Realisateur <> "inconnu" Then
                If film.Realisateur = realisateurMaster Then noteSimilitude += 1
            End If

            If film.Acteurs <> "inconnu" Then
                Dim listActeurs() As String = film.Acteurs.Split(",")
                Dim name As String

                For i As Integer = 0 To listActeurs.Length - 1
                    ' The match compares the whole name with each actor of the source film. An
                    ' empty entry, such as one left by a trailing comma, does not count.
                    name = listActeurs(i).TrimStart(" ").TrimEnd(" ")
                    If name <> "" AndAlso nomsActeursMaster.Contains(name) Then noteSimilitude += 1
                Next
            End If

            ' The unseen bonus is only added once the film has scored on some other point, so
            ' being unwatched alone never makes a candidate. Example: same genre, one shared
            ' actor, another director, not a favourite and not yet seen gives 1 + 1 + 1 = 3.
            If film.Favoris = True Then noteSimilitude += 1
            If noteSimilitude > 0 Then
                If film.EtatLecture <> Film.ETAT_LECTURE_VU Then noteSimilitude += 1
            End If

            If noteSimilitude > 0 Then
                films_candidats.Add(film)
                notesCandidats.Add(noteSimilitude)
            End If
        Next

        ' Each of the three passes takes the highest remaining score, picks the first candidate
        ' holding it and sets that score to 0 so later passes skip it. With scores 2, 4, 4 the
        ' picks are the second, third and first candidates.
        If notesCandidats.Count > 0 Then
            'On choisi les gagnants (3 maximum)
            For i As Integer = 1 To 3
                'Recherche du max
                Dim max As Integer = notesCandidats.Max
                For y As Integer = 0 To notesCandidats.Count - 1
                    ' Once every score has been used, the maximum is 0 and nothing more is
                    ' assigned, so with fewer than three candidates the remaining slots stay
                    ' Nothing.
                    If notesCandidats(y) = max And max <> 0 Then
                        Select Case i
                            Case 1
                                filmTrouve1 = films_candidats(y)
                            Case 2
                                filmTrouve2 = films_candidats(y)
                            Case 3
                                filmTrouve3 = films_candidats(y)
                        End Select

                        notesCandidats(y) = 0
                        Exit For
                    End If
                Next
            Next

            'Afficher les résultats
            Me.Invoke(New MethodInvoker(AddressOf Me.DisplayResults))
        End If

        ' The worker waits until the progress dialog's handle exists, since the dialog may still
        ' be opening on the UI thread when the search ends.
        While pd_wait Is Nothing Or pd_wait.Created = False
            Threading.Thread.Sleep(1)
        End While
        ' Closing the dialog releases the ShowDialog call in the constructor.
        pd_wait.ForceClose()

        Me.Invoke(New MethodInvoker(AddressOf Me.Refresh))


        ' With no film in any slot the user gets a message and the form closes; otherwise the form
        ' is made fully opaque.
        If filmTrouve1 Is Nothing And filmTrouve2 Is Nothing And filmTrouve3 Is Nothing Then
            Me.Invoke(New MethodInvoker(AddressOf Me.ShowMessageNoFilmFound))
        Else
            Me.Invoke(New MethodInvoker(AddressOf Me.AfficherFenetre))
        End If
    End Sub

    Private Sub AfficherFenetre()
        ' Called through Invoke from the worker once results are displayed.
        Me.Opacity = 1
    End Sub

    Private Sub ShowMessageNoFilmFound()
        MessageBox.Show("DivX Manager n'a trouvé aucun film similaire." & vbCrLf & "Avez-vous recherché les informations sur tous vos films ?", " ", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        ' Closing here ends the form without it ever being shown with results.
        Me.Close()
    End Sub

    Private Sub SearchFilmsSimilaires_thread()
        ' The search runs off the UI thread so the modal dialog below can be shown and stay
        ' responsive while it runs.
        Dim t_search_similaires As Threading.Thread = New Threading.Thread(AddressOf SearchFilmsSimilaires)
        t_search_similaires.Priority = System.Threading.ThreadPriority.Highest
        t_search_similaires.Start()
        ' The thread is started before this assignment, so the worker's wait loop is what makes
        ' sure it closes this dialog rather than the placeholder.
        pd_wait = New ProgressDialog("DivX Manager s'active à rechercher des films similaires...")
        pd_wait.ShowDialog()
    End Sub


#Region "Lancer le film trouvé"
    ''' <summary>
    ''' An empty slot ignores the click. The form is made fully transparent while the modal player
    ''' is open, then closes once the player returns.
    ''' </summary>
    Private Sub P_PlayFilm1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles P_PlayFilm1.Click
        If filmTrouve1 Is Nothing Then Exit Sub

        Me.Opacity = 0
        Dim PD_playFilm As New PlayFilm(filmTrouve1)
        PD_playFilm.ShowDialog()
        Me.Close()
    End Sub
    Private Sub P_PlayFilm2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles P_PlayFilm2.Click
        If filmTrouve2 Is Nothing Then Exit Sub

        Me.Opacity = 0
        Dim PD_playFilm As New PlayFilm(filmTrouve2)
        PD_playFilm.ShowDialog()
        Me.Close()
    End Sub
    Private Sub P_PlayFilm3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles P_PlayFilm3.Click
        If filmTrouve3 Is Nothing Then Exit Sub

        Me.Opacity = 0
        Dim PD_playFilm As New PlayFilm(filmTrouve3)
        PD_playFilm.ShowDialog()
        Me.Close()
    End Sub
#End Region

#Region "Information rapide sur le film"
    ''' <summary>
    ''' Each hover opens a new, non-modal quick-info window for the film in that slot; an empty slot
    ''' opens nothing.
    ''' </summary>
    Private Sub P_JaquetteF1_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles P_JaquetteF1.MouseHover
        If filmTrouve1 Is Nothing Then Exit Sub

        Dim InformationRapideFilm As InformationRapideFilm = New InformationRapideFilm(filmTrouve1)
        InformationRapideFilm.Show()
    End Sub
    Private Sub P_JaquetteF2_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles P_JaquetteF2.MouseHover
        If filmTrouve2 Is Nothing Then Exit Sub

        Dim InformationRapideFilm As InformationRapideFilm = New InformationRapideFilm(filmTrouve2)
        InformationRapideFilm.Show()
    End Sub
    Private Sub P_JaquetteF3_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles P_JaquetteF3.MouseHover
        If filmTrouve3 Is Nothing Then Exit Sub

        Dim InformationRapideFilm As InformationRapideFilm = New InformationRapideFilm(filmTrouve3)
        InformationRapideFilm.Show()
    End Sub
#End Region

#Region "Information rapide sur les acteurs"
    ''' <summary>
    ''' Enter opens an actor window for that slot's film and keeps it in PD_showActor so the
    ''' matching MouseLeave can close it.
    ''' </summary>
    Private Sub L_ActeursFilmF1_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles L_ActeursFilmF1.MouseEnter
        If Not PD_showActor Is Nothing Then PD_showActor = Nothing
        PD_showActor = New ShowActors(filmTrouve1)
        PD_showActor.Show()
    End Sub
    ''' <summary>
    ''' Closes the window stored by the matching MouseEnter.
    ''' </summary>
    Private Sub L_ActeursFilmF1_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles L_ActeursFilmF1.MouseLeave
        PD_showActor.Close()
    End Sub

    ''' <summary>
    ''' Same enter and leave pairing as the first row, for the second film.
    ''' </summary>
    Private Sub L_ActeursFilmF2_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles L_ActeursFilmF2.MouseEnter
        If Not PD_showActor Is Nothing Then PD_showActor = Nothing
        PD_showActor = New ShowActors(filmTrouve2)
        PD_showActor.Show()
    End Sub
    Private Sub L_ActeursFilmF2_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles L_ActeursFilmF2.MouseLeave
        PD_showActor.Close()
    End Sub

    ''' <summary>
    ''' Same enter and leave pairing as the first row, for the third film.
    ''' </summary>
    Private Sub L_ActeursFilmF3_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles L_ActeursFilmF3.MouseEnter
        If Not PD_showActor Is Nothing Then PD_showActor = Nothing
        PD_showActor = New ShowActors(filmTrouve3)
        PD_showActor.Show()
    End Sub
    Private Sub L_ActeursFilmF3_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles L_ActeursFilmF3.MouseLeave
        PD_showActor.Close()
    End Sub
#End Region

End Class
