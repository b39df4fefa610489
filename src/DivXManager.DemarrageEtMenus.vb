' Starts the main film-library window and handles most of its menus, side panels and sliding
' popups. Load runs in a fixed order: it reads the two marker files, applies a pending database
' restore, creates the collection, preference and security managers, and offers SafeMode after an
' unclean exit. It then writes the startup marker, checks the password and runs the first-start
' wizard, and only after that builds the tree and the genre list. Shown starts the two background
' monitors and the first film load. Long jobs (folder filter, search, report) run on a worker
' while the UI thread blocks in a modal ProgressDialog held in pd_wait; each worker waits for that
' dialog to exist, closes it, and sends any message back through Invoke.
Imports System.Collections.ObjectModel
Imports System.Drawing.Graphics
Imports System.IO

Partial Public Class DivXManager
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared between the UI thread, which replaces it with a new dialog and shows it modally, and
    ''' the workers, which poll its Created flag before closing it. Each worker starts before its
    ''' dialog is created, so the worker has to wait for the dialog before closing it.
    ''' </summary>
    Private pd_wait As New ProgressDialog("")

    ''' <summary>
    ''' Created once with the form and started only in Shown, which runs once per window; a Thread
    ''' object cannot be started twice.
    ''' </summary>
    Private thread_monitorFilmsAvailibility As New Threading.Thread(AddressOf MonitorFilmsAvailable)
    Private thread_monitorNewNotifications As New Threading.Thread(AddressOf MonitorNewNotifications)

    Public Sub New()
        InitializeComponent()
    End Sub

#Region "DEMARRAGE"

    Private Sub DivXManager_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The workers write to the controls directly.
        Control.CheckForIllegalCrossThreadCalls = False
        ' Keeps films non-null, so the many films.Count checks below cannot fail before the first
        ' load has run.
        If films Is Nothing Then films = New Collection(Of Film)

        ' Startup.dll is deleted on a normal close: found here, the last run did not end well.
        ' Preferences.dll missing means DivX Manager has never been started.
        Dim arretAnormal As Boolean = File.Exists(Var.FILE_STARTUP)
        ' Both markers are read before anything below writes them, so they describe the previous
        ' run rather than this one.
        Dim premierDemarrage As Boolean = Not File.Exists(Var.FILE_PREFERENCE_DIVXMANAGER)

        ' A restore chosen in the database manager is applied before the managers read DM4 (the
        ' Startup.dll of a backup made while running tells nothing of the last run).
        Using restauration As New RestaurationBaseDeDonne()
            restauration.ProcessRestaurationBaseDeDonne()
        End Using

        ' The managers close the window when they fail, so they are created here, not in New.
        CM = New CollectionManager()
        PM = New PreferenceManager()
        SM = New SecurityManager()
        ' A manager that failed has already closed the form; going on would touch disposed
        ' controls.
        If Me.IsDisposed Then Exit Sub

        If arretAnormal Then
            startInSafeMode = True
            Dim modeSansEchec As New SafeMode()
            ' Closing it without a choice closes DivX Manager.
            modeSansEchec.ShowDialog()
            ' Mono refuses a Close while a modal dialog is active, so the one SafeMode makes is
            ' lost: it is made again here, once the dialog is gone.
            If modeSansEchec.closeDM Then Me.Close()
            ' The dialog is disposed only after its closeDM flag has been read.
            modeSansEchec.Dispose()
            If Me.IsDisposed Then Exit Sub
        End If
        ' Written after the SafeMode check, so the previous run's marker is judged first; if this
        ' run ends badly, the new marker is still there at the next start.
        File.WriteAllText(Var.FILE_STARTUP, "")

        ' When the preference asks for it, a refused password closes the window before the wizard
        ' or the tree is built; Shown then sees IsDisposed and does nothing.
        If PM.askPassword_StartDivXManager = True Then
            If AskPasswordWindow() = False Then
                Me.Close()
                Exit Sub
            End If
        End If

        ' The wizard appears only when the preferences file was missing at launch, and it runs
        ' before the display defaults are read below.
        If premierDemarrage Then
            Dim assistant As New Wizard()
            assistant.ShowDialog()
        End If

        ' The tree manager is bound to the tree control here; the favourite handlers and the
        ' folder filter later look up nodes through it.
        TVM = New TreeViewManager(TV_ArbreFilms)
        ' Read after the wizard, which may change the default mode.
        TYPE_AFFICHAGE = PM.display_TypeAffichageOfFilmByDefault
        MODE_AFFICHAGE = PM.display_ModeAffichageOfFilmByDefault
        LoadGenres()
        MAJ = New MiseAJour()
        ' Sets the clock text at once instead of leaving it empty until the timer's first tick.
        T_Hour_Tick(Nothing, Nothing)
    End Sub

    Private Sub DivXManager_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Under Mono, Shown still comes after Load has closed the window (password refused).
        If Me.IsDisposed Then Exit Sub
        ' Paints the window before the monitors and the film load begin, so the user sees it while
        ' the load runs.
        Me.Refresh()
        ' Background threads, so a sleeping monitor does not keep the program alive.
        thread_monitorFilmsAvailibility.IsBackground = True
        thread_monitorFilmsAvailibility.Start()
        thread_monitorNewNotifications.IsBackground = True
        thread_monitorNewNotifications.Start()

        ' Set before the load is started, so that load can tell it is the first one of the
        ' session.
        isFirstLoad = True
        GetFilmsInAllCollections_thread()
    End Sub

    Private Sub T_Hour_Tick(sender As Object, e As EventArgs) Handles T_Hour.Tick
        L_Hour.Text = Now.ToString("HH:mm")
    End Sub

    ''' <summary>
    ''' DivX Manager has no source of notifications (NotificationManager is never given any), so
    ''' this monitor ends at once.
    ''' </summary>
    Private Sub MonitorNewNotifications()
    End Sub

#End Region

#Region "GENRES"

    ''' <summary>
    ''' Every genre DivX Manager knows: the built-in ones of Film, then the user's own, one per line
    ''' of the genres file. Shared, so the other windows read it from any thread; its order is the
    ''' order of the groups in those windows.
    ''' </summary>
    Public Shared groupesOfFilms As New List(Of String)

    ''' <summary>
    ''' Rebuilds the genre list and the genre combo from the built-in genres and the user file. It
    ''' runs at load time and again, on the UI thread, whenever the genre manager changes the file.
    ''' </summary>
    Private Sub LoadGenres()
        ' Creating an empty file first lets ReadAllLines below succeed on a first start.
        If Not File.Exists(Var.FILE_PREFERENCE_GROUPE_FILM) Then File.WriteAllText(Var.FILE_PREFERENCE_GROUPE_FILM, "")
        Dim genres As New List(Of String)(Film.AllGenreFilms)
        ' Blank lines are skipped, and so are exact duplicates (case-sensitive) of any genre
        ' already listed. A line is kept as written, so " Action" with a leading space is added as
        ' a separate genre next to "Action".
        For Each genre As String In File.ReadAllLines(Var.FILE_PREFERENCE_GROUPE_FILM)
            If genre.Trim() <> "" And Not genres.Contains(genre) Then genres.Add(genre)
        Next
        ' The shared field receives the finished list in one assignment, so a reader on another
        ' thread sees either the old list or the new one, never a half-filled list.
        groupesOfFilms = genres

        ' Refilling the combo changes its selection: that must not change the selected films' genre.
        RemoveHandler CB_ChangerGenreFilms.SelectedIndexChanged, AddressOf CB_ChangerGenreFilms_SelectedIndexChanged
        CB_ChangerGenreFilms.Items.Clear()
        CB_ChangerGenreFilms.Items.AddRange(genres.ToArray())
        AddHandler CB_ChangerGenreFilms.SelectedIndexChanged, AddressOf CB_ChangerGenreFilms_SelectedIndexChanged
    End Sub

    ''' <summary>
    ''' Called from the worker of GestionnaireGenres, which closes its own wait dialog afterwards.
    ''' </summary>
    Public Sub AGenreHasBeenAddedOrRemoved()
        ' Invoke waits until LoadGenres has finished on the UI thread, so the calling worker goes
        ' on only after the combo and the shared list are rebuilt.
        Me.Invoke(New MethodInvoker(AddressOf LoadGenres))
    End Sub

#End Region

#Region "GESTION DES FILMS"

    Private Sub AfficherLaFicheDeCeFilmSurAllocineToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AfficherLaFicheDeCeFilmSurAllocineToolStripMenuItem.Click
        ' Only the first selected film is used, even when several are selected.
        If Me.LV_Films.SelectedItems.Count = 0 Then Exit Sub
        Dim wFilm As Film = GetFilmForListViewItem(Me.LV_Films.SelectedItems(0))

        ' "inconnu" marks a film that has no linked page yet; Process.Start is attempted only for
        ' a real address.
        If wFilm.URLAllocine = "inconnu" Then
            MessageBox.Show("Désolé, ce film n'est pas relié à une fiche Allocine." & vbCrLf & "Avez-vous recherché les informations sur ce film ?", " ", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Else
            Try
                ' Opens the address with the system's default handler; any failure shows the
                ' address instead of raising an error.
                Process.Start(wFilm.URLAllocine)
            Catch ex As Exception
                MessageBox.Show("Impossible d'ouvir l'URL Allocine du film:" & vbCrLf & wFilm.URLAllocine, " ", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try
        End If
    End Sub

    Private Sub GérerMesGenresToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GérerMesGenresToolStripMenuItem.Click
        Dim wGestionnaireGenres As New GestionnaireGenres(Me)
        wGestionnaireGenres.ShowDialog()
    End Sub

    Private Sub DivXCoverToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DivXCoverToolStripMenuItem.Click
        If films.Count = 0 Then MessageBox.Show("Vous n'avez aucun film dans DivX Manager.", " ", MessageBoxButtons.OK, MessageBoxIcon.Exclamation) : Exit Sub

        ' The display-mode switches do nothing with an empty library, so each one is gated by the
        ' same message.
        SetModeAffichageFilms_DivXCover_thread()
    End Sub

    Private Sub EtatDeLectureToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EtatDeLectureToolStripMenuItem.Click
        If films.Count = 0 Then MessageBox.Show("Vous n'avez aucun film dans DivX Manager.", " ", MessageBoxButtons.OK, MessageBoxIcon.Exclamation) : Exit Sub

        SetModeAffichageFilms_EtatLecture()
    End Sub

#End Region

#Region "MENU GAUCHE"

    Private Sub OrganiserAutomatiquementMesFilmsEnSousdossiersDeGenreToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OrganiserAutomatiquementMesFilmsEnSousdossiersDeGenreToolStripMenuItem.Click
        If films.Count = 0 Then MessageBox.Show("Vous n'avez aucun film dans DivX Manager.", " ", MessageBoxButtons.OK, MessageBoxIcon.Exclamation) : Exit Sub

        ' Opened modally; the film list is reloaded only when the dialog reports that it moved
        ' files.
        Dim f As New OrganiserFilmsDossiersGenres(Me, False)
        f.ShowDialog()

        If f.updateIsRequired = True Then
            GetFilmsInAllCollections_thread()
            Exit Sub
        End If
    End Sub

    Private Sub AnnulerLaRechercheToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AnnulerLaRechercheToolStripMenuItem.Click
        ' With no films there is nothing to restore, so the click is ignored without a message.
        If films.Count = 0 Then Exit Sub
        DisplayAllFilmsInMainView_thread()
    End Sub

    Private Sub DivXBestofToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DivXBestofToolStripMenuItem.Click
        ' Either condition gives the same message: no films in the library at all, or none in the
        ' current list.
        If films.Count = 0 Or Me.LV_Films.Items.Count = 0 Then MessageBox.Show("Vous n'avez aucun film dans DivX Manager.", " ", MessageBoxButtons.OK, MessageBoxIcon.Exclamation) : Exit Sub

        Dim wDivxBestOf As New DivXBestOf
        wDivxBestOf.ShowDialog()
        ' When the dialog returns no films, the current list is left as it was.
        If wDivxBestOf.filmsToDisplay.Count > 0 Then
            DisplayTheseFilms(wDivxBestOf.filmsToDisplay)
        End If


    End Sub

#End Region

#Region "MENU DROITE"

    Private Sub ExporterMaListeDesFilmsEnHTMLToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExporterMaListeDesFilmsEnHTMLToolStripMenuItem.Click
        ' Opened modally; the export itself is handled by the dialog.
        Dim GF As New GenererListeFilmHTML
        GF.ShowDialog()
    End Sub

    ''' <summary>
    ''' Finds a list item by its ToolTipText and returns the first position that matches. It returns
    ''' -1 when the library is empty or nothing matches.
    ''' </summary>
    Private Function GetIndexOfFilmInLVFilm(filmItemToSearch As ListViewItem) As Integer
        If films.Count = 0 Then Return -1
        For i = 0 To Me.LV_Films.Items.Count - 1
            If Me.LV_Films.Items(i).ToolTipText = filmItemToSearch.ToolTipText Then
                Return i
            End If
        Next
        Return -1
    End Function

    Private Sub P_JaquetteInfoRapideFilm_Click(sender As Object, e As EventArgs) Handles P_JaquetteInfoRapideFilm.Click
        Try
            ' Any failure, such as the quick-info film having no item in the list, is ignored, and
            ' the selection stays as it was.
            Dim MonListViewItem As ListViewItem = GetListViewItemForFilm(filmInfoRapide)
            MonListViewItem.EnsureVisible()
            MonListViewItem.Selected = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The button toggles the panel. Folded means less than 10 px of it remain on screen: with a
    ''' width of 200, a folded panel sits at Left = -200, which is below -190, so a click shows it.
    ''' A shown panel sits at Left = -1, so a click folds it. The choice is saved to the preferences
    ''' before the panel moves.
    ''' </summary>
    Private Sub P_RabattreTreeView_Click(sender As Object, e As EventArgs) Handles P_RabattreTreeView.Click
        If films.Count > 0 Then
            If Me.P_ContainerTreeView.Left < (0 - Me.P_ContainerTreeView.Width + 10) Then
                PM.display_TreeViewListeFilm = True
                PM.WritePreferencesInDB()
                DisplayPanneauTreeView(True)
            Else
                PM.display_TreeViewListeFilm = False
                PM.WritePreferencesInDB()
                DisplayPanneauTreeView(False)
            End If
        End If
    End Sub

    Private Sub P_RabattreInfo_Click(sender As Object, e As EventArgs) Handles P_RabattreInfo.Click
        If films.Count > 0 Then
            ' Same as the tree panel: folded once less than 10 px of it are left in the window.
            PM.display_PanneauInfoRapideFilm = (Me.P_ContainerInfoRapide.Left > Me.ClientSize.Width - 10)
            PM.WritePreferencesInDB()
            DisplayPanneauInformationRapideFilm(PM.display_PanneauInfoRapideFilm)
        End If
    End Sub

    ''' <summary>
    ''' Folds the tree panel off the left edge, or brings it back; the list takes the freed room.
    ''' Moved on the UI thread: under Mono a move made from a worker is not seen at once.
    ''' </summary>
    Private Sub DisplayPanneauTreeView(display As Boolean)
        ' Calls from a worker are re-sent to the UI thread and the original call stops there, so
        ' the layout is only changed on the UI thread.
        If Me.InvokeRequired Then Me.Invoke(New Action(Of Boolean)(AddressOf DisplayPanneauTreeView), display) : Exit Sub
        ' The list keeps its right edge while its left edge follows the panel. With a panel 200
        ' wide and a list Right of 900: shown gives panel Left -1 and Right 199, list Left 208 and
        ' width 692; folded gives panel Right 0, list Left 9 and width 891.
        Dim droiteListe As Integer = Me.LV_Films.Right
        Me.P_ContainerTreeView.Left = If(display, -1, -Me.P_ContainerTreeView.Width)
        Me.LV_Films.Left = Me.P_ContainerTreeView.Right + 9
        Me.LV_Films.Width = droiteListe - Me.LV_Films.Left
    End Sub

    ''' <summary>
    ''' Folds the quick-information panel off the right edge, or brings it back.
    ''' </summary>
    Private Sub DisplayPanneauInformationRapideFilm(display As Boolean)
        If Me.InvokeRequired Then Me.Invoke(New Action(Of Boolean)(AddressOf DisplayPanneauInformationRapideFilm), display) : Exit Sub
        ' With a client width of 1000 and a panel 250 wide, showing puts the panel at Left 751 and
        ' folding puts it at 1000, just past the edge. The list then ends one pixel before the
        ' panel in either case.
        Me.P_ContainerInfoRapide.Left = If(display, Me.ClientSize.Width - Me.P_ContainerInfoRapide.Width + 1, Me.ClientSize.Width)
        Me.LV_Films.Width = Me.P_ContainerInfoRapide.Left - 1 - Me.LV_Films.Left
    End Sub

    Private Sub AfficherMesFilmsFavorisToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AfficherMesFilmsFavorisToolStripMenuItem.Click
        If films.Count = 0 Then MessageBox.Show("Vous n'avez aucun film dans DivX Manager.", " ", MessageBoxButtons.OK, MessageBoxIcon.Exclamation) : Exit Sub

        DisplayAllFilmsFavorisInMainView_thread()
    End Sub

    ''' <summary>
    ''' Every selected film is marked favourite and written to the database one by one; the tree
    ''' node's icon is then set to image 3, the favourite icon.
    ''' </summary>
    Private Sub OuiToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OuiToolStripMenuItem.Click
        If Me.LV_Films.SelectedItems.Count = 0 Then Exit Sub
        For Each item As ListViewItem In Me.LV_Films.SelectedItems
            Dim wFilm As Film = GetFilmForListViewItem(item)
            wFilm.Favoris = True
            wFilm.WriteInformationsInDB()

            'MONTRER EN FAVORIS LE FILM
            Try
                Dim nodeFound As TreeNode = TVM.FindTreeNode(wFilm.Path)
                ' Any failure while finding or updating the node is ignored, so the database
                ' change stays made and the loop goes on to the next film.
                nodeFound.ImageIndex = 3
            Catch ex As Exception

            End Try
        Next

    End Sub

    ''' <summary>
    ''' Same as the handler above, with image 2 as the icon for a film that is not a favourite.
    ''' </summary>
    Private Sub NonToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NonToolStripMenuItem.Click
        If Me.LV_Films.SelectedItems.Count = 0 Then Exit Sub
        For Each item As ListViewItem In Me.LV_Films.SelectedItems
            Dim wFilm As Film = GetFilmForListViewItem(item)
            wFilm.Favoris = False
            wFilm.WriteInformationsInDB()

            'SUPPRIMER LE MODE FAVORIS AU FILM
            Try
                Dim nodeFound As TreeNode = TVM.FindTreeNode(wFilm.Path)
                nodeFound.ImageIndex = 2
            Catch ex As Exception

            End Try

        Next
    End Sub

    ''' <summary>
    ''' Handles both the "no film" label and the import menu item. The collection manager is guarded
    ''' by its own optional password, and films are reloaded only when the collection manager says
    ''' the database needs it.
    ''' </summary>
    Private Sub L_AucunFilm_Click(sender As Object, e As EventArgs) Handles L_AucunFilm.Click, ImporterUneCollectionDeFilmsToolStripMenuItem.Click
        If PM.askPassword_StartGestionnaireCollection Then
            If AskPasswordWindow() = False Then Exit Sub
        End If

        Dim wGestionnaireCollections As New GestionnaireCollections
        wGestionnaireCollections.ShowDialog()
        If CM.IsUpdateDBRequired() Then GetFilmsInAllCollections_thread()
    End Sub

