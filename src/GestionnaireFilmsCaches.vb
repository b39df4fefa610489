' Lists the hidden films, of one collection or of all, in a checkable list grouped by genre, and
' lets the user show checked ones again. Every reload goes through GetAllFilmsHided_thread. It
' starts a worker that reads the films from CM, filters them by the search box and fills the list
' through Invoke. Meanwhile the UI thread sits in a modal progress dialog that the worker closes
' once done. The films list kept by each reload is what GetFilmForListViewItem searches, by path,
' when the re-show button writes the checked films back.
Imports System.IO
Imports System.Threading

Public Class GestionnaireFilmsCaches

    ''' <summary>
    ''' Replaced by a fresh dialog on each reload, so this first instance is never shown.
    ''' </summary>
    Dim pd_wait As New ProgressDialog("")

    ''' <summary>
    ''' Hidden films that passed the last search. It is rebuilt on the worker thread at each reload
    ''' and read by GetFilmForListViewItem.
    ''' </summary>
    Dim films As New Collections.ObjectModel.Collection(Of Film)
    ''' <summary>
    ''' An empty string means every collection; otherwise it is the path given to CM.GetCollection.
    ''' </summary>
    Dim pathCollectionToDisplay As String
    Dim autoCompletitionListSearchRapide As AutoCompleteStringCollection
    ''' <summary>
    ''' Cleared on Load and raised once a re-show has written films back and reloaded the list.
    ''' </summary>
    Public isUpdateListFilmRequired As Boolean

    Private Sub InitListView()
        Dim imagesGroupes As New ImageList
        imagesGroupes.ColorDepth = ColorDepth.Depth32Bit
        imagesGroupes.ImageSize = New Size(40, 40)

        ' The single image, at index 0, is used by every item built in GetAllFilmsHided.
        imagesGroupes.Images.Add(My.Resources.video)

        LV_Films.SmallImageList = imagesGroupes
        LV_Films.LargeImageList = imagesGroupes

        ' One group per genre, in the order of groupesOfFilms, so a group's index equals the
        ' genre's index there; GetListViewGroupForFilm relies on that.
        For Each groupeDeFilm As String In DivXManager.groupesOfFilms
            LV_Films.Groups.Add(New ListViewGroup(groupeDeFilm, groupeDeFilm))
        Next
    End Sub

    Private Sub GetAllFilmsHided_thread()

        Dim thread As New Threading.Thread(AddressOf GetAllFilmsHided)
        thread.Priority = ThreadPriority.Highest
        thread.Start()

        ' ShowDialog blocks here until the worker calls ForceClose. It still pumps messages
        ' meanwhile, so the worker's Invoke calls run.
        Me.pd_wait = New ProgressDialog("DivX Manager recherche vos films cachés...")
        pd_wait.ShowDialog()

    End Sub

    ''' <summary>
    ''' Lists the hidden films of every collection, or of pathCollectionToDisplay, that match the
    ''' search box, as the main window's search does. Runs on the worker thread.
    ''' </summary>
    Private Sub GetAllFilmsHided()
        Dim allFilms As Collections.ObjectModel.Collection(Of Film)
        If Me.pathCollectionToDisplay = "" Then
            allFilms = CM.GetAllFilmsInDBForEveryCollections(False, False, False)
        Else
            allFilms = CM.GetAllFilmsInDBForACollection(CM.GetCollection(Me.pathCollectionToDisplay), False)
        End If

        Dim isThereFilmsHided As Boolean = False
        ' Lowercased once. An empty search box matches every hidden film, since Contains with an
        ' empty string is true.
        Dim search As String = TB_Search.Text.ToLower
        films.Clear()
        Dim itemsCaches As New List(Of ListViewItem)
        autoCompletitionListSearchRapide = New AutoCompleteStringCollection

        For Each f As Film In allFilms
            If Not f.Hide Then Continue For
            isThereFilmsHided = True
            Dim nom As String = f.NomAllocine
            ' Films without a known title are listed under their file name.
            If nom = Film.VALUE_UNKNOWN Then nom = f.NomFichier
            ' Added before the search filter, so completion offers every hidden film, not just the
            ' ones shown.
            autoCompletitionListSearchRapide.Add(nom)

            ' A film stays when its name, path, genre, actors, director or nationality contains
            ' the search text, ignoring case.
            If Not (nom.ToLower.Contains(search) Or f.Path.ToLower.Contains(search) Or f.Genre.ToLower.Contains(search) _
                    Or f.Acteurs.ToLower.Contains(search) Or f.Realisateur.ToLower.Contains(search) Or f.Nationalite.ToLower.Contains(search)) Then Continue For
            films.Add(f)
            ' The path in the tooltip is what GetFilmForListViewItem matches on.
            Dim lvi As New ListViewItem(nom, 0, GetListViewGroupForFilm(f.Genre))
            lvi.ToolTipText = f.Path
            itemsCaches.Add(lvi)
        Next
        ' The list is refilled on the UI thread through its own Invoke, which reaches that thread
        ' even while Load runs (Mono runs the form's Invoke on the caller then).
        LV_Films.Invoke(New MethodInvoker(Sub()
                                              LV_Films.Items.Clear()
                                              LV_Films.Items.AddRange(itemsCaches.ToArray())
                                              ApplyCompletionOnRapideSearch()
                                          End Sub))

        ' Waits until the dialog assigned by GetAllFilmsHided_thread exists and has its window, so
        ' ForceClose does not come before ShowDialog has opened it.
        While pd_wait Is Nothing Or Not pd_wait.Created
            Thread.Sleep(1)
        End While
        pd_wait.ForceClose()

        ' The window closes only when no film is hidden at all, whatever the search. A search with
        ' no match just leaves the list empty.
        If Not isThereFilmsHided Then LV_Films.Invoke(New MethodInvoker(AddressOf ShowMessageNoFilmsHideFoundAndExit))
    End Sub

    Private Function GetListViewGroupForFilm(ByVal filmGenre As String) As ListViewGroup
        Try
            ' An unknown genre gives IndexOf -1, and Groups(-1) throws. For example, a genre
            ' "Docu" that is not in the list lands in the "Genre inconnu" group.
            Return LV_Films.Groups(DivXManager.groupesOfFilms.IndexOf(filmGenre))
        Catch ex As Exception
            Return LV_Films.Groups(DivXManager.groupesOfFilms.IndexOf("Genre inconnu"))
        End Try
    End Function

    Private Sub ShowMessageNoFilmsHideFoundAndExit()

        ' Makes the window invisible while the message box is up, before it closes.
        Me.Opacity = 0

        If Me.pathCollectionToDisplay = "" Then
            MessageBox.Show("Vous n'avez aucun films caché dans DivX Manager.", " ", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            MessageBox.Show("Vous n'avez aucun film caché dans cette collection.", " ", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

        Me.Close()
    End Sub

    Private Sub ApplyCompletionOnRapideSearch()
        Me.TB_Search.AutoCompleteCustomSource = Me.autoCompletitionListSearchRapide
    End Sub

    Private Sub GestionnaireFilmsCaches_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The hidden films are loaded on a worker thread, which changes the controls through
        ' Invoke; the check on control access from other threads stays off, as in the other windows.
        Control.CheckForIllegalCrossThreadCalls = False
        Me.isUpdateListFilmRequired = False
        InitListView()
        GetAllFilmsHided_thread()
    End Sub

    Private Function GetFilmForListViewItem(ByVal itemFilm As System.Windows.Forms.ListViewItem) As Film
        For Each filmCollection As Film In Me.films
            ' The path acts as the key: the first film with the item's tooltip path is returned,
            ' and Nothing if none matches.
            If filmCollection.Path = itemFilm.ToolTipText Then
                Return filmCollection
            End If
        Next

        Return Nothing
    End Function

    Private Sub Bt_Reafficher_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_Reafficher.Click
        'Nous vérifions si l'utilisateur à choisit des films à réafficher
        If LV_Films.CheckedItems.Count = 0 Then
            MessageBox.Show("Veuillez d'abord cocher les films à réafficher.", " ", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        'Voulez-vous aussi réafficher ces films dans l'explorateur?
        Dim result As DialogResult
        Dim cache As Boolean = False
        ' Yes also un-hides the files on disk, No changes only the database record, and Cancel
        ' stops with nothing written.
        result = MessageBox.Show("Voulez-vous aussi réafficher ces films dans l'explorateur Windows ?", " ", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        If result = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        ElseIf result = Windows.Forms.DialogResult.Yes Then
            cache = True
        End If

        'puis on réaffiche le film
        For Each itemFilm As System.Windows.Forms.ListViewItem In LV_Films.CheckedItems
            Dim filmCollection As Film = GetFilmForListViewItem(itemFilm)
            filmCollection.Hide = False

            If cache = True Then
                filmCollection.HideInFolder(False)
            End If

            ' Each film is saved on its own, inside the loop.
            filmCollection.WriteInformationsInDB()
        Next

        'Ensuite, on rafraichit la liste des films
        GetAllFilmsHided_thread()


        ' Raised only after the refresh's dialog has closed.
        isUpdateListFilmRequired = True
    End Sub


    Private Sub TB_Search_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TB_Search.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter reruns the search; other keys leave the list as it is.
            GetAllFilmsHided_thread()
        End If
    End Sub

    Private Sub P_DisplaySearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles P_DisplaySearch.Click
        GetAllFilmsHided_thread()
    End Sub


    Public Sub New(ByVal pathCollectionToDisplay As String)

        ' Cet appel est requis par le Concepteur Windows Form.
        InitializeComponent()

        ' Read by every reload, so the window stays on one collection, or on all of them, for its
        ' whole life.
        Me.pathCollectionToDisplay = pathCollectionToDisplay

    End Sub

    Private Sub Bt_ClearRecherche_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_ClearRecherche.Click
        ' Clearing the box before reloading lists every hidden film again.
        Me.TB_Search.Text = ""
        GetAllFilmsHided_thread()
    End Sub

End Class
