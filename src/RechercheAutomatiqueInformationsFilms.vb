' Runs an automatic online information lookup over a set of films and shows its progress in a list
' window that only resizes vertically. On Load, a BackgroundWorker animates a magnifier over a
' globe. At the same time, a second thread runs behind a modal wait dialog: it checks Internet
' access, picks the films to search, sizes the form, fills its list and then starts the search
' thread. The search thread queries URLs from the cleaned file name and then from the folder name,
' asks the user when several URLs match, updates each film, and refreshes both this list and dm's
' list through Invoke. isSearchEnd and isExiting are shared by these threads: closing during a
' search only requests cancellation, and the search loop closes the form itself once it stops.
Imports System.Windows.Forms.ListView
Imports System.Web

Public Class RechercheAutomatiqueInformationsFilms

    Private dm As DivXManager

    ''' <summary>
    ''' Each film's Path is stored as its list item's ToolTipText, and that string is how items and
    ''' films are matched back to each other.
    ''' </summary>
    Private filmsToSearch As ObjectModel.Collection(Of Film)
    ''' <summary>
    ''' Set True when the search finishes or the form closes; it ends the animation loop and lets
    ''' FormClosing close the form without asking.
    ''' </summary>
    Private isSearchEnd As Boolean
    ''' <summary>
    ''' Set by FormClosing once the user confirms cancellation; the search loop checks it before
    ''' each film and then closes the form itself.
    ''' </summary>
    Private isExiting As Boolean
    ''' <summary>
    ''' Becomes True only in FormClosed; nothing in this class reads it.
    ''' </summary>
    Public isExited As Boolean

    ''' <summary>
    ''' Pixels added to the form for each film after the first; HEIGHT_NO_FILM is only used as the
    ''' minimum height in Load.
    ''' </summary>
    Const HEIGHT_ONE_FILM = 169
    Const HEIGHT_NO_FILM = 180

    ''' <summary>
    ''' Replaced by prepareFilmsToSearch_thread with the dialog that is actually shown;
    ''' CloseProgressDialogWait closes whichever instance is current.
    ''' </summary>
    Private pd_wait As New ProgressDialog("")

    Private AskUserWhenSeveralFilmsFound As New AskUserSeveralFilmsFound()
    ''' <summary>
    ''' Reset to False at the start of each search; once the user sets it from the dialog, later
    ''' multi-match lookups take the first URL without asking.
    ''' </summary>
    Private dontAskAgainIfSeveralFilmsFound As Boolean

    Private searchInformationsFilms_onlySelected As Boolean

    Private Sub RechercheAutomatiqueInformationsFilms_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The width is pinned to the designed width, so the user can only resize the form
        ' vertically.
        Me.MaximumSize = New System.Drawing.Size(Me.Width, 5000)
        Me.MinimumSize = New System.Drawing.Size(Me.Width, HEIGHT_NO_FILM)

        ' The animation keeps running until isSearchEnd becomes True.
        BW_MoveImageRecherche.RunWorkerAsync()

        ' Does not return until the preparation thread closes the modal wait dialog, so Load stays
        ' blocked during preparation.
        prepareFilmsToSearch_thread()
    End Sub

    Private Sub CloseProgressDialogWait()
        ' The preparation thread starts before ShowDialog runs, so this waits until the dialog
        ' exists; closing it any earlier would leave the modal dialog open and Load blocked.
        While pd_wait Is Nothing Or pd_wait.Created = False
            System.Threading.Thread.Sleep(1)
        End While
        pd_wait.ForceClose()
    End Sub

    Private Sub prepareFilmsToSearch()
        ' Without Internet access the form is made invisible (opacity 0) before the message
        ' appears, and that message then closes the form.
        If Functions.IsInternetAccessAvailable() = False Then
            dm.Invoke(New MethodInvoker(Sub() Me.Opacity = 0))

            CloseProgressDialogWait()

            dm.Invoke(New MethodInvoker(AddressOf ShowMessage_NoInternetConnexionAndExit))
            Exit Sub
        End If

        filmsToSearch = New ObjectModel.Collection(Of Film)
        ' The selection is read once, on the main window's thread.
        Dim selection As ListViewItem() = dm.Invoke(New Func(Of ListViewItem())(Function() dm.LV_Films.SelectedItems.Cast(Of ListViewItem)().ToArray()))
        ' With a selection, films are kept when their UUID equals a selected item's ToolTipText in
        ' dm's list.
        For Each film1 As Film In DivXManager.films
            If searchInformationsFilms_onlySelected = True Then
                For Each itemSelected As ListViewItem In selection
                    Dim itemDuFilm As String = itemSelected.ToolTipText
                    If itemDuFilm = film1.UUID Then
                        filmsToSearch.Add(film1)
                    End If
                Next
            Else
                ' Without a selection, only films in these two genres are searched, so films that
                ' are already sorted are skipped.
                If film1.Genre = "Films non triés" Or film1.Genre = "Films inconnus" Then filmsToSearch.Add(film1)
            End If
        Next

        ' An empty result ends the same way as the no-Internet case, with a message that closes
        ' the form.
        If filmsToSearch.Count = 0 Then
            dm.Invoke(New MethodInvoker(Sub() Me.Opacity = 0))

            CloseProgressDialogWait()

            dm.Invoke(New MethodInvoker(AddressOf ShowMessage_AllFilmsHasBeenSearchedAndExit))
            Exit Sub
        End If

        ' The form and its list are sized and filled on the UI thread (under Mono, controls changed
        ' from a worker can hang or crash the display). This thread works while Load is still
        ' running, when Mono's Invoke on this form runs the call on the calling thread: the calls go
        ' through the main window, whose UI thread is the same.
        dm.Invoke(New MethodInvoker(Sub()
        Dim maxHeightOfScreen As Integer = Functions.GetScreenSize().Height
        ' The base height of 349 holds one film, and the loop adds HEIGHT_ONE_FILM for up to four
        ' more films while the screen allows it. For 3 films this gives 349 + 2×169 = 687; five or
        ' more films stop at 349 + 4×169 = 1025.
        Dim heightOfForm As Integer = 45 + 304

        CB_DefileAuto.Visible = False

        'adapte la taille de la fenêtre
        For i As Integer = 0 To filmsToSearch.Count - 2
            If heightOfForm + HEIGHT_ONE_FILM <= maxHeightOfScreen Then
                heightOfForm += HEIGHT_ONE_FILM
                If i + 1 >= 4 Then Exit For
            Else
                ' When another film would exceed the screen height, growing stops and the
                ' auto-scroll box is shown.
                CB_DefileAuto.Visible = True
                Exit For
            End If
        Next
        ' One film gives 351 instead of 349.
        If filmsToSearch.Count = 1 Then heightOfForm += 2

        Me.Height = heightOfForm
        Me.CenterToScreen()

        Dim il As New ImageList
        il.ColorDepth = ColorDepth.Depth32Bit
        ' All covers are held at the size of the Pelicule resource.
        il.ImageSize = My.Resources.Pelicule.Size

        LV_Films.BeginUpdate()

        For i As Integer = 0 To filmsToSearch.Count - 1
            Dim film1 As Film = filmsToSearch(i)

            Dim lvitem As New ListViewItem
            ' Covers are added in list order, so item i uses image i; UpdateGUIWithFilmFound
            ' relies on this to replace the cover at the item's ImageIndex.
            il.Images.Add(film1.GetJaquette)

            lvitem.Text = " " & film1.NomFichier
            lvitem.SubItems.Add(" ")
            lvitem.SubItems.Add("   - Nom: " & film1.NomAllocine)
            lvitem.SubItems.Add("   - Genre: " & film1.Genre)
            lvitem.SubItems.Add("   - Réalisateur: " & film1.Realisateur)
            lvitem.SubItems.Add("   - Acteurs: " & film1.Acteurs)
            lvitem.SubItems.Add("   - Date de sortie: " & film1.DateDeSortie)
            lvitem.StateImageIndex = 0 'affichage pelicule
            lvitem.ImageIndex = i
            ' Path is the key used by GetFilmItemWithFilm and GetFilmForListViewItem.
            lvitem.ToolTipText = film1.Path

            LV_Films.Items.Add(lvitem)
        Next

        LV_Films.LargeImageList = il
        LV_Films.EndUpdate()
                                    End Sub))

        ' The search starts only after the list is filled, because each film's progress update
        ' looks up its item.
        CloseProgressDialogWait()

        SearchInformationsOfFilm_thread()
    End Sub

    Private Sub prepareFilmsToSearch_thread()
        Dim thr As New System.Threading.Thread(AddressOf prepareFilmsToSearch)
        ' The thread is started before pd_wait is replaced and shown; CloseProgressDialogWait
        ' covers that ordering.
        thr.Priority = Threading.ThreadPriority.Highest
        thr.Start()

        pd_wait = New ProgressDialog("Préparation à la recherche d'informations...")
        pd_wait.ShowDialog()
    End Sub

    Private Sub ShowMessage_AllFilmsHasBeenSearchedAndExit()
        MessageBox.Show(
            "Tous les films ont déjà été recherchés." & vbCrLf &
            "Vous pouvez forcer la re-recherche de films en les sélectionnant, puis en recherchant les informations sur ceux-ci.",
            " ",
            MessageBoxButtons.OK,
            MessageBoxIcon.Information
        )
        ' isSearchEnd is set before Close so that FormClosing lets the form close without asking
        ' for confirmation.
        Me.isSearchEnd = True
        Me.Close()
    End Sub

    Private Sub ShowMessage_NoInternetConnexionAndExit()
        MessageBox.Show(
            "Impossible d'obtenir les informations sur vos films:" & vbCrLf &
            vbCrLf &
            "- Vous n'êtes pas connecté à internet" & vbCrLf &
            "- Votre débit internet est trop faible.",
            " ",
            MessageBoxButtons.OK,
            MessageBoxIcon.Warning
        )
        Me.isSearchEnd = True
        Me.Close()
    End Sub

    Private Sub SearchInformationsOfFilm_thread()
        Dim thr As New System.Threading.Thread(AddressOf SearchInformationsOfFilm)
        thr.Priority = Threading.ThreadPriority.Highest
        thr.Start()
    End Sub

    Private Sub SearchInformationsOfFilm()
        ' The main list stays hidden and frozen for the whole loop, and it is restored after it,
        ' including when the loop stops early.
        ' The main window's controls are changed on its UI thread.
        dm.Invoke(New MethodInvoker(Sub()
                                        ' Freezing dm's list avoids a redraw for each of the
                                        ' per-film updates made inside the loop.
                                        dm.LV_Films.Visible = False
                                        dm.LV_Films.BeginUpdate()
                                    End Sub))

        Me.isSearchEnd = False
        dontAskAgainIfSeveralFilmsFound = False
        Dim i As Integer = 0

        Dim urlsFound As ObjectModel.Collection(Of String)
        For Each film1 As Film In filmsToSearch
            urlsFound = New ObjectModel.Collection(Of String)

            ' i counts films that have been reached, including the current one, and drives the
            ' percentage.
            i += 1

            ' Cancellation is only checked here, so a film whose lookup has already started is
            ' finished first.
            If Me.isExiting Then Exit For

            'défile système
            UpdateGUIWithFilmToFind(film1)

            '----------------------------------------------------------
            'première recherche avec le nom de fichier seulement
            '----------------------------------------------------------
            urlsFound = GetURLsAllocineForFilm(film1, False)
            Dim url As String = ProcessAllUrlsFound(urlsFound, film1.NomFichier)
            If url <> "" Then
                film1.UpdateInformations_WithAlloCine(url, True, Nothing)
            Else
                '----------------------------------------------------------
                'si pas de résultats avec le nom de fichier, recherche avec le nom du parent directory seulement
                '----------------------------------------------------------
                urlsFound = GetURLsAllocineForFilm(film1, True)
                url = ProcessAllUrlsFound(urlsFound, film1.NomFichier)
                If url <> "" Then
                    film1.UpdateInformations_WithAlloCine(url, True, Nothing)
                End If
            End If

            ' The percentage rounds up: with 3 films the steps are 34, 67 and 100.
            UpdateGUIWithFilmFound(film1, Math.Ceiling(i / filmsToSearch.Count * 100))

            dm.Invoke(New MethodInvoker(Sub()
                                            ' Each finished film is refreshed and scrolled into
                                            ' view in dm's list while the loop runs.
                                            dm.UpdateFilmInListView(film1, True, True)
                                            dm.EnsureFilmVisibleInListView(film1)
                                        End Sub))
        Next

        dm.Invoke(New MethodInvoker(Sub()
                                        ' The quick-information panel is refreshed with True only
                                        ' for a whole-library search.
                                        dm.UpdatePanneauInformationRapideFilm(Not searchInformationsFilms_onlySelected)
                                        dm.UpdateRapideSearchCompletion()

                                        dm.LV_Films.EndUpdate()
                                        dm.LV_Films.Visible = True
                                    End Sub))

        ' The label text is set before isSearchEnd, so the form shows "Recherche terminée" before
        ' it can close without a prompt.
        Me.Invoke(New MethodInvoker(AddressOf SetSearchEnd))
        Me.isSearchEnd = True

        ' By this point isSearchEnd is True, so this Close passes FormClosing without asking the
        ' user.
        If Me.isExiting Then
            Me.Invoke(New MethodInvoker(AddressOf Me.Close))
        End If
    End Sub

    Private Function ProcessAllUrlsFound(ByVal allUrlsFound As ObjectModel.Collection(Of String), ByVal filmName As String) As String
        ' No URL returns an empty string, which the caller treats as "not found"; one URL is used
        ' directly; several URLs go to the user unless they chose not to be asked again.
        If allUrlsFound.Count = 0 Then
            Return ""
        ElseIf allUrlsFound.Count = 1 Then
            Return allUrlsFound(0)
        Else
            If dontAskAgainIfSeveralFilmsFound Then Return allUrlsFound(0)

            'par contre, si > 1 film trouvé, on demande à l'utilisateur
            AskUserWhenSeveralFilmsFound = New AskUserSeveralFilmsFound(filmName, allUrlsFound)
            ' The dialog is shown on the UI thread, then this thread polls isClosed every 100 ms
            ' before reading the user's choice.
            Me.Invoke(New MethodInvoker(AddressOf AskUserWhenSeveralFilmsFound.ShowDialog))
            While AskUserWhenSeveralFilmsFound.isClosed = False
                System.Threading.Thread.Sleep(100)
            End While

            dontAskAgainIfSeveralFilmsFound = AskUserWhenSeveralFilmsFound.dontAskAgain
            Return AskUserWhenSeveralFilmsFound.urlFilmAllocineSelected
        End If
    End Function

    Private Function GetURLsAllocineForFilm(ByVal filmToSearch As Film, ByVal onlyUseFilmDirectoryName As Boolean) As ObjectModel.Collection(Of String)
        Dim urlsFound As New ObjectModel.Collection(Of String)
        If onlyUseFilmDirectoryName = False Then
            If urlsFound.Count = 0 Then
                ' A name that cleans to an empty string is not queried, so the lookup falls
                ' through to the folder name.
                Dim nomFichierNettoye As String = Film.CleanName(filmToSearch.NomFichier)

                If nomFichierNettoye <> "" Then
                    urlsFound = InfoFilmAPI.GetURLsAllocineForFilm(nomFichierNettoye)
                End If
            End If
        End If

        ' Also runs when onlyUseFilmDirectoryName is False and the file name gave nothing.
        If urlsFound.Count = 0 Then 'si pas de résultats avec le nom de fichier, recherche avec le nom du parent directory
            Dim nomDossierNettoye As String = Film.CleanName(Functions.GetParentDirectoryName(filmToSearch.Path))

            If nomDossierNettoye <> "" Then
                urlsFound = InfoFilmAPI.GetURLsAllocineForFilm(nomDossierNettoye)
            End If
        End If

        Return urlsFound
    End Function

    Private Sub UpdateGUIWithFilmToFind(ByVal filmSearch As Film)
        ' Called from the search thread, so the call re-enters itself on the UI thread.
        If Me.InvokeRequired Then Me.Invoke(New Action(Of Film)(AddressOf UpdateGUIWithFilmToFind), filmSearch) : Exit Sub
        Dim filmItem As ListViewItem = GetFilmItemWithFilm(filmSearch)
        filmItem.StateImageIndex = 1

        If CB_DefileAuto.Checked = True Then filmItem.EnsureVisible()
    End Sub

    Private Sub UpdateGUIWithFilmFound(ByVal filmFound As Film, ByVal progressPercent As Integer)
        If Me.InvokeRequired Then Me.Invoke(New Action(Of Film, Integer)(AddressOf UpdateGUIWithFilmFound), filmFound, progressPercent) : Exit Sub
        Dim filmItem As ListViewItem = GetFilmItemWithFilm(filmFound)

        Try
            ' Ceiling can go above 100 only through rounding, so the label is capped at 100%.
            If progressPercent > 100 Then
                L_Pourcent.Text = "100%"
            Else
                L_Pourcent.Text = progressPercent & "%"
            End If
        Catch ex As Exception
            'pas important
            Exit Try
        End Try

        ' Swaps the cover in place at the item's image index, so the list shows the newly fetched
        ' poster.
        LV_Films.LargeImageList.Images.Item(filmItem.ImageIndex) = filmFound.GetJaquette()

        ' NomAllocine "inconnu" marks a film that was not found; it gets state image 3, red text
        ' and hint lines instead of details.
        If filmFound.NomAllocine <> "inconnu" Then
            filmItem.StateImageIndex = 2

            filmItem.SubItems.Item(2).Text = "   - Nom: " & filmFound.NomAllocine
            filmItem.SubItems.Item(3).Text = "   - Genre: " & filmFound.Genre
            filmItem.SubItems.Item(4).Text = "   - Réalisateur: " & filmFound.Realisateur
            filmItem.SubItems.Item(5).Text = "   - Acteurs: " & filmFound.Acteurs
            filmItem.SubItems.Item(6).Text = "   - Date de sortie: " & filmFound.DateDeSortie
        Else
            filmItem.StateImageIndex = 3
            filmItem.ForeColor = Color.Red

            filmItem.SubItems.Item(2).Text = "   Désolé, je ne connais pas ce film."
            filmItem.SubItems.Item(3).Text = "   - Avez-vous essayé de bien nommer ce film ?"
            filmItem.SubItems.Item(4).Text = "   - Vous pouvez également tenter une recherche manuelle"
            filmItem.SubItems.Item(5).Text = "   - Il se peut aussi que votre connexion internet soit rompue"
            filmItem.SubItems.Item(6).Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Linear scan over the items, matching on Path; returns Nothing when no item matches.
    ''' </summary>
    Private Function GetFilmItemWithFilm(ByVal filmToSearch As Film) As ListViewItem
        For Each item As ListViewItem In LV_Films.Items
            If item.ToolTipText = filmToSearch.Path Then Return item
        Next
        Return Nothing
    End Function

    Private Sub AutoSetLVFilmSize()
        ' Each tile spans the list width minus 20 px and is 10 px taller than the film image.
        LV_Films.TileSize = New Size(LV_Films.Width - 20, My.Resources.Pelicule.Height + 10)
    End Sub



    Public Sub New(ByVal dm As DivXManager, ByVal searchInformationsFilms_onlySelected As Boolean)
        InitializeComponent()
        ' dm must be set here before Load runs, because both threads started from Load call
        ' dm.Invoke.
        AutoSetLVFilmSize()

        Me.dm = dm

        Me.searchInformationsFilms_onlySelected = searchInformationsFilms_onlySelected

        Me.isSearchEnd = False
        Me.isExited = False
        Me.isExiting = False

        ' State images by index: 0 is a blank 1×1 bitmap, 1 is the search icon, 2 is the tick for
        ' a found film and 3 is the icon for an unknown film.
        Dim il As New ImageList
        il.ColorDepth = ColorDepth.Depth32Bit
        il.ImageSize = My.Resources.quitter_small.Size
        il.Images.Add(New Bitmap(1, 1))
        il.Images.Add(My.Resources.search_xsmall)
        il.Images.Add(My.Resources.tick1)
        il.Images.Add(My.Resources.quitter_small)
        LV_Films.StateImageList = il
    End Sub

    ''' <summary>
    ''' Redraws the globe with a magnifier moving around an ellipse, pushing each frame to the
    ''' picture box until isSearchEnd is True.
    ''' </summary>
    Private Sub BW_MoveImageRecherche_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BW_MoveImageRecherche.DoWork
        Try
            'coordonnée de la terre
            Dim terreW As Integer = 18
            Dim terreH As Integer = 50

            Dim loupe As New Bitmap(My.Resources.loupeBig, 55, 55)
            loupe.MakeTransparent()

            ' EarthToDraw stays untouched; each frame starts from a fresh copy of it, so earlier
            ' magnifier positions do not accumulate.
            Dim Earth As Bitmap = My.Resources.Earth
            Dim EarthToDraw As Bitmap = My.Resources.Earth

            Dim gr As Graphics = Graphics.FromImage(Earth)

            While isSearchEnd = False
                ' One turn is 181 frames at least 10 ms apart, followed by a 1 s pause.
                For angle As Double = 0 To 360 Step 2
                    Try
                        ' The offsets move the magnifier through 40–60 px horizontally and 10–26
                        ' px vertically; at 90°, for example, x = 50 and y = 26.
                        Dim y As Integer = System.Math.Sin(angle * (Math.PI / 180)) * 8 + terreW
                        Dim x As Integer = System.Math.Cos(angle * (Math.PI / 180)) * 10 + terreH

                        If Earth IsNot Nothing Then Earth.Dispose()
                        Earth = New Bitmap(EarthToDraw)

                        gr = Graphics.FromImage(Earth)
                        gr.DrawImage(loupe, x, y, 55, 55)
                        gr.Dispose()

                        ' A separate copy is handed to the picture box because Earth is disposed
                        ' on the next frame; the copy it showed until now is disposed once replaced.
                        ' The picture box's own Invoke reaches the UI thread while Load still runs,
                        ' when Mono runs the form's Invoke on this thread.
                        Me.PB_ImageRecherche.Invoke(New MethodInvoker(Sub()
                                                        Dim imagePrecedente As Image = Me.PB_ImageRecherche.Image
                                                        Me.PB_ImageRecherche.Image = New Bitmap(Earth)
                                                        If imagePrecedente IsNot Nothing Then imagePrecedente.Dispose()
                                                        Me.PB_ImageRecherche.Refresh()
                                                    End Sub))

                        System.Threading.Thread.Sleep(10)
                    Catch ex As Exception
                        'petit soucis d'image, tant pis, ça arrive
                    End Try
                Next

                ' isSearchEnd is only checked between turns, so the animation can outlive the
                ' search by up to one full turn plus this pause.
                System.Threading.Thread.Sleep(1000)
            End While

        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

    Public Sub SetSearchEnd()
        ' Called through Invoke by the search thread when the loop ends.
        Me.L_Pourcent.Text = "Recherche terminée"
    End Sub

    Private Sub RechercheAutomatiqueInformationsFilms_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Move
        ' The form is never left minimized; minimizing instead toggles DivXManager's reduced
        ' state.
        If (Me.WindowState = Windows.Forms.FormWindowState.Minimized) Then
            Me.WindowState = FormWindowState.Normal

            If DivXManager.IsWindowReduced() = False Then
                DivXManager.ReduceWindow()
            Else
                DivXManager.RestoreWindow()
            End If
        End If
    End Sub

    Private Sub RechercheAutomatiqueInformationsFilms_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.isExited = True
        ' Also stops the animation loop when the form closes before the search ends.
        Me.isSearchEnd = True

        If DivXManager.IsWindowReduced() = True Then
            DivXManager.RestoreWindow()
        End If
    End Sub

    Private Sub RechercheAutomatiqueInformationsFilms_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' While a search runs, closing is always cancelled: a confirmed request only sets
        ' isExiting, and a repeat request just shows a wait notice.
        If Me.isExiting = True And Me.isSearchEnd = False Then
            MessageBox.Show(
                "Votre demande à déjà été prise en compte." & vbCrLf &
                "Veuillez patienter le temps de l'annulation, la fenêtre se fermera automatiquement.",
                " ",
                MessageBoxButtons.OK,
                MessageBoxIcon.Information
            )
            e.Cancel = True
        ElseIf Me.isSearchEnd = False Then
            Dim reponseUser As DialogResult = MessageBox.Show(
                "Voulez-vous vraiment terminer la recherche d'informations ?",
                " ",
                MessageBoxButtons.YesNo,
                MessageBoxIcon.Question,
                MessageBoxDefaultButton.Button2
            )

            If reponseUser = Windows.Forms.DialogResult.Yes Then
                Me.isExiting = True
            End If
            e.Cancel = True
        End If
    End Sub

    Private Sub RechercheAutomatiqueInformationsFilms_ResizeEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeEnd
    End Sub

    Private Function GetFilmForListViewItem(ByVal itemFilm As ListViewItem) As Film
        For Each film1 As Film In filmsToSearch
            If film1.Path = itemFilm.ToolTipText Then
                Return film1
            End If
        Next
        Return Nothing
    End Function

    Private Sub LV_Films_ItemMouseHover(ByVal sender As Object, ByVal e As System.Windows.Forms.ListViewItemMouseHoverEventArgs) Handles LV_Films.ItemMouseHover
        ' A new information window opens on each hover event; GetFilmForListViewItem returns
        ' Nothing when no film has the item's path.
        Dim iRF As New InformationRapideFilm(GetFilmForListViewItem(e.Item))
        iRF.Show()
    End Sub

End Class