#Region "PANEL MENU"

    ''' <summary>
    ''' The panels act as large buttons: each one opens the drop-down of its matching menu item.
    ''' </summary>
    Private Sub P_MenuFilm_Click(sender As Object, e As EventArgs) Handles P_MenuFilm.Click
        Me.FilmsToolStripMenuItem.ShowDropDown()
    End Sub

    Private Sub P_MenuRecherche_Click(sender As Object, e As EventArgs) Handles P_MenuRecherche.Click
        Me.RechercheToolStripMenuItem.ShowDropDown()
    End Sub

    Private Sub P_MenuUtilitaire_Click(sender As Object, e As EventArgs) Handles P_MenuUtilitaire.Click
        Me.UtilitairesToolStripMenuItem.ShowDropDown()
    End Sub

    Private Sub P_MenuAffichage_Click(sender As Object, e As EventArgs) Handles P_MenuAffichage.Click
        Me.AffichageToolStripMenuItem.ShowDropDown()
    End Sub

    Private Sub P_MenuCreation_Click(sender As Object, e As EventArgs) Handles P_MenuCreation.Click
        Me.CréationToolStripMenuItem.ShowDropDown()
    End Sub

    Private Sub P_MenuAPropos_Click(sender As Object, e As EventArgs) Handles P_MenuAPropos.Click
        Me.AProposToolStripMenuItem.ShowDropDown()
    End Sub

#End Region

    Private Sub RejoindreLaPageFacebookToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RejoindreLaPageFacebookToolStripMenuItem.Click
        MessageBox.Show("En rejoignant la page Facebook, vous serez tenu au courant des dernières nouveautés, et vous pourrez poser facilement toutes vos questions !", " ", MessageBoxButtons.OK, MessageBoxIcon.Information)
        ' Failure to open the page is ignored; the information message has already been shown.
        Try
            Process.Start("https://social.example/pages/DivX-Manager")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub CréerUneJaquetteDVDPersonnaliséeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CréerUneJaquetteDVDPersonnaliséeToolStripMenuItem.Click
        MessageBox.Show("Cette fonction sera bientôt disponible :)", " ", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub OuvrirLeDossierToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OuvrirLeDossierToolStripMenuItem.Click
        Try
            ' The selected node's ToolTipText holds a path. For a file its parent folder is
            ' opened, for a folder the folder itself; a missing folder raises an exception whose
            ' text is shown in the message below.
            Dim path As String = TV_ArbreFilms.SelectedNode.ToolTipText
            Dim dirPath As String = path
            If IO.File.Exists(path) Then
                dirPath = My.Computer.FileSystem.GetParentPath(path)
            End If
            If Not IO.Directory.Exists(dirPath) Then Throw New Exception("Le répertoire n'est pas accessible.")
            Process.Start(dirPath)
        Catch ex As Exception
            MessageBox.Show("Impossible d'ouvrir ce dossier:" & vbCrLf & ex.Message & vbCrLf & vbCrLf & "Veuillez vérifier que la collection est toujours disponible.", " ", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub TV_ArbreFilms_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles TV_ArbreFilms.AfterSelect
        Try
            ' The node's Tag is compared with each film's Path. Every list item is deselected
            ' first, then only the first matching film is selected and scrolled into view; a node
            ' with no matching film leaves nothing selected.
            Dim pathToShow As String = e.Node.Tag

            For Each lv As ListViewItem In LV_Films.Items
                lv.Selected = False
            Next

            For Each wFilm As Film In films
                If wFilm.Path = pathToShow Then
                    Dim lv As ListViewItem = GetListViewItemForFilm(wFilm)
                    lv.EnsureVisible()
                    lv.Selected = True
                    Exit Sub
                End If
            Next

        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region "MENU POPUP AFFICHAGE"

    ''' <summary>
    ''' Slides the popup one pixel per step, waiting and pumping messages between steps so each
    ''' position is painted. With a height of 100 and the bar's bottom at 50, showing moves Top from
    ''' -50 to 48 (99 steps); hiding runs the same range upward and then makes the popup invisible.
    ''' </summary>
    Private Sub DisplayPopupAffichage(display As Boolean)
        ' Called from the loading worker too: the slide and its DoEvents run on the UI thread.
        If Me.InvokeRequired Then Me.Invoke(New Action(Of Boolean)(AddressOf DisplayPopupAffichage), display) : Exit Sub
        If display = False Then
            ' Hiding always starts from the fully open position, whatever Top was before.
            Me.P_PopupAffichage.Top = Me.P_TopStatusBar.Bottom - 2
            For i = Me.P_PopupAffichage.Top To Me.P_TopStatusBar.Bottom - Me.P_PopupAffichage.Height Step -1
                Me.P_PopupAffichage.Top = i
                Functions.Wait(3)
                Application.DoEvents()
            Next
            Me.P_PopupAffichage.Visible = False
        Else
            Me.P_PopupAffichage.Top = Me.P_TopStatusBar.Bottom - Me.P_PopupAffichage.Height
            Me.P_PopupAffichage.Visible = True
            For i = Me.P_PopupAffichage.Top To Me.P_TopStatusBar.Bottom - 2 Step 1
                Me.P_PopupAffichage.Top = i
                Functions.Wait(3)
                Application.DoEvents()
            Next
        End If
    End Sub

