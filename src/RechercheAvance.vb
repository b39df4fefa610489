' Advanced film search form: each film in the shared DivXManager.films list is kept only if it
' passes every criterion the user filled in across the text boxes, combo boxes and star rating. On
' load, the genre and collection combo boxes and the text boxes' autocomplete lists are built from
' that same list. A search runs searchFilms on a second thread while the UI thread shows a modal
' ProgressDialog. The worker hands the matches to the DivXManager given to the constructor, waits
' until the dialog exists and closes it, then, on the UI thread, either reports that nothing was
' found or closes this form. noteToSearch holds the star filter, with 0 meaning no rating filter.
Imports System.Threading
Public Class RechercheAvance
    ''' <summary>
    ''' Cleared on load and at the start of each search, then handed to DM.DisplayTheseFilms, so it
    ''' still holds the last matches after the form closes.
    ''' </summary>
    Public searchFilmsResults As New Collections.ObjectModel.Collection(Of Film)
    ''' <summary>
    ''' Only a placeholder: searchFilms_thread replaces it with the dialog that is actually shown,
    ''' and the worker polls that dialog's Created flag.
    ''' </summary>
    Private pd_wait As New ProgressDialog("")
    ''' <summary>
    ''' Set by the star clicks to 1 to 5; 0 disables the rating criterion.
    ''' </summary>
    Private noteToSearch As Integer
    Private DM As DivXManager 'Objet DivXmanager de la class DivxManager

    ''' <summary>
    ''' Resets all five stars to Etoile1, then paints the first Note stars with Etoile; for example,
    ''' 3 lights P_Note1 to P_Note3, while 0 or any value outside 1 to 5 leaves every star reset.
    ''' </summary>
    Public Sub AfficheNoteUser_Etoile(ByVal Note As Integer)

        P_Note1.BackgroundImage = My.Resources.Etoile1
        P_Note2.BackgroundImage = My.Resources.Etoile1
        P_Note3.BackgroundImage = My.Resources.Etoile1
        P_Note4.BackgroundImage = My.Resources.Etoile1
        P_Note5.BackgroundImage = My.Resources.Etoile1
        Select Case Note
            Case 1
                P_Note1.BackgroundImage = My.Resources.Etoile
            Case 2
                P_Note1.BackgroundImage = My.Resources.Etoile
                P_Note2.BackgroundImage = My.Resources.Etoile
            Case 3
                P_Note1.BackgroundImage = My.Resources.Etoile
                P_Note2.BackgroundImage = My.Resources.Etoile
                P_Note3.BackgroundImage = My.Resources.Etoile
            Case 4
                P_Note1.BackgroundImage = My.Resources.Etoile
                P_Note2.BackgroundImage = My.Resources.Etoile
                P_Note3.BackgroundImage = My.Resources.Etoile
                P_Note4.BackgroundImage = My.Resources.Etoile
            Case 5
                P_Note1.BackgroundImage = My.Resources.Etoile
                P_Note2.BackgroundImage = My.Resources.Etoile
                P_Note3.BackgroundImage = My.Resources.Etoile
                P_Note4.BackgroundImage = My.Resources.Etoile
                P_Note5.BackgroundImage = My.Resources.Etoile
        End Select
    End Sub

#Region "Propriétés d'auto-completion des TextBoxs. Evite à l'utilisateur le fastidieux jeu des fautes d'orthographe."

    ''' <summary>
    ''' Each autocomplete helper builds a new list from DivXManager.films and replaces the box's
    ''' custom source; most of them skip the "inconnu" placeholder so it is never suggested.
    ''' </summary>
    Private Sub SetAutoCompletitionNomFilm(ByRef TB As TextBox)
        Dim lesInfos As New AutoCompleteStringCollection
        Dim oneFilm As Film

        For Each oneFilm In DivXManager.films
            If oneFilm.NomAllocine <> "inconnu" Then
                lesInfos.Add(oneFilm.NomAllocine)
            End If
        Next

        TB.AutoCompleteCustomSource = lesInfos
    End Sub
    Private Sub SetAutoCompletitionNomFichier(ByRef TB As TextBox)
        Dim lesInfos As New AutoCompleteStringCollection
        Dim oneFilm As Film

        ' File names are added with no "inconnu" check.
        For Each oneFilm In DivXManager.films
            lesInfos.Add(oneFilm.NomFichier)
        Next

        TB.AutoCompleteCustomSource = lesInfos
    End Sub
    Private Sub SetAutoCompletitionAnnee(ByRef TB As TextBox)
        Dim lesInfos As New AutoCompleteStringCollection
        Dim oneFilm As Film

        For Each oneFilm In DivXManager.films
            If oneFilm.DateDeSortie <> "inconnu" Then lesInfos.Add(oneFilm.DateDeSortie)
        Next

        TB.AutoCompleteCustomSource = lesInfos
    End Sub
    Private Sub SetAutoCompletitionActeurs(ByRef TB As TextBox)
        Dim lesInfos As New AutoCompleteStringCollection
        Dim oneFilm As Film

        For Each oneFilm In DivXManager.films
            Dim loc_Strings As String
            If oneFilm.Acteurs <> "inconnu" Then
                ' Example: "A, B,C" contains ", ", so it splits on commas into "A", " B", "C", and
                ' the leading space is stripped to give A, B and C; "A,B" lacks ", " and is added
                ' whole.
                If oneFilm.Acteurs.Contains(", ") Then
                    For Each loc_Strings In oneFilm.Acteurs.Split(","c)
                        If loc_Strings.StartsWith(" ") Then
                            loc_Strings = loc_Strings.Remove(0, 1)
                        End If
                        lesInfos.Add(loc_Strings)
                    Next
                Else
                    lesInfos.Add(oneFilm.Acteurs)
                End If
            End If
        Next

        TB.AutoCompleteCustomSource = lesInfos
    End Sub
    Private Sub SetAutoCompletitionRealisateurs(ByRef TB As TextBox)
        Dim lesInfos As New AutoCompleteStringCollection
        Dim oneFilm As Film

        For Each oneFilm In DivXManager.films
            If oneFilm.Realisateur <> "inconnu" Then
                lesInfos.Add(oneFilm.Realisateur)
            End If
        Next

        TB.AutoCompleteCustomSource = lesInfos
    End Sub
    Private Sub SetAutoCompletitionNationalite(ByRef TB As TextBox)
        Dim lesInfos As New AutoCompleteStringCollection
        Dim oneFilm As Film

        For Each oneFilm In DivXManager.films
            If oneFilm.Nationalite <> "inconnu" Then
                lesInfos.Add(oneFilm.Nationalite)
            End If
        Next

        TB.AutoCompleteCustomSource = lesInfos
    End Sub

#End Region

    ''' <summary>
    ''' Start must come before ShowDialog because ShowDialog blocks the UI thread until the worker
    ''' calls ForceClose; the worker can finish filtering before the dialog exists, which is why it
    ''' polls Created.
    ''' </summary>
    Private Sub searchFilms_thread()
        'Lance un nouveau thread pour eviter de figer l'UI
        Dim mythread As New Thread(AddressOf searchFilms)
        mythread.Priority = ThreadPriority.Highest
        mythread.Start()

        pd_wait = New ProgressDialog("Recherche de films en cours...")
        pd_wait.ShowDialog()
    End Sub

    ''' <summary>
    ''' Criteria are checked in a fixed order and the loop moves to the next film at the first one
    ''' that fails; an empty text box or a combo with SelectedIndex -1 skips its criterion. Each
    ''' test sits in an empty Catch, so a comparison that throws, for instance on a Nothing field,
    ''' lets the film through that criterion.
    ''' </summary>
    Private Sub searchFilms()
        searchFilmsResults.Clear()

        Dim oneFilm As Film
        For Each oneFilm In DivXManager.films

            'Le champ de texte contient qqch?
            If TB_NomFilm.Text <> "" Then
                Try
                    If Not oneFilm.NomAllocine.ToLower.Contains(TB_NomFilm.Text.ToLower) Then
                        Continue For
                    End If
                Catch ex As Exception
                End Try
            End If
            If TB_NomFichier.Text <> "" Then
                Try
                    If Not oneFilm.NomFichier.ToLower.Contains(TB_NomFichier.Text.ToLower) Then
                        Continue For
                    End If
                Catch ex As Exception
                End Try
            End If

            ' Le champ "Collection" est il activé? le film appartient il  à la collection demandée?
            If CB_Collection.SelectedIndex <> -1 Then
                Try
                    ' Exact, case-sensitive match on the collection path.
                    If oneFilm.PathCollection <> CB_Collection.SelectedItem.ToString Then Continue For
                Catch ex As Exception
                End Try
            End If
            'Le genre du film correspond il à celui demandé?
            If CB_Genre.SelectedIndex <> -1 Then
                Try
                    ' Whole-value match on the genre, ignoring case, unlike the substring tests
                    ' used for the text boxes.
                    If oneFilm.Genre.ToLower <> CB_Genre.SelectedItem.ToString.ToLower Then Continue For
                Catch ex As Exception
                End Try
            End If

            'Le film a t'il l'état de lecture demandé?
            If CB_EtatLecture.SelectedIndex <> -1 Then
                Try
                    ' Compares the film's state with the combo's index, so the combo items must be
                    ' listed in the order of the EtatLecture values.
                    If oneFilm.EtatLecture <> CB_EtatLecture.SelectedIndex Then Continue For
                Catch ex As Exception
                End Try
            End If

            ' L'année de production du film est elle celle demandée?
            If TB_Annee.Text <> "" Then
                Try
                    ' Exact string equality, so a partial year such as 199 matches no film whose
                    ' DateDeSortie is 1999.
                    If oneFilm.DateDeSortie <> TB_Annee.Text Then Continue For
                Catch ex As Exception

                End Try
            End If
            'L'acteur demandé joue il dans ce film?
            If TB_Acteur.Text <> "" Then
                Try
                    If Not oneFilm.Acteurs.ToLower.Contains(TB_Acteur.Text.ToLower) Then Continue For
                Catch ex As Exception
                End Try
            End If
            'Le réalisateur du film est celui demandé
            If TB_Realisateur.Text <> "" Then
                Try
                    If Not oneFilm.Realisateur.ToLower.Contains(TB_Realisateur.Text.ToLower) Then Continue For
                Catch ex As Exception
                End Try
            End If

            'La note donnée est elle la bonne?
            If noteToSearch <> 0 Then
                Try
                    ' The user's rating takes precedence over the Allocine rating: with
                    ' noteToSearch 3, a film with NoteUser 0 and NoteAllocine 3 is kept, while one
                    ' with NoteUser 4 is dropped whatever its NoteAllocine.
                    If oneFilm.NoteUser <> 0 Then
                        If oneFilm.NoteUser <> noteToSearch Then Continue For
                    Else
                        If oneFilm.NoteAllocine <> noteToSearch Then Continue For
                    End If
                Catch ex As Exception

                End Try
            End If

            'La nationalité du film correspond elle?
            If TB_Nationalite.Text <> "" Then
                Try
                    If Not oneFilm.Nationalite.ToLower.Contains(TB_Nationalite.Text.ToLower) Then Continue For
                Catch ex As Exception
                End Try
            End If

            searchFilmsResults.Add(oneFilm)
        Next

        ' With no match, DisplayTheseFilms is not called, so whatever DM was already showing stays
        ' as it was.
        If searchFilmsResults.Count > 0 Then
            DM.DisplayTheseFilms(searchFilmsResults)
        End If

        'Attendre la fermeture du thread "animation d'attente"
        Do While pd_wait Is Nothing Or pd_wait.Created = False
            Thread.Sleep(1)
        Loop

        ' Closing the dialog ends ShowDialog and frees the UI thread to run the Invoke calls
        ' below.
        pd_wait.ForceClose()

        If searchFilmsResults.Count = 0 Then
            ' Invoke is needed because this code runs on the worker thread; the form stays open
            ' after the message so the criteria can be changed.
            Me.Invoke(New MethodInvoker(AddressOf ShowMessage_NoResultFound))
        Else
            Me.Invoke(New MethodInvoker(AddressOf Me.Close))
        End If
    End Sub

    Private Sub ShowMessage_NoResultFound()
        MessageBox.Show("DivX Manager n'a trouvé aucun film correpondant à votre recherche", " ", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Sub

#Region "Chargement et parcours de la collection pour y extraire les infos demandée et les afficher dans les combobox."
    ''' <summary>
    ''' Collects each distinct PathCollection once, using ArrayList.Contains, then sorts them with
    ''' the default comparer before filling the combo.
    ''' </summary>
    Private Sub InitCollectionList()
        CB_Collection.Items.Clear()
        Dim theseCollections As New ArrayList
        For Each oneFilm As Film In DivXManager.films
            If Not theseCollections.Contains(oneFilm.PathCollection) Then
                theseCollections.Add(oneFilm.PathCollection)
            End If
        Next
        theseCollections.Sort()

        Dim oneCollection As String
        For Each oneCollection In theseCollections
            CB_Collection.Items.Add(oneCollection)
        Next
    End Sub
    ''' <summary>
    ''' Builds the distinct, sorted genre list in the same way for CB_Genre.
    ''' </summary>
    Private Sub InitGenreList()
        CB_Collection.Items.Clear()
        Dim theseGenres As New ArrayList
        For Each oneFilm As Film In DivXManager.films
            If Not theseGenres.Contains(oneFilm.Genre) Then
                theseGenres.Add(oneFilm.Genre)
            End If
        Next
        theseGenres.Sort()

        Dim oneGenre As String
        For Each oneGenre In theseGenres
            CB_Genre.Items.Add(oneGenre)
        Next
    End Sub

#End Region

    ''' <summary>
    ''' Runs each time the form loads, so the combo boxes and autocomplete lists reflect the film
    ''' list at that moment, and the rating filter starts off.
    ''' </summary>
    Private Sub RechercheAvance_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        searchFilmsResults.Clear()
        InitGenreList()
        InitCollectionList()

        SetAutoCompletitionNomFilm(TB_NomFilm)
        SetAutoCompletitionNomFichier(TB_NomFichier)
        SetAutoCompletitionActeurs(TB_Acteur)
        SetAutoCompletitionAnnee(TB_Annee)
        SetAutoCompletitionRealisateurs(TB_Realisateur)
        SetAutoCompletitionNationalite(TB_Nationalite)
        noteToSearch = 0
    End Sub

    Private Sub Bt_Search_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_Search.Click
        searchFilms_thread()
    End Sub

    ''' <summary>
    ''' Enter starts the same search as the button and Escape closes the form; the other KeyDown
    ''' handlers repeat this behaviour.
    ''' </summary>
    Private Sub TB_NomFilm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TB_NomFilm.KeyDown
        If e.KeyCode = Keys.Enter Then
            searchFilms_thread()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub TB_Acteur_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TB_Acteur.KeyDown
        If e.KeyCode = Keys.Enter Then
            searchFilms_thread()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub TB_Realisateur_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TB_Realisateur.KeyDown
        If e.KeyCode = Keys.Enter Then
            searchFilms_thread()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub CB_Genre_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CB_Genre.KeyDown
        If e.KeyCode = Keys.Enter Then
            searchFilms_thread()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub CB_EtatLecture_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CB_EtatLecture.KeyDown
        If e.KeyCode = Keys.Enter Then
            searchFilms_thread()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Clicking the first star while it is the active filter clears the rating filter.
    ''' </summary>
    Private Sub P_Note1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles P_Note1.Click
        If noteToSearch = 1 Then
            noteToSearch = 0
            AfficheNoteUser_Etoile(0)
        Else
            noteToSearch = 1
            AfficheNoteUser_Etoile(1)
        End If
    End Sub
    ''' <summary>
    ''' Stars 2 to 5 only set the filter; clicking one again keeps it, and clicking the first star
    ''' then clearing it is the way back to no filter.
    ''' </summary>
    Private Sub P_Note2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles P_Note2.Click
        noteToSearch = 2
        AfficheNoteUser_Etoile(2)
    End Sub
    Private Sub P_Note3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles P_Note3.Click
        noteToSearch = 3
        AfficheNoteUser_Etoile(3)
    End Sub
    Private Sub P_Note4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles P_Note4.Click
        noteToSearch = 4
        AfficheNoteUser_Etoile(4)
    End Sub
    Private Sub P_Note5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles P_Note5.Click
        noteToSearch = 5
        AfficheNoteUser_Etoile(5)
    End Sub

    Private Sub TB_Annee_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TB_Annee.KeyDown
        If e.KeyCode = Keys.Enter Then
            searchFilms_thread()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Checks the year on each change; an empty box is accepted because it means no year criterion.
    ''' </summary>
    Private Sub TB_Annee_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_Annee.TextChanged
        If TB_Annee.Text = "" Then Exit Sub
        Try
            Dim intdateDeSortie As Integer = CInt(TB_Annee.Text)
            ' Spaces are rejected explicitly because CInt accepts spaces around the digits.
            If TB_Annee.Text.Contains(" ") Then Throw New Exception
        Catch ex As Exception
            ' The message appears on each change while the text is invalid, and the text is left
            ' as typed.
            MessageBox.Show("L'année du film doit être un nombre.", " ", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub

    Private Sub TB_NomFichier_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TB_NomFichier.KeyDown
        If e.KeyCode = Keys.Enter Then
            searchFilms_thread()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub TB_Nationalite_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TB_Nationalite.KeyDown
        If e.KeyCode = Keys.Enter Then
            searchFilms_thread()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' InitializeComponent must run first so the controls exist; DM is kept to receive the search
    ''' results.
    ''' </summary>
    Public Sub New(ByVal DM As DivXManager)

        ' Cet appel est requis par le Concepteur Windows Form.
        InitializeComponent()

        ' Ajoutez une initialisation quelconque après l'appel InitializeComponent().
        Me.DM = DM
    End Sub
End Class
