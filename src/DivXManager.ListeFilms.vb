' Loads the films of every collection on a worker thread while a modal progress dialog runs on the
' UI thread, then fills the main list view, the tree view, the quick-search suggestions and the
' quick-information panel, and handles the menu and panel actions on the displayed films. Each
' load follows the same pattern: the UI thread creates pd_wait and shows it modally, the worker
' does the work and marshals control changes through Invoke, then waits until pd_wait exists and
' is created before calling ForceClose. A list item is tied to its film only through the film UUID
' stored in ToolTipText, and GetListViewItemForFilm and GetFilmForListViewItem search linearly in
' each direction. The shared films collection feeds the list, the tree, the completion list and
' these lookups. filmInfoRapide holds the film shown in the information panel, which the star
' clicks and PlayFilmInfoRapide act on.
Imports System.Threading

Partial Public Class DivXManager
    Inherits System.Windows.Forms.Form

#Region "Récupération de la liste des films"

    ''' <summary>
    ''' Worker body started by GetFilmsInAllCollections_thread. It hides the views, optionally
    ''' rescans the collections, reloads films, rebuilds completion, refills the list and tree,
    ''' closes the wait dialog, and only then shows warnings or the new-films wizard.
    ''' </summary>
    Private Sub GetFilmsInAllCollections()

        ' In safe mode nothing is loaded, but the wait dialog still has to be closed. The
        ' safe-mode message is skipped on the first load at startup and shown on every later
        ' reload.
        If startInSafeMode = True Then
            ' The worker can reach this point before ShowDialog has created the dialog's window.
            ' Polling Created makes ForceClose act on a window that already exists.
            While pd_wait Is Nothing OrElse pd_wait.Created = False
                Thread.Sleep(1)
            End While
            pd_wait.ForceClose()
            If isFirstLoad = False Then
                Me.Invoke(New MethodInvoker(AddressOf ShowMessage_SafeModeUnableToLoadFilms))
            End If
            isFirstLoad = False
            Exit Sub
        End If

        Me.Invoke(New MethodInvoker(Sub() LV_Films.Visible = False))
        DisplayPanneauInformationRapideFilm(False)
        DisplayPanneauTreeView(False)
        DisplayPopupAffichage(False)
        DisplayPopupSearch(False)

        ' The collections are rescanned on every reload, but on the first load only when
        ' searchNewFilmsAtStartup is set. For example, a first load with that preference off skips
        ' UpdateFilmsDB and leaves the icon unchanged.
        If (isFirstLoad = True And PM.searchNewFilmsAtStartup = True) Or isFirstLoad = False Then
            ' A failure to update the dialog text is ignored so that the load itself goes on; the
            ' same pattern is used before each step below.
            Try
                If Not IsNothing(pd_wait) Then
                    pd_wait.SetMessage("Recherche de nouveaux films dans les collections...")
                End If
            Catch
            End Try
            CM.UpdateFilmsDB()
            ' The green icon marks that a scan for new films has run.
            Me.Invoke(New MethodInvoker(Sub() P_IconSearchedForNewFilms.BackgroundImage = My.Resources.carre_green_small))
        End If

        ' Cleared here so that every later call rescans and, in safe mode, shows the message.
        isFirstLoad = False

        Try
            If Not IsNothing(pd_wait) Then
                pd_wait.SetMessage("Chargement de la liste de vos films...")
            End If
        Catch
        End Try

        ' Clear empties the previous collection object in place before the field is pointed at the
        ' new one, so any other holder of the old reference sees it empty.
        films.Clear()
        films = CM.GetAllFilmsInDBForEveryCollections(PM.display_FilmsOnlyIfCollectionIsAvailable, True, True)

        Try
            If Not IsNothing(pd_wait) Then
                pd_wait.SetMessage("Récupération des informations de recherche...")
            End If
        Catch
        End Try
        ' Must follow the reassignment of films, since the suggestions are built from that field.
        UpdateRapideSearchCompletion()

        Try
            If Not IsNothing(pd_wait) Then
                pd_wait.SetMessage("Traitement et affichage des films...")
            End If
        Catch
        End Try

        ' Read now but acted on only after the wait dialog has been closed, so the warning icon
        ' and message come after loading.
        Dim isSomeCollectionAreUnavailable As Boolean = CM.isThereCollectionsUnavailable()

        ' The list is filled synchronously (DisplayAllFilms marshals to the UI thread), while the
        ' tree fill is only queued, so the label shows until it is done.
        ShowChargementTreeViewFilms()
        DisplayAllFilms()
        LoadFilmsInTreeView_thread()

        While pd_wait Is Nothing OrElse pd_wait.Created = False
            Thread.Sleep(1)
        End While
        pd_wait.ForceClose()

        ' The icon is set on every load, so a warning from an earlier load is cleared once all
        ' collections are back. The message box also depends on a preference.
        If isSomeCollectionAreUnavailable = True Then
            Me.Invoke(New MethodInvoker(AddressOf ShowWarningIcon_SomeCollectionAreUnavailable))
            If PM.display_MessageIfACollectionIsUnavailable = True Then
                Me.Invoke(New MethodInvoker(AddressOf ShowMessage_SomeCollectionAreUnavailable))
            End If
        Else
            Me.Invoke(New MethodInvoker(AddressOf HideWarningIcon_SomeCollectionAreUnavailable))
        End If

        ' Invoke blocks this worker until the wizard closes. If the wizard asks for it,
        ' ProcessNewFilmsImported starts a full new reload.
        If CM.nbNewFilmFoundAfterUpdateDB > 0 Then
            Me.Invoke(New MethodInvoker(AddressOf ProcessNewFilmsImported))
        End If

    End Sub

    ''' <summary>
    ''' Also called from worker threads (deleting films): the wait dialog is then opened on the UI
    ''' thread through Invoke. The dialog is created before the worker starts, so the worker never
    ''' waits on the previous one.
    ''' </summary>
    Public Sub GetFilmsInAllCollections_thread()
        ' Re-enters on the UI thread with Invoke, and Exit Sub keeps the calling thread from also
        ' creating a dialog.
        If Me.InvokeRequired Then
            Me.Invoke(New MethodInvoker(AddressOf GetFilmsInAllCollections_thread))
            Exit Sub
        End If
        pd_wait = New ProgressDialog("Chargement de la liste de vos films en cours...")
        Dim t As New Thread(AddressOf GetFilmsInAllCollections)
        t.Start()
        ' ShowDialog blocks here while pumping messages. The worker's Invoke and BeginInvoke calls
        ' run inside this modal loop until the worker calls ForceClose.
        pd_wait.ShowDialog()
    End Sub

    ''' <summary>
    ''' With no film, the "aucun film" label stays in place of the list and the side panels stay
    ''' folded.
    ''' </summary>
    Private Sub DisplayAllFilms()
        DisplayTheseFilms(films)
        If films.Count = 0 Then Exit Sub
        ' The panels then follow the user's preferences.
        DisplayPanneauInformationRapideFilm(PM.display_PanneauInfoRapideFilm)
        DisplayPanneauTreeView(PM.display_TreeViewListeFilm)
    End Sub

    ''' <summary>
    ''' Rebuilds the list with these films. In DivX Cover mode image k is the cover of film k; in
    ''' reading-state mode the four images are indexed by EtatLecture. Called from workers too: the
    ''' images and the list are made on the UI thread (under Mono, a control changed or images
    ''' drawn from a worker can hang or crash the display). It does not touch pd_wait.
    ''' </summary>
    Public Sub DisplayTheseFilms(ByVal filmsToDisplay As Collections.ObjectModel.Collection(Of Film))
        ' Re-invokes itself with the same argument and exits, so the rest of the method always
        ' runs on the UI thread.
        If Me.InvokeRequired Then Me.Invoke(New Action(Of Collections.ObjectModel.Collection(Of Film))(AddressOf DisplayTheseFilms), filmsToDisplay) : Exit Sub
        Dim images As New ImageList
        ' 32-bit depth keeps the transparency of the icons and covers.
        images.ColorDepth = ColorDepth.Depth32Bit
        If MODE_AFFICHAGE = MODE_AFFICHAGE_ETAT_LECTURE Then
            images.ImageSize = My.Resources.BouttonBlue.Size
            ' This order (blue, green, orange, grey) must match the menu item array in
            ' GetListViewGroupeForFilm and the colours chosen in
            ' UpdatePanneauInformationRapideFilm, which use the same reading-state indexes.
            images.Images.AddRange(New Image() {My.Resources.BouttonBlue, My.Resources.BouttonGreen, My.Resources.BouttonOrange, My.Resources.BouttonGray})
        Else
            ' The cover size is the film-strip image scaled by a percentage preference. For
            ' example, at 50 percent a 200×300 image gives 100×150 covers.
            Dim coefSizeImage As Double = PM.display_SizePelliculePercent / 100
            images.ImageSize = New Size(CInt(My.Resources.Pelicule.Width * coefSizeImage), CInt(My.Resources.Pelicule.Height * coefSizeImage))
            For Each f As Film In filmsToDisplay
                ' One resized bitmap is added per film, in order, so image k belongs to film k of
                ' filmsToDisplay.
                images.Images.Add(New Bitmap(f.GetJaquette(), images.ImageSize))
            Next
        End If
        ' Already on the UI thread here, so Invoke runs FillListViewFilms synchronously before
        ' this method returns.
        Me.Invoke(New Action(Of Collections.ObjectModel.Collection(Of Film), ImageList)(AddressOf FillListViewFilms), filmsToDisplay, images)
    End Sub

    ''' <summary>
    ''' Runs on the UI thread only. BeginUpdate and EndUpdate suppress redrawing while every item is
    ''' rebuilt. Groups are cleared too, so GetListViewGroupeForFilm recreates just the groups the
    ''' new films need.
    ''' </summary>
    Private Sub FillListViewFilms(ByVal filmsToDisplay As Collections.ObjectModel.Collection(Of Film), ByVal images As ImageList)
        LV_Films.BeginUpdate()
        LV_Films.Items.Clear()
        LV_Films.Groups.Clear()
        ' Reading-state mode uses tiles with the four state icons, and cover mode uses large
        ' icons.
        LV_Films.View = If(MODE_AFFICHAGE = MODE_AFFICHAGE_ETAT_LECTURE, View.Tile, View.LargeIcon)
        LV_Films.LargeImageList = images

        For k As Integer = 0 To filmsToDisplay.Count - 1
            Dim f As Film = filmsToDisplay(k)
            Dim item As New ListViewItem(GetNomAffichageFilm(f))
            ' The UUID in ToolTipText is the only link between an item and its film, and both
            ' lookup functions rely on it.
            item.ToolTipText = f.UUID
            item.Group = GetListViewGroupeForFilm(f)
            If MODE_AFFICHAGE = MODE_AFFICHAGE_ETAT_LECTURE Then
                ' Unknown reading states are drawn grey, like JAMAIS_VU.
                item.ImageIndex = If(f.EtatLecture >= 0 And f.EtatLecture <= 3, f.EtatLecture, Film.ETAT_LECTURE_JAMAIS_VU)
            Else
                ' The index is fixed at creation, so the item keeps its cover when the list
                ' reorders items. UpdateFilmInListView replaces the image at this index.
                item.ImageIndex = k
            End If
            LV_Films.Items.Add(item)
        Next
        ' In alphabetical mode items still get a group (by genre), but groups are not shown.
        LV_Films.ShowGroups = (TYPE_AFFICHAGE <> TYPE_AFFICHAGE_LISTE_ALPHABETIQUE)
        LV_Films.EndUpdate()

        ' Exactly one of the "no film" label and the list is visible.
        L_AucunFilm.Visible = (filmsToDisplay.Count = 0)
        LV_Films.Visible = Not L_AucunFilm.Visible
        SetBoutonsPopupAffichage()
        ' After a refill the panel shows a random film rather than a selection.
        If LV_Films.Items.Count > 0 Then UpdatePanneauInformationRapideFilm(True)
    End Sub

    Private Sub ShowChargementTreeViewFilms()
        ' Invoke is needed because this is called from the loading worker.
        Me.Invoke(New MethodInvoker(Sub() L_ChargementTreeViewFilms.Visible = True))
    End Sub

    ''' <summary>
    ''' The tree is filled on the UI thread once the worker has let go of it, so the wait dialog can
    ''' close first; the label shows the progress meanwhile. (TreeViewManager expands its nodes
    ''' directly, which under Mono a worker must not do.)
    ''' </summary>
    Private Sub LoadFilmsInTreeView_thread()
        Me.BeginInvoke(New MethodInvoker(AddressOf LoadFilmsInTreeView))
    End Sub

    Private Sub LoadFilmsInTreeView()
        ' The loading label is hidden only once TreeViewManager has listed every film.
        TVM.ListMyFilms(films)
        L_ChargementTreeViewFilms.Visible = False
    End Sub

    ''' <summary>
    ''' Suggestions of the quick search: the known titles, genres, directors, actors and
    ''' countries of the films, the fields searchFilms looks in.
    ''' </summary>
    Public Sub UpdateRapideSearchCompletion()
        If Me.InvokeRequired Then Me.Invoke(New MethodInvoker(AddressOf UpdateRapideSearchCompletion)) : Exit Sub
        ' The HashSet removes duplicates with its default, case-sensitive comparison. For example,
        ' two films by the same director give a single suggestion.
        Dim mots As New HashSet(Of String)
        For Each f As Film In films
            mots.UnionWith(New String() {f.NomAllocine, f.Genre, f.Realisateur, f.Nationalite})
            ' Actors are stored as one string joined by ", ". For example, "A, B, C" gives three
            ' suggestions, and empty pieces are dropped.
            mots.UnionWith(f.Acteurs.Split(New String() {", "}, StringSplitOptions.RemoveEmptyEntries))
        Next
        ' Removing after the unions keeps the "inconnu" placeholder and a null field from becoming
        ' suggestions. Remove does nothing when the value is absent.
        mots.Remove("inconnu")
        mots.Remove(Nothing)

        ' A new collection replaces the old one on each call, so suggestions from films no longer
        ' loaded disappear.
        autoCompletitionListSearchRapide = New AutoCompleteStringCollection
        autoCompletitionListSearchRapide.AddRange(mots.ToArray())
        TB_Search.AutoCompleteCustomSource = autoCompletitionListSearchRapide
    End Sub

    Private Sub ShowMessage_SafeModeUnableToLoadFilms()
        MessageBox.Show("Impossible de charger la liste de vos films:" + vbCrLf + "DivX Manager est actuellement en mode sans échec, car il s'est fermé de façon anormale. Pour quitter le mode sans échec, merci de redémarrer DivX Manager.", " ", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Sub

    ''' <summary>
    ''' The wizard gets the number of films found by the last scan. This runs on the UI thread
    ''' through Invoke, so a requested reload starts directly from here with its own wait dialog.
    ''' </summary>
    Private Sub ProcessNewFilmsImported()
        Dim newFilmWizard As New WizardNewFilmsImported(CM.nbNewFilmFoundAfterUpdateDB, Me)
        newFilmWizard.ShowDialog()
        If newFilmWizard.UpdateIsRequired = True Then
            GetFilmsInAllCollections_thread()
        End If
    End Sub

    Private Sub ShowWarningIcon_SomeCollectionAreUnavailable()
        P_IconWarningCollectionUnavailable.Visible = True
    End Sub

    Private Sub HideWarningIcon_SomeCollectionAreUnavailable()
        P_IconWarningCollectionUnavailable.Visible = False
    End Sub

    ''' <summary>
    ''' The text depends on whether films of unavailable collections are hidden (offline mode off)
    ''' or still listed.
    ''' </summary>
    Private Sub ShowMessage_SomeCollectionAreUnavailable()
        If PM.display_FilmsOnlyIfCollectionIsAvailable = True Then
            MessageBox.Show("Certaines de vos collections ne sont plus disponibles !" + vbCrLf + "Le mode hors ligne n'étant pas activé, les films de ces collections ne sont pas affichés." + vbCrLf + vbCrLf + "Ouvrez le gestionnaire de collections pour les gérer." + vbCrLf + "Vous pouvez également activer le mode hors ligne dans les préférences.", " ", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Else
            MessageBox.Show("Certaines de vos collections ne sont plus disponibles !" + vbCrLf + "Le mode hors ligne est activé.", " ", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub


    ''' <summary>
    ''' A film with no item yields Nothing. The resulting exception is swallowed, so the call then
    ''' does nothing.
    ''' </summary>
    Public Sub EnsureFilmVisibleInListView(ByVal filmToShow As Film)
        Try
            Dim filmItem As ListViewItem = GetListViewItemForFilm(filmToShow)
            filmItem.EnsureVisible()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Refreshes one item after its film changed, without rebuilding the list. It returns at once
    ''' when the film is not currently displayed, for example while only favourites are shown. The
    ''' red colour marks an edited film.
    ''' </summary>
    Public Sub UpdateFilmInListView(ByVal filmToProcess As Film, ByVal updateGroupeInListView As Boolean, ByVal setColorRed As Boolean)
        Dim filmItem As ListViewItem = GetListViewItemForFilm(filmToProcess)
        If filmItem Is Nothing Then Exit Sub

        filmItem.Text = GetNomAffichageFilm(filmToProcess)

        filmItem.ToolTipText = filmToProcess.UUID

        If updateGroupeInListView = True Then
            filmItem.Group = GetListViewGroupeForFilm(filmToProcess)
        End If
        If setColorRed = True Then
            filmItem.ForeColor = Color.Red
        End If

        'Update Image
        If MODE_AFFICHAGE = MODE_AFFICHAGE_ETAT_LECTURE Then Exit Sub
        ' Same size formula as DisplayTheseFilms, so the new cover matches the other images in the
        ' list.
        Dim coefSizeImage As Double = PM.display_SizePelliculePercent / 100
        Dim largeurImage As Integer = CInt(My.Resources.Pelicule.Width * coefSizeImage)
        Dim hauteurImage As Integer = CInt(My.Resources.Pelicule.Height * coefSizeImage)

        ' Replaces the item's own cover. Its position in the list cannot be used, because the list
        ' sorts items by text.
        LV_Films.LargeImageList.Images(filmItem.ImageIndex) = New Bitmap(filmToProcess.GetJaquette(), largeurImage, hauteurImage)
    End Sub

    ''' <summary>
    ''' The film's real name is used when the preference is on and the name is known, with the CD
    ''' number added for multipart films. For example, NomAllocine "X" with CD "2" gives "X (2)".
    ''' Otherwise the file name is shown.
    ''' </summary>
    Private Function GetNomAffichageFilm(ByVal filmToProcess As Film) As String
        If PM.display_NameOfFilmByRealName = True And filmToProcess.NomAllocine <> "inconnu" Then
            Dim numCD As String = filmToProcess.GetMultipartCDNumber()
            If numCD <> "inconnu" Then
                Return filmToProcess.NomAllocine + " (" + numCD + ")"
            Else
                Return filmToProcess.NomAllocine
            End If
        Else
            Return filmToProcess.NomFichier
        End If
    End Function

    Private Sub ShowMessage_NoInternetConnexion()
        MessageBox.Show("Impossible d'effectuer cette opération:" + vbCrLf + vbCrLf + "- Vous n'êtes pas connecté à internet" + vbCrLf + "- Votre débit internet est trop faible.", " ", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Sub

#End Region

#Region "Information rapide sur le film"

    ''' <summary>
    ''' The group name depends on the current display type. Types not matched keep the genre set on
    ''' the first line. Groups are keyed by their name, so each name is created once and then shared
    ''' by every film that has it.
    ''' </summary>
    Private Function GetListViewGroupeForFilm(ByVal filmToSearch As Film) As ListViewGroup
        Dim GroupName As String = filmToSearch.Genre

        Select Case TYPE_AFFICHAGE
            Case TYPE_AFFICHAGE_DATE_DE_SORTIE
                GroupName = filmToSearch.DateDeSortie
            Case TYPE_AFFICHAGE_DATE_IMPORTATION
                GroupName = filmToSearch.GetDateImportation_HumanReadable
            Case TYPE_AFFICHAGE_LISTE_ALPHABETIQUE
                GroupName = filmToSearch.Genre
            Case TYPE_AFFICHAGE_GENRE
                GroupName = filmToSearch.Genre
            Case TYPE_AFFICHAGE_NOTATION
                GroupName = filmToSearch.GetNotation_HumanReadable()
            Case TYPE_AFFICHAGE_REALISATEUR
                GroupName = filmToSearch.Realisateur
            Case TYPE_AFFICHAGE_ETAT_DE_LECTURE
                ' The groups are named like the reading-state menu items; an unknown state counts
                ' as JAMAIS_VU.
                Dim etats() As ToolStripMenuItem = {ARevoirToolStripMenuItem, DéjàVuToolStripMenuItem, CommencéToolStripMenuItem, JamaisVuToolStripMenuItem}
                ' The index is the reading state when it is between 0 and 3; any other value uses
                ' the JAMAIS_VU index.
                GroupName = etats(If(filmToSearch.EtatLecture >= 0 And filmToSearch.EtatLecture <= 3, filmToSearch.EtatLecture, Film.ETAT_LECTURE_JAMAIS_VU)).Text
        End Select

        ' Groups.Item returns Nothing for an unknown key, which is the cue to add the group with
        ' the name as both key and header.
        If LV_Films.Groups.Item(GroupName) Is Nothing Then
            LV_Films.Groups.Add(GroupName, GroupName)
        End If

        Return LV_Films.Groups.Item(GroupName)
    End Function

    Private Sub RechercherLesInformationsSurMesFilmsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RechercherLesInformationsSurMesFilmsToolStripMenuItem.Click

        If films.Count = 0 Then
            MessageBox.Show("Vous n'avez aucun film dans DivX Manager.", " ", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        ' The default button is No. Yes searches the selected films, No searches all unsorted and
        ' unknown films, and Cancel does nothing.
        Dim result As DialogResult = MessageBox.Show("Voulez-vous rechercher les informations sur les films sélectionnés ?" + vbCrLf + vbCrLf + "En cliquant sur non, DivX Manager recherchera les informations sur tous les films non triés et inconnus.", " ", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

        If result = Windows.Forms.DialogResult.Cancel Then
            Exit Sub

        ElseIf result = System.Windows.Forms.DialogResult.Yes Then
            If LV_Films.SelectedItems.Count = 0 Then
                MessageBox.Show("Veuillez d'abord sélectionner les films pour lesquels vous voulez rechercher les informations.", " ", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            ' The Boolean passed to the search window tells it whether to work on the selection,
            ' as chosen in the dialog above.
            Dim rech As New RechercheAutomatiqueInformationsFilms(Me, True)
            rech.ShowDialog()

        Else
            Dim rech As New RechercheAutomatiqueInformationsFilms(Me, False)
            rech.ShowDialog()

        End If

    End Sub

    ''' <summary>
    ''' Linear scan of the displayed items by UUID. It returns Nothing when the film is not shown in
    ''' the current view.
    ''' </summary>
    Public Function GetListViewItemForFilm(ByVal filmToSearch As Film) As System.Windows.Forms.ListViewItem
        For Each item In LV_Films.Items
            With CType(item, ListViewItem)
                If .ToolTipText = filmToSearch.UUID Then
                    Return CType(item, ListViewItem)
                End If
            End With
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Reverse lookup, searching the full films collection rather than the displayed items. It
    ''' returns Nothing if the item's UUID is no longer among the loaded films.
    ''' </summary>
    Public Function GetFilmForListViewItem(ByVal itemFilm As ListViewItem) As Film
        For Each currentFilm In films
            If currentFilm.UUID = itemFilm.ToolTipText Then Return currentFilm
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Only a single selection is mirrored in the tree. If the film or its node is not found, the
    ''' resulting exception is swallowed.
    ''' </summary>
    Private Sub SelectFilmInTreeView()
        If LV_Films.SelectedItems.Count = 0 Or LV_Films.SelectedItems.Count > 1 Then
            Exit Sub
        End If

        Try
            Dim fi As Film = GetFilmForListViewItem(LV_Films.SelectedItems(0))
            Dim nodeToSelect As TreeNode = TVM.FindTreeNode(fi.Path)
            nodeToSelect.EnsureVisible()
            TVM.SetSelectedNode(nodeToSelect)
        Catch ex As Exception
            'Par exemple aucun film ajouté dans DivX Manager.
        End Try
    End Sub

    ''' <summary>
    ''' With randomFilm False, the panel follows the selection and needs exactly one selected item.
    ''' With True, any displayed item is picked: Next's upper bound is exclusive, so with 5 items
    ''' the index is 0 to 4.
    ''' </summary>
    Public Sub UpdatePanneauInformationRapideFilm(ByVal randomFilm As Boolean)
        If LV_Films.SelectedItems.Count <> 1 And randomFilm = False Then
            Exit Sub
        End If

        Dim fi As Film
        If randomFilm = True Then
            Dim randomNumberGeneratorItem As Random = New Random()
            Dim filmIndexToSelect As Integer = randomNumberGeneratorItem.Next(0, LV_Films.Items.Count)
            fi = GetFilmForListViewItem(LV_Films.Items.Item(filmIndexToSelect))
        Else
            fi = GetFilmForListViewItem(LV_Films.SelectedItems(0))
        End If

        If fi Is Nothing Then
            Exit Sub
        End If

        ' Kept for the star clicks and PlayFilmInfoRapide, which act on the film last shown here.
        filmInfoRapide = fi

        L_IR_Genre.Text = fi.Genre
        L_IR_Duree.Text = fi.Duree
        L_IR_DateDeSortie.Text = fi.DateDeSortie
        L_IR_Realisateur.Text = fi.Realisateur
        L_IR_Acteur1.Text = fi.GetActeur(1)
        L_IR_Acteur2.Text = fi.GetActeur(2)
        L_IR_Acteur3.Text = fi.GetActeur(3)

        ' The previous cover is disposed before it is replaced, so each refresh releases the image
        ' it made.
        If Not P_JaquetteInfoRapideFilm.BackgroundImage Is Nothing Then
            P_JaquetteInfoRapideFilm.BackgroundImage.Dispose()
        End If
        ' New Bitmap copies the cover, so the panel owns the image that the next refresh disposes.
        P_JaquetteInfoRapideFilm.BackgroundImage = New Bitmap(fi.GetJaquette())

        ' A user note of 0 means no user rating, so the Allociné note is shown instead. For
        ' example, NoteUser 0 and NoteAllocine 4 show four stars.
        If fi.NoteUser = 0 Then
            AfficheNote_Etoile(fi.NoteAllocine)
        Else
            AfficheNote_Etoile(fi.NoteUser)
        End If

        ' Unknown reading states are drawn grey, like JAMAIS_VU.
        Select Case fi.EtatLecture
            Case Film.ETAT_LECTURE_A_REVOIR
                P_EtatLecture.BackgroundImage = New Bitmap(My.Resources.BouttonBlue)
            Case Film.ETAT_LECTURE_COMMENCE
                P_EtatLecture.BackgroundImage = New Bitmap(My.Resources.BouttonOrange)
            Case Film.ETAT_LECTURE_JAMAIS_VU
                P_EtatLecture.BackgroundImage = New Bitmap(My.Resources.BouttonGray)
            Case Film.ETAT_LECTURE_VU
                P_EtatLecture.BackgroundImage = New Bitmap(My.Resources.BouttonGreen)
            Case Else
                P_EtatLecture.BackgroundImage = New Bitmap(My.Resources.BouttonGray)
        End Select

        ' Only 10, 12, 16 and 18 have an icon. Any other value, such as 0 for no restriction,
        ' clears the image.
        Select Case fi.PG
            Case 10
                P_PG.BackgroundImage = My.Resources.PG_10
            Case 12
                P_PG.BackgroundImage = My.Resources.PG_12
            Case 16
                P_PG.BackgroundImage = My.Resources.PG_16
            Case 18
                P_PG.BackgroundImage = My.Resources.PG_18
            Case Else
                P_PG.BackgroundImage = Nothing
        End Select

    End Sub

    ''' <summary>
    ''' All five stars are first reset to the empty image, then the first Note stars are filled. For
    ''' example, 3 fills P_Note1 to P_Note3. Any value outside 1 to 5 leaves all five stars empty.
    ''' </summary>
    Public Sub AfficheNote_Etoile(ByVal Note As Integer)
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

    ''' <summary>
    ''' A selection change updates the panel and also selects the matching node in the tree.
    ''' </summary>
    Private Sub LV_Films_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LV_Films.SelectedIndexChanged
        UpdatePanneauInformationRapideFilm(False)
        SelectFilmInTreeView()
    End Sub

#End Region

#Region "Menu Films"

    Private Sub ActualiserLaListeDeMesFilmsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ActualiserLaListeDeMesFilmsToolStripMenuItem.Click
        GetFilmsInAllCollections_thread()
    End Sub

    Private Sub InformationsSurCeFilmToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InformationsSurCeFilmToolStripMenuItem.Click
        If LV_Films.SelectedItems.Count = 0 Then Exit Sub

        Dim infoFilm As New InformationFilm(Me, LV_Films.SelectedItems(0))
        infoFilm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Plays the film last shown in the panel, not the current selection.
    ''' </summary>
    Public Sub PlayFilmInfoRapide()
        Dim playWindow As New PlayFilm(filmInfoRapide)
        playWindow.ShowDialog()
    End Sub

    Private Sub LireCeFilmToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LireCeFilmToolStripMenuItem.Click
        If LV_Films.SelectedItems.Count = 0 Then Exit Sub

        Dim fi As Film = GetFilmForListViewItem(LV_Films.SelectedItems(0))

        Dim playWindow As New PlayFilm(fi)
        playWindow.ShowDialog()

        ' Refreshed after playback so the panel reflects any change made while playing.
        UpdatePanneauInformationRapideFilm(False)
    End Sub

#End Region

#Region "Window Size"

    ''' <summary>
    ''' "Reduced" means the window was moved 200 pixels below the primary working area. The test is
    ''' exact equality with that position, so any other move counts as not reduced.
    ''' </summary>
    Public Function IsWindowReduced() As Boolean
        Return (Me.Top = Screen.PrimaryScreen.WorkingArea.Height + 200)
    End Function

    Public Sub ReduceWindow()
        Me.Top = Screen.PrimaryScreen.WorkingArea.Height + 200
    End Sub

    Public Sub RestoreWindow()
        ' Restoring only centres the window, which undoes the off-screen move of ReduceWindow.
        Me.CenterToScreen()
    End Sub

#End Region

    ''' <summary>
    ''' Shows the password dialog modally, disposes it, and reads the outcome from SM.loginFailed.
    ''' </summary>
    Private Function AskPasswordWindow() As Boolean
        Dim pg As New PasswordGet()
        pg.ShowDialog()
        pg.Dispose()
        Return Not SM.loginFailed
    End Function

    ''' <summary>
    ''' Opens, through the shell, the folder that directly contains the film file. A password is
    ''' asked if either the play or the delete protection is on. Any failure, such as an unavailable
    ''' collection, shows the message.
    ''' </summary>
    Private Sub OuvrirLaCollectionContenantCeFilmToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OuvrirLaCollectionContenantCeFilmToolStripMenuItem.Click
        If LV_Films.SelectedItems.Count = 0 Then Exit Sub
        Dim fi As Film = Nothing

        Try
            fi = GetFilmForListViewItem(LV_Films.SelectedItems(0))
            If PM.askPassword_PlayFilmPG = True Or PM.askPassword_DeleteFilm = True Then
                If AskPasswordWindow() = False Then Exit Sub
            End If
            System.Diagnostics.Process.Start(My.Computer.FileSystem.GetParentPath(fi.Path))
        Catch ex As Exception
            MessageBox.Show("Impossible d'ouvrir la collection contenant ce film." + vbCrLf + "Vérifiez que la collection est disponible.", " ", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Removing the restriction (index 0) requires the password. Indexes 1 to 4 map to 10, 12, 16
    ''' and 18. The value is written to the database for every selected film.
    ''' </summary>
    Private Sub CB_AccordParentalFilm_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_AccordParentalFilm.SelectedIndexChanged
        If LV_Films.SelectedItems.Count = 0 Then Exit Sub

        If CB_AccordParentalFilm.SelectedIndex = 0 Then
            Dim test As Boolean = AskPasswordWindow()
            If test = False Then Exit Sub
        End If

        Dim selection As String
        Dim PG As Integer = 0
        Select Case CB_AccordParentalFilm.SelectedIndex
            Case 0
                PG = 0
            Case 1
                PG = 10
            Case 2
                PG = 12
            Case 3
                PG = 16
            Case 4
                PG = 18
        End Select

        For Each filmI As ListViewItem In LV_Films.SelectedItems
            Dim currentFilm As Film = GetFilmForListViewItem(filmI)
            currentFilm.PG = PG
            currentFilm.WriteInformationsInDB()
        Next

        If LV_Films.SelectedItems.Count > 1 Then
            selection = "L'accord parental a bien été modifié pour vos films."
        Else
            selection = "L'accord parental a bien été modifié pour votre film."
        End If

        MessageBox.Show(selection + vbCrLf + vbCrLf + "Si vous l'avez configuré dans les paramètres de DivX Manager, votre mot de passe vous sera demandé lors de la lecture des films nécessitants un accord parental souhaitable.", " ", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        UpdatePanneauInformationRapideFilm(False)
    End Sub

    ''' <summary>
    ''' Selects every displayed item.
    ''' </summary>
    Private Sub SelectionnerTousLesFilmsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectionnerTousLesFilmsToolStripMenuItem.Click
        If films.Count = 0 Then
            MessageBox.Show("Vous n'avez aucun film dans DivX Manager.", " ", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        For Each itemViewFilm As ListViewItem In LV_Films.Items
            itemViewFilm.Selected = True
        Next
    End Sub

    Private Sub RechercherAvancéeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RechercherAvancéeToolStripMenuItem.Click
        If films.Count = 0 Then
            MessageBox.Show("Vous n'avez aucun film dans DivX Manager.", " ", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        Dim searchAdvancedWindow As New RechercheAvance(Me)
        searchAdvancedWindow.ShowDialog()
    End Sub

    ''' <summary>
    ''' Same checks as the other handler, but it opens the root folder of the collection instead of
    ''' the film's own folder.
    ''' </summary>
    Private Sub OuvrirLaCollectionContenantCeFilmToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OuvrirLaCollectionContenantCeFilmToolStripMenuItem1.Click
        If LV_Films.SelectedItems.Count = 0 Then Exit Sub
        Dim fi As Film = Nothing

        Try
            fi = GetFilmForListViewItem(LV_Films.SelectedItems(0))
            If PM.askPassword_PlayFilmPG = True Or PM.askPassword_DeleteFilm = True Then
                If AskPasswordWindow() = False Then Exit Sub
            End If
            System.Diagnostics.Process.Start(fi.PathCollection)
        Catch ex As Exception
            MessageBox.Show("Impossible d'ouvrir la collection contenant ce film." + vbCrLf + "Vérifiez que la collection est disponible.", " ", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub AfficherTousMesFilmsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AfficherTousMesFilmsToolStripMenuItem.Click
        If films.Count = 0 Then
            MessageBox.Show("Vous n'avez aucun film dans DivX Manager.", " ", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        ' Redisplays the whole loaded collection without rescanning or reloading from the
        ' database.
        DisplayAllFilmsInMainView_thread()
    End Sub

    ''' <summary>
    ''' Here the worker is started before the new dialog is assigned. Its closing step waits until
    ''' pd_wait is non-null and created before calling ForceClose.
    ''' </summary>
    Private Sub DisplayAllFilmsInMainView_thread()
        Dim myThread As New System.Threading.Thread(New System.Threading.ThreadStart(AddressOf DisplayAllFilmsInMainView))
        myThread.Start()
        pd_wait = New ProgressDialog("Chargement de la liste de vos films en cours...")
        pd_wait.ShowDialog()
    End Sub

    Private Sub ShowMessage_NoFilmsFavorisFound()
        MessageBox.Show("Vous n'avez aucun film favoris dans DivX Manager.", " ", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Sub

    ''' <summary>
    ''' Runs on the worker. With no favourite film the list is left as it was, and the message is
    ''' shown only after the wait dialog has been closed.
    ''' </summary>
    Private Sub DisplayAllFilmsFavorisInMainView()
        Dim filmsFavorisFound As New ObjectModel.Collection(Of Film)
        For Each fi In films
            If fi.Favoris = True Then filmsFavorisFound.Add(fi)
        Next

        If filmsFavorisFound.Count > 0 Then
            DisplayTheseFilms(filmsFavorisFound)
        End If

        While pd_wait Is Nothing OrElse pd_wait.Created = False
            Thread.Sleep(1)
        End While
        pd_wait.ForceClose()

        If filmsFavorisFound.Count = 0 Then
            Me.Invoke(New MethodInvoker(AddressOf ShowMessage_NoFilmsFavorisFound))
        End If
    End Sub

    Private Sub DisplayAllFilmsFavorisInMainView_thread()
        Dim myThread As New System.Threading.Thread(New System.Threading.ThreadStart(AddressOf DisplayAllFilmsFavorisInMainView))
        myThread.Start()
        pd_wait = New ProgressDialog("Chargement de vos films favoris en cours...")
        pd_wait.ShowDialog()
    End Sub

    ''' <summary>
    ''' Runs on the worker: it refills the list from films, then closes the wait dialog once it
    ''' exists.
    ''' </summary>
    Private Sub DisplayAllFilmsInMainView()
        DisplayAllFilms()
        While pd_wait Is Nothing OrElse pd_wait.Created = False
            Thread.Sleep(1)
        End While
        pd_wait.ForceClose()
    End Sub

    ''' <summary>
    ''' A star click sets the user note of the film shown in the panel, saves it, and redraws the
    ''' stars; the other four star handlers do the same with their own value. filmInfoRapide must
    ''' already have been set by UpdatePanneauInformationRapideFilm.
    ''' </summary>
    Private Sub P_Note1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles P_Note1.Click
        filmInfoRapide.NoteUser = 1
        filmInfoRapide.WriteInformationsInDB()
        AfficheNote_Etoile(filmInfoRapide.NoteUser)
    End Sub

    Private Sub P_Note2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles P_Note2.Click
        filmInfoRapide.NoteUser = 2
        filmInfoRapide.WriteInformationsInDB()
        AfficheNote_Etoile(filmInfoRapide.NoteUser)
    End Sub

    Private Sub P_Note3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles P_Note3.Click
        filmInfoRapide.NoteUser = 3
        filmInfoRapide.WriteInformationsInDB()
        AfficheNote_Etoile(filmInfoRapide.NoteUser)
    End Sub

    Private Sub P_Note4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles P_Note4.Click
        filmInfoRapide.NoteUser = 4
        filmInfoRapide.WriteInformationsInDB()
        AfficheNote_Etoile(filmInfoRapide.NoteUser)
    End Sub

    Private Sub P_Note5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles P_Note5.Click
        filmInfoRapide.NoteUser = 5
        filmInfoRapide.WriteInformationsInDB()
        AfficheNote_Etoile(filmInfoRapide.NoteUser)
    End Sub

    ''' <summary>
    ''' After the preferences dialog, the collections are reloaded only when CM reports that a
    ''' database update is needed.
    ''' </summary>
    Private Sub PréférencesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PréférencesToolStripMenuItem.Click
        Dim pr As New Preferences()
        pr.ShowDialog()

        If CM.IsUpdateDBRequired() = True Then
            GetFilmsInAllCollections_thread()
        End If
    End Sub

    ''' <summary>
    ''' Edits the first selected film, behind a password if configured. Only when the dialog reports
    ''' a change is the item refreshed, with its group recomputed and its text turned red, and the
    ''' panel updated.
    ''' </summary>
    Private Sub ModifierLesInformationsSurCeFilmToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ModifierLesInformationsSurCeFilmToolStripMenuItem.Click
        If LV_Films.SelectedItems.Count = 0 Then Exit Sub
        If PM.askPassword_EditionFilm = True Then
            If AskPasswordWindow() = False Then Exit Sub
        End If

        Dim itemFilm As ListViewItem = LV_Films.SelectedItems(0)
        Dim filmToEdit As Film = GetFilmForListViewItem(itemFilm)

        Dim newInfoFilm As New ModifierInformationsFilm(filmToEdit)
        newInfoFilm.ShowDialog()

        If newInfoFilm.isFilmUpdated = True Then
            UpdateFilmInListView(filmToEdit, True, True)
            UpdatePanneauInformationRapideFilm(False)
        End If

    End Sub

    ''' <summary>
    ''' Switches the view to genre grouping, unless no film is loaded.
    ''' </summary>
    Private Sub ParGenreToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ParGenreToolStripMenuItem.Click
        If films.Count = 0 Then
            MessageBox.Show("Vous n'avez aucun film dans DivX Manager.", " ", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        SetAffichageFilms_Genre()
    End Sub

End Class
