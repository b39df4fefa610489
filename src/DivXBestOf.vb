' Builds a list of the user's films that appear in online "best film" rankings, grouped by ranking
' genre, so the user can check some of them to display. On Load it decides whether to reuse the
' cached ranking file or rebuild it from the internet, then runs searchMeilleursFilms on a
' separate thread. That thread fills filmsMeilleursOnInternet with "rank|genre|title" lines and
' matches them against DivXManager.films. Each matched film goes into both the list view and
' filmsMeilleursOnCollections, and the list item's ToolTipText holds the film path that maps it
' back to the Film. The button copies the checked films into filmsToDisplay and closes the form.
Imports System.Text
Imports System.IO
Imports System.Collections.ObjectModel

Public Class DivXBestOf

#Region "Constantes"
    Private Const HEIGHT_SMALL As Integer = 320
    Private Const HEIGHT_BIG As Integer = 650
    Private Const NBFILMSTODO As Integer = 99
#End Region

#Region "Variables"
    Private GenreToSearch() As String = {"Dernier bon film", "Film a voir", "Super film"}
    Private filmsMeilleursOnInternet As New Collection(Of String)
    Private filmsMeilleursOnCollections As New Collection(Of Film)
    Public filmsToDisplay As New Collection(Of Film)
    Private useFichierListeMeilleurFilms As Boolean
#End Region