#End Region

#Region "MENU POPUP SEARCH"

#Region "ANIMATION"

    ''' <summary>
    ''' Same slide as the display popup. Showing also clears the search text first and gives the box
    ''' focus only once the slide is done.
    ''' </summary>
    Private Sub DisplayPopupSearch(display As Boolean)
        If Me.InvokeRequired Then Me.Invoke(New Action(Of Boolean)(AddressOf DisplayPopupSearch), display) : Exit Sub
        If display = False Then
            Me.P_PopupSearch.Top = Me.P_TopStatusBar.Bottom - 2
            For i = Me.P_PopupSearch.Top To Me.P_TopStatusBar.Bottom - Me.P_PopupSearch.Height Step -1
                Me.P_PopupSearch.Top = i
                Functions.Wait(3)
                Application.DoEvents()
            Next
            Me.P_PopupSearch.Visible = False
        Else
            Me.TB_Search.Text = ""
            Me.P_PopupSearch.Top = Me.P_TopStatusBar.Bottom - Me.P_PopupSearch.Height

            Me.P_PopupSearch.Visible = True
            For i = Me.P_PopupSearch.Top To Me.P_TopStatusBar.Bottom - 2 Step 1
                Me.P_PopupSearch.Top = i
                Functions.Wait(3)
                Application.DoEvents()
            Next
            Me.TB_Search.Focus()
        End If
    End Sub