#Region "Partie 1 - recherche des meilleurs films"

    Private Sub searchMeilleursFilms()
        ' NBFILMSTODO / 20 is 4.95 and Ceiling makes it 5, so each genre asks for pages 1 to 5.
        Dim nbPageMax As Integer = Math.Ceiling(NBFILMSTODO / 20)
        ' The list is changed on the UI thread, through its own Invoke, which also reaches that
        ' thread while Load still runs (Mono runs the form's Invoke on the caller then).
        LV_Films.Invoke(New MethodInvoker(AddressOf LV_Films.BeginUpdate))

        'Préparations des listes
        filmsMeilleursOnInternet.Clear()
        filmsMeilleursOnCollections.Clear()

        'Recherche sur internet
        If useFichierListeMeilleurFilms = False Then
            For Each genre As String In GenreToSearch
                ' The genre is turned into the form the fetch call takes, e.g. "Dernier bon film"
                ' becomes "dernier-bon-film".
                Dim genreTemp As String = genre.ToLower.Replace(" ", "-").Replace("'", "-")
                ' The rank restarts at 0 for each genre but keeps counting across pages, so page 2
                ' carries on where page 1 stopped.
                Dim rank As Integer = 0
                For i As Integer = 1 To nbPageMax
                    For Each item As String In Film.GetMeilleursFilmsOnInternet(genreTemp, i)
                        rank += 1
                        ' Each stored line is "rank|genre|title", e.g. "3|Super film|Title"; the
                        ' matching loop splits it back on "|".
                        filmsMeilleursOnInternet.Add(rank & "|" & genre & "|" & item)
                    Next
                Next
            Next

            'Rempli le fichier
            Dim sb As New StringBuilder(NBFILMSTODO * 64)
            ' The first line of the cache file is the save time; Load shows it to the user, and
            ' the read branch skips it.
            sb.AppendLine(Date.Now.ToString)
            For Each row As String In filmsMeilleursOnInternet
                sb.AppendLine(row)
            Next
            File.WriteAllText(Var.FILE_MEILLEURS_FILMS, sb.ToString)

            'Recupere les films dans le fichier
        Else
            Dim rows() As String = File.ReadAllLines(Var.FILE_MEILLEURS_FILMS)
            ' The loop starts at 1 to skip the timestamp line.
            For i As Integer = 1 To rows.Length - 1
                filmsMeilleursOnInternet.Add(rows(i))
            Next
        End If

        ' Verif avec les films présents dans les collections
        ' Once the window is closed the list takes no more Invoke, and the search goes on as
        ' before, without it.
        Try
            LV_Films.Invoke(New MethodInvoker(Sub()
                                                  LV_Films.Items.Clear()
                                                  LV_Films.SmallImageList.Images.Clear()
                                                  LV_Films.LargeImageList.Images.Clear()
                                              End Sub))
        Catch
        End Try
        For Each film As Film In DivXManager.films
            Dim FilmAllocine As String = film.NomAllocine
            For Each line As String In filmsMeilleursOnInternet
                ' Field 2 is the title, field 0 the rank and field 1 the genre, which must equal a
                ' group key added in init_ListView.
                Dim FilmAllocineIntern As String = line.Split("|")(2)
                Dim ClassementFilm As String = line.Split("|")(0)
                Dim GenreAllocine As String = line.Split("|")(1)

                ' Supprime les éventuels sous titres
                If FilmAllocine.Contains(":") Then FilmAllocine = FilmAllocine.Remove(FilmAllocine.IndexOf(":"), FilmAllocine.Length - FilmAllocine.IndexOf(":"))
                ' Everything from the first colon on is removed, e.g. "Alien : le retour" becomes
                ' "Alien", so titles with different subtitles can still match.
                If FilmAllocineIntern.Contains(":") Then FilmAllocineIntern = FilmAllocineIntern.Remove(FilmAllocineIntern.IndexOf(":"), FilmAllocineIntern.Length - FilmAllocineIntern.IndexOf(":"))
                ' FilmAllocine is reassigned here, so the collection title stays cut and trimmed
                ' for the rest of the inner loop.
                FilmAllocine = FilmAllocine.TrimEnd(" ").TrimStart(" ")
                FilmAllocineIntern = FilmAllocineIntern.TrimEnd(" ").TrimStart(" ")

                ' The titles match when either one contains the other, ignoring case, e.g. "Alien"
                ' matches "Aliens".
                If FilmAllocine.ToLower.Contains(FilmAllocineIntern.ToLower) Or FilmAllocineIntern.ToLower.Contains(FilmAllocine.ToLower) Then
                    ' A film is listed at most once, so the first ranking line that matches sets
                    ' its genre and rank.
                    If Not isFilmAlreadyInLVFilms(film) Then
                        Dim item As New ListViewItem
                        item.Group = LV_Films.Groups.Item(GenreAllocine)
                        item.Text = getClassementFilm(CInt(ClassementFilm)) & ": " & FilmAllocine
                        item.Checked = True
                        ' ToolTipText holds the path, the key GetFilmForListViewItem uses to find
                        ' the Film.
                        item.ToolTipText = film.Path
                        Try
                            LV_Films.Invoke(New MethodInvoker(Sub()
                                                                  ' The index is taken before the add, so item n shows
                                                                  ' image n; this holds only because items and images
                                                                  ' were cleared together and are always added in
                                                                  ' pairs.
                                                                  item.ImageIndex = Me.LV_Films.Items.Count
                                                                  LV_Films.LargeImageList.Images.Add(film.GetJaquette)
                                                                  LV_Films.Items.Add(item)
                                                              End Sub))
                        Catch
                        End Try
                        ' The film is recorded after its item is added, so later duplicate checks
                        ' can map that item back through the path.
                        filmsMeilleursOnCollections.Add(film)
                    End If
                End If
            Next
        Next

        Try
            'Facteur d'erreur
            If LV_Films.Items.Count = 0 Then
                ' The form is made invisible before the message, and ShowMessage_NoFilmFound then
                ' closes it.
                Me.Invoke(New MethodInvoker(Sub() Me.Opacity = 0))
                Me.Invoke(New MethodInvoker(AddressOf ShowMessage_NoFilmFound))
            Else
                ' Modifie l'interface
                Me.Invoke(New MethodInvoker(Sub()
                                                P_ResultatMeilleursFilms.Visible = True
                                                P_SearchInProgress.Visible = False
                                                Bt_AfficherFilmsCoche.Visible = True
                                                Me.Height = HEIGHT_BIG
                                                Me.CenterToScreen()
                                            End Sub))
            End If

            ' Affiche les items
            Me.Invoke(New MethodInvoker(AddressOf LV_Films.EndUpdate))
        Catch
        End Try

    End Sub

    Private Sub ShowMessage_NoFilmFound()
        MessageBox.Show("DivX Best-of n'a trouvé aucun meilleur film dans vos collections.", " ", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Me.Close()
    End Sub

    Private Function getClassementFilm(ByVal classement As Integer) As String
        ' Ranks below 10 get a leading zero, e.g. 7 gives "Classé 07" and 12 gives "Classé 12".
        If classement < 10 Then
            Return "Classé 0" & classement
        Else
            Return "Classé " & classement
        End If
    End Function

    Private Function isFilmAlreadyInLVFilms(ByVal filmToCheck As Film) As Boolean
        ' GetFilmForListViewItem must find each listed item's film here, since the result is read
        ' without a check for Nothing.
        For Each item As ListViewItem In LV_Films.Items 'Compare by path & title Allociné
            Dim film As Film = GetFilmForListViewItem(item)
            If film.Path = filmToCheck.Path Or film.NomAllocine = filmToCheck.NomAllocine Then Return True
        Next
        Return False
    End Function

    Private Sub searchMeilleursFilms_thread()
        ' The search runs off the UI thread so the form stays responsive while pages download.
        Dim m_thread As New System.Threading.Thread(AddressOf searchMeilleursFilms)
        m_thread.Priority = Threading.ThreadPriority.Highest
        m_thread.Start()
    End Sub

    Private Sub init_ListView()
        LV_Films.SmallImageList = New ImageList
        LV_Films.LargeImageList = New ImageList
        ' Both image lists take the size of the Pelicule resource, so each cover is scaled to it.
        LV_Films.SmallImageList.ImageSize = My.Resources.Pelicule.Size
        LV_Films.LargeImageList.ImageSize = My.Resources.Pelicule.Size
        LV_Films.LargeImageList.ColorDepth = ColorDepth.Depth32Bit
        LV_Films.SmallImageList.ColorDepth = ColorDepth.Depth32Bit

        ' Ajout des groupes
        For Each genre As String In Me.GenreToSearch
            ' The genre text itself is the group key, so the genre field of a ranking line selects
            ' its group directly.
            LV_Films.Groups.Add(genre, "Classement: " & genre.ToLower)
        Next
    End Sub

#End Region

#Region "Partie 2 - affichage des meilleurs films"

    Private Sub DivXBestOf_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The search thread changes the controls through Invoke; the check stays off, as in the
        ' other windows.
        Control.CheckForIllegalCrossThreadCalls = False

        ' Verif du fichier
        If Not File.Exists(Var.FILE_MEILLEURS_FILMS) Then File.WriteAllText(Var.FILE_MEILLEURS_FILMS, "")
        ' A missing file was just created empty, which gives zero rows; the cache is offered only
        ' when it holds a timestamp and at least one entry.
        Dim rows() As String = File.ReadAllLines(Var.FILE_MEILLEURS_FILMS)
        If rows.Length > 1 Then
            ' Each space becomes " à ", joining the date and time parts for the message.
            Dim dateFichier As String = rows(0).Replace(" ", " à ")
            Dim r As DialogResult = MessageBox.Show("La liste des meilleurs films date du " & dateFichier & "." & vbCrLf & vbCrLf & _
                                                    "Si vous utilisez cette liste, DivX Best-of n'aura pas besoin de la mettre à jour sur internet et le temps de chargement sera plus rapide." & vbCrLf & vbCrLf & _
                                                    "Voulez-vous la mettre à jour ?", " ", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            ' No, which is also the default button, keeps the cached list; Yes rebuilds it from
            ' the internet.
            If r = Windows.Forms.DialogResult.No Then
                useFichierListeMeilleurFilms = True
            Else
                useFichierListeMeilleurFilms = False
            End If
        Else
            useFichierListeMeilleurFilms = False
        End If
        If Not useFichierListeMeilleurFilms Then ' Les bons films ne sont pas dans un fichier, il faut se connecter à internet
            ' Internet access is checked only when the list will be downloaded; a cached list
            ' works offline.
            If Not Functions.IsInternetAccessAvailable Then
                MessageBox.Show("Impossible d'utiliser cette fonction:" & vbCrLf & vbCrLf & _
                                "- Vous n'êtes pas connecté à internet" & vbCrLf & _
                                "- Votre débit internet est trop faible.", " ", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Me.Opacity = 0
                Me.Close()
                Exit Sub
            End If
        End If

        init_ListView()
        ' Made small before the results panel is hidden: Mono does not resize a hidden anchored
        ' panel with its form, and that panel then outgrew the big form by the difference.
        Me.Height = HEIGHT_SMALL
        Me.CenterToScreen()
        P_SearchInProgress.Visible = True
        P_ResultatMeilleursFilms.Visible = False
        Bt_AfficherFilmsCoche.Visible = False

        ' Load returns at once, and the thread updates the form when the search finishes.
        searchMeilleursFilms_thread() 'La recherche est fait dans un thread different
    End Sub

    Public Function GetFilmForListViewItem(ByVal itemFilm As ListViewItem) As Film
        'Retrouve le pointeur correspondant au film dans la listview
        For Each film As Film In filmsMeilleursOnCollections
            ' This returns the first film whose path equals the item's ToolTipText, or Nothing
            ' when none matches.
            If film.Path = itemFilm.ToolTipText Then Return film
        Next
        Return Nothing
    End Function

    Private Sub LV_Films_ItemMouseHover(ByVal sender As Object, ByVal e As System.Windows.Forms.ListViewItemMouseHoverEventArgs) Handles LV_Films.ItemMouseHover
        ' Evènement déclanché lorsque la souris est sur un film
        Dim infoRapideFilm As New InformationRapideFilm(GetFilmForListViewItem(e.Item))
        infoRapideFilm.Show()
    End Sub

    Private Sub Bt_AfficherFilmsCoche_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_AfficherFilmsCoche.Click
        If LV_Films.CheckedItems.Count = 0 Then
            MessageBox.Show("Vous n'avez coché aucun film.", " ", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Else
            ' filmsToDisplay is public and stays filled after the form closes; it holds only the
            ' checked films, in the list's checked order.
            filmsToDisplay.Clear()
            For Each item As ListViewItem In LV_Films.CheckedItems
                Dim film As Film = GetFilmForListViewItem(item)
                filmsToDisplay.Add(film)
            Next
            Me.Close()
        End If
    End Sub

#End Region

End Class