#End Region

#Region "RECHERCHE DE FILM"

    Private Sub P_ShowPopupAffichage_Click(sender As Object, e As EventArgs) Handles P_ShowPopupAffichage.Click
        If films.Count = 0 Then MessageBox.Show("Vous n'avez aucun film dans DivX Manager.", " ", MessageBoxButtons.OK, MessageBoxIcon.Exclamation) : Exit Sub

        ' The search popup is closed before the display popup is toggled, so these buttons never
        ' leave both popups open.
        DisplayPopupSearch(False)
        DisplayPopupAffichage(Not Me.P_PopupAffichage.Visible)
    End Sub

#End Region


#End Region

#Region "LISTE DES FILMS"


    ''' <summary>
    ''' Escape in the list closes both popups, whichever one is open.
    ''' </summary>
    Private Sub LV_Films_KeyDown(sender As Object, e As KeyEventArgs) Handles LV_Films.KeyDown
        If e.KeyCode = Keys.Escape Then
            DisplayPopupAffichage(False)
            DisplayPopupSearch(False)
        End If
    End Sub

#End Region

#Region "TREEVIEW"

    ''' <summary>
    ''' Runs on a worker while the UI thread shows pd_wait modally. It shows the films of the
    ''' selected folder and its subfolders within the selected node's collection. When the selected
    ''' node is a film, that film's parent folder is used instead.
    ''' </summary>
    Private Sub DisplayOnlyFilmOfSelectedFolder()
        Try
            Dim pathToShow As String = TV_ArbreFilms.SelectedNode.ToolTipText
            ' The collection root is found from the selected node; only films of that collection
            ' are considered below.
            Dim pathCollection As String = TVM.GetFirstNodeOfChild(TV_ArbreFilms.SelectedNode).ToolTipText
            Dim displayedFilms As New Collection(Of Film)

            Dim parentDirectorySelectedCollection As String = ""
            Dim fileSelection As Boolean = False
            For Each f As Film In films
                If f.PathCollection = pathCollection Then
                    If f.Path = pathToShow Then
                        parentDirectorySelectedCollection = f.GetParentDirectoryPath
                        Exit For
                    End If
                End If
            Next

            ' No film matched the selected path, so the node is taken to be a folder and its own
            ' path is used.
            If parentDirectorySelectedCollection = "" Then
                parentDirectorySelectedCollection = pathToShow
            End If
            ' The trailing backslash keeps sibling folders apart. "D:\Films\Action" becomes
            ' "D:\Films\Action\", which is contained in "D:\Films\Action\Vieux\" but not in
            ' "D:\Films\Action2\".
            If Not parentDirectorySelectedCollection.EndsWith("\") Then parentDirectorySelectedCollection &= "\"
            If Not pathCollection.EndsWith("\") Then pathCollection &= "\"

            For Each f As Film In films
                Dim filmParentDirectory As String = f.GetParentDirectoryPath
                Dim filmCollection As String = f.PathCollection
                If Not filmParentDirectory.EndsWith("\") Then filmParentDirectory &= "\"
                If Not filmCollection.EndsWith("\") Then filmCollection &= "\"

                If filmCollection = pathCollection Then
                    If filmParentDirectory.Contains(parentDirectorySelectedCollection) Then
                        displayedFilms.Add(f)
                    End If
                End If
            Next

            DisplayTheseFilms(displayedFilms)

            ' The dialog is shown by the UI thread after this worker started, so closing it before
            ' it exists would be lost and the UI would stay blocked.
            While Me.pd_wait Is Nothing Or Me.pd_wait.Created = False
                Threading.Thread.Sleep(1)
            End While

            Me.pd_wait.ForceClose()
        Catch ex As Exception
            ' The error path closes the dialog the same way before showing the message, so the UI
            ' is not left blocked behind it.
            While Me.pd_wait Is Nothing Or Me.pd_wait.Created = False
                Threading.Thread.Sleep(1)
            End While
            Me.pd_wait.ForceClose()
            MessageBox.Show("Impossible d'afficher les films de ce dossier:" & vbCrLf & ex.Message, " ", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub NafficherQueCetteCollectionToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NafficherQueCetteCollectionToolStripMenuItem.Click
        ' The worker is started before the dialog is created, because ShowDialog blocks here until
        ' the worker closes it.
        Dim thread_Display As New System.Threading.Thread(AddressOf DisplayOnlyFilmOfSelectedFolder)
        thread_Display.Start()
        pd_wait = New ProgressDialog("Chargement des films en cours...")
        pd_wait.ShowDialog()
    End Sub

#End Region

    Private Sub ParÉtatDeLectureToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ParÉtatDeLectureToolStripMenuItem.Click
        If films.Count = 0 Then MessageBox.Show("Vous n'avez aucun film dans DivX Manager.", " ", MessageBoxButtons.OK, MessageBoxIcon.Exclamation) : Exit Sub

        SetAffichageFilms_EtatLecture()
    End Sub

    Private Sub P_DisplaySearch_Click(sender As Object, e As EventArgs) Handles P_DisplaySearch.Click
        If films.Count = 0 Then MessageBox.Show("Vous n'avez aucun film dans DivX Manager.", " ", MessageBoxButtons.OK, MessageBoxIcon.Exclamation) : Exit Sub

        DisplayPopupAffichage(False)
        DisplayPopupSearch(Not Me.P_PopupSearch.Visible)
    End Sub

#Region "RECHERCHE DE FILM"

    Private Sub TB_Search_KeyDown(sender As Object, e As KeyEventArgs) Handles TB_Search.KeyDown
        ' Enter starts a search only when the text has something other than spaces; a text made
        ' only of spaces is ignored.
        If e.KeyCode = Keys.Enter And TB_Search.Text.Replace(" ", "") <> "" Then
            If films.Count = 0 Then MessageBox.Show("Vous n'avez aucun film dans DivX Manager.", " ", MessageBoxButtons.OK, MessageBoxIcon.Exclamation) : Exit Sub
            searchFilms_thread()
        ElseIf e.KeyCode = Keys.Escape Then
            DisplayPopupSearch(False)
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as the folder filter: the worker starts first, then the UI thread blocks in a
    ''' new wait dialog until the worker closes it.
    ''' </summary>
    Private Sub searchFilms_thread()
        Dim t As New Threading.Thread(AddressOf searchFilms)
        t.Priority = Threading.ThreadPriority.Highest
        t.Start()
        pd_wait = New ProgressDialog("Recherche de films en cours...")
        pd_wait.ShowDialog()
    End Sub

    Private Sub searchFilms()
        Dim foundedFilms As New Collection(Of Film)
        foundedFilms.Clear()
        ' The search text is read through Invoke because this runs on a worker; lowercasing both
        ' sides makes the match case-insensitive.
        Dim searchText As String = CStr(Me.Invoke(New Func(Of String)(Function() TB_Search.Text))).ToLower

        ' Fields are tested in order and the first match adds the film, so a film matching several
        ' fields is added once. For example, "drame" matching only the genre still adds that film.
        For Each f As Film In films
            If f.NomAllocine.ToLower.Contains(searchText) Then 'NOM FILM
                foundedFilms.Add(f)
            ElseIf f.Path.ToLower.Contains(searchText) Then 'EMPLACEMENT
                foundedFilms.Add(f)
            ElseIf f.Genre.ToLower.Contains(searchText) Then 'GENRE
                foundedFilms.Add(f)
            ElseIf f.Acteurs.ToLower.Contains(searchText) Then 'ACTEUR
                foundedFilms.Add(f)
            ElseIf f.Realisateur.ToLower.Contains(searchText) Then 'REALISATEUR
                foundedFilms.Add(f)
            ElseIf f.Nationalite.ToLower.Contains(searchText) Then 'PAYS
                foundedFilms.Add(f)
            Else
            End If
        Next

        ' With no match the current list is left as it was, and a message is shown instead once
        ' the dialog is closed.
        If foundedFilms.Count > 0 Then DisplayTheseFilms(foundedFilms)

        While Me.pd_wait Is Nothing Or Me.pd_wait.Created = False
            Threading.Thread.Sleep(1)
        End While

        Me.pd_wait.ForceClose()

        If foundedFilms.Count = 0 Then Me.Invoke(New MethodInvoker(AddressOf ShowMessage_NoResultsFound))
    End Sub

    Private Sub ShowMessage_NoResultsFound()
        MessageBox.Show("DivX Manager n'a trouvé aucun film correpondant à votre recherche", " ", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Sub

#End Region

    Private Sub P_IconSearchedForNewFilms_Click(sender As Object, e As EventArgs) Handles P_IconSearchedForNewFilms.Click
        ' Tells whether the search for new films has run at least once in this session; the answer
        ' comes from the collection manager.
        If CM.IsDBHasBeenUpdated() Then
            MessageBox.Show("La recherche de nouveaux films a bien été effectuée au moins une fois depuis le démarrage de DivX Manager.", " ", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            MessageBox.Show("La recherche de nouveaux films n'a jamais été faite depuis le démarrage de DivX Manager." & vbCrLf & "Allez dans le menu 'Films > Actualiser la liste de mes films' pour rechercher les nouveaux films.", " ", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

#Region "REPORT"

    Private Sub generateReport_thread()
        Dim t As New Threading.Thread(AddressOf generateReport)
        t.Priority = Threading.ThreadPriority.Highest
        t.Start()
        pd_wait = New ProgressDialog("Génération du rapport en cours...")
        pd_wait.ShowDialog()
    End Sub

    ''' <summary>
    ''' Runs on a worker. The report is produced first, then the wait dialog is closed, then the
    ''' result message is shown on the UI thread, so the message never appears behind the dialog.
    ''' </summary>
    Private Sub generateReport()
        Dim success As Boolean = ReportManager.GenerateReport()

        While Me.pd_wait Is Nothing Or Me.pd_wait.Created = False
            Threading.Thread.Sleep(1)
        End While

        Me.pd_wait.ForceClose()

        If success = False Then
            Me.Invoke(New MethodInvoker(AddressOf ShowMessage_UnableToGenerateReport))
        Else
            Me.Invoke(New MethodInvoker(AddressOf ShowMessage_GenerateReportOK))
        End If
    End Sub

    Private Sub ShowMessage_UnableToGenerateReport()
        MessageBox.Show("Une erreur est survenue lors de la génération du rapport !", " ", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Sub

    Private Sub ShowMessage_GenerateReportOK()
        MessageBox.Show("Le rapport de DivX Manager à bien été généré sur votre Bureau." & vbCrLf & "Envoyez-moi ce fichier en cas de problème, par mail: support@mail.example", " ", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub GénérerUnRapportSurDivXManagerToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GénérerUnRapportSurDivXManagerToolStripMenuItem.Click
        generateReport_thread()
    End Sub

#End Region

    Private Sub AfficherLesFilmsCachésDeCetteCollectionToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AfficherLesFilmsCachésDeCetteCollectionToolStripMenuItem.Click
        Try
            ' The hidden films are listed for the collection that contains the selected node, not
            ' just for the node itself.
            Dim path As String = TVM.GetFirstNodeOfChild(TV_ArbreFilms.SelectedNode).ToolTipText
            DisplayGestionnaireFilmsCaches(path)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Only a collection root node, whose path equals a collection's path, opens the disk
    ''' information window. That window is not modal, and a new one is opened on each hover.
    ''' </summary>
    Private Sub TV_ArbreFilms_NodeMouseHover(sender As Object, e As TreeNodeMouseHoverEventArgs) Handles TV_ArbreFilms.NodeMouseHover
        Try
            Dim pathToFind As String = e.Node.ToolTipText
            For Each cc As CollectionFilms In CM.GetCollections(False, False)
                If cc.GetPath = pathToFind Then
                    Dim ID As New InformationDisque(pathToFind)
                    ID.Show()
                    Exit For
                End If
            Next
        Catch ex As Exception

        End Try
    End Sub

#Region "HANDLE MOUSE OUT OF DIVX MANAGER LIST"

    ''' <summary>
    ''' Escape pressed while a popup has focus closes both popups, the same as Escape in the list.
    ''' </summary>
    Private Sub P_PopupAffichage_PreviewKeyDown(sender As Object, e As PreviewKeyDownEventArgs) Handles P_PopupAffichage.PreviewKeyDown
        If e.KeyCode = Keys.Escape Then
            Me.DisplayPopupAffichage(False)
            Me.DisplayPopupSearch(False)
        End If
    End Sub

    Private Sub P_PopupSearch_PreviewKeyDown(sender As Object, e As PreviewKeyDownEventArgs) Handles P_PopupSearch.PreviewKeyDown
        If e.KeyCode = Keys.Escape Then
            Me.DisplayPopupAffichage(False)
            Me.DisplayPopupSearch(False)
        End If
    End Sub

#End Region

    Private Sub GérerMaBaseDeDonnéesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GérerMaBaseDeDonnéesToolStripMenuItem.Click
        ' Opened modally; a restore chosen there is applied by Load at the next start.
        Dim gdb As New GestionnaireBaseDeDonnee
        gdb.ShowDialog()
    End Sub

#Region "INFO RAPIDE EVENTS"


    ''' <summary>
    ''' A new actors window for the quick-info film opens on each mouse entry, and the leave handler
    ''' below closes it.
    ''' </summary>
    Private Sub L_IR_Acteur1_MouseEnter(sender As Object, e As EventArgs) Handles L_IR_Acteur1.MouseEnter
        If Not PD_showActor Is Nothing Then
            PD_showActor = Nothing
        End If
        PD_showActor = New ShowActors(filmInfoRapide)
        PD_showActor.Show()
    End Sub

    Private Sub L_IR_Acteur1_MouseLeave(sender As Object, e As EventArgs) Handles L_IR_Acteur1.MouseLeave
        PD_showActor.Close()
    End Sub

    Private Sub L_IR_PlusInfos_Click(sender As Object, e As EventArgs) Handles L_IR_PlusInfos.Click
        Try
            ' Opens the full information dialog for the list item of the quick-info film; any
            ' failure, such as the film having no item, is ignored.
            Dim fu As ListViewItem = GetListViewItemForFilm(filmInfoRapide)
            Dim infFilm As New InformationFilm(Me, fu)
            infFilm.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub P_AR_TypeGenre_Click(sender As Object, e As EventArgs) Handles P_AR_TypeGenre.Click
        If films.Count = 0 Then MessageBox.Show("Vous n'avez aucun film dans DivX Manager.", " ", MessageBoxButtons.OK, MessageBoxIcon.Exclamation) : Exit Sub

        SetAffichageFilms_Genre()
    End Sub

#End Region


End Class
