' Runs the main window's film actions: menu commands, reading-state and genre changes, hiding,
' deleting, renaming, copying and opening the various film dialogs. Most handlers first check
' either the shared films collection or the LV_Films selection. They then turn each ListViewItem
' into its Film through GetFilmForListViewItem, change that Film and save it with
' WriteInformationsInDB. Afterwards they refresh only the quick-information panel, or reload
' everything through GetFilmsInAllCollections_thread. Deletion is split across two threads: the
' click handler starts DeleteSelectedFilms and then blocks in the modal pd_wait dialog, which the
' worker closes once it sees that dialog exists. Search dialogs hand back searchFilmsResults,
' which go to DisplayTheseFilms only when non-empty.
Option Strict On

Imports System.Threading
Imports System.Collections.ObjectModel

Partial Public Class DivXManager
    Inherits System.Windows.Forms.Form


#Region "Variables et propriétés"

    ' Fenêtre d'attente pendant la suppression des films

    ' Affichage d'informations


    Public Shared films As Collection(Of Film)

    ''' <summary>
    ''' Every item here maps back to a Film through GetFilmForListViewItem. WithEvents is what lets
    ''' the Handles clauses below attach to its Click, DoubleClick and ItemMouseHover events.
    ''' </summary>
    Public WithEvents LV_Films As System.Windows.Forms.ListView
#End Region

#Region "Evenements et méthodes"

#Region "Menu Fichier"


    ''' <summary>
    ''' The guard counts the shared films collection, not the list view. It only fires when nothing
    ''' is loaded at all, so a view filtered down to zero items still passes.
    ''' </summary>
    Private Sub EnListeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnListeToolStripMenuItem.Click
        If (DivXManager.films.Count = 0) Then
            MessageBox.Show("Vous n'avez aucun film dans DivX Manager.", " ", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        SetAffichageFilms_ListeAlphabetique()
    End Sub

    Private Sub RechercherUnFilmSurAllocineToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RechercherUnFilmSurAllocineToolStripMenuItem.Click
        Dim recherche As New RechercheFilmAllocine
        recherche.ShowDialog()
    End Sub

#End Region

#Region "Modification etat lecture des films"
    ''' <summary>
    ''' The four reading-state handlers use the same number for EtatLecture and for the list icon: 0
    ''' here, 1 déjà vu, 2 commencé, 3 jamais vu. The image list order must therefore follow these
    ''' codes.
    ''' </summary>
    Private Sub ARevoirToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ARevoirToolStripMenuItem.Click
        If (LV_Films.SelectedItems.Count = 0) Then Exit Sub

        For Each item As ListViewItem In LV_Films.SelectedItems
            Dim leFilm As Film = GetFilmForListViewItem(item)
            ' Changer couleur imagelist vue liste si besoin
            If (MODE_AFFICHAGE = 1) Then item.ImageIndex = 0
            ' The state is saved in every display mode, even though the icon is only changed when
            ' MODE_AFFICHAGE is 1.
            leFilm.EtatLecture = 0
            leFilm.WriteInformationsInDB()
        Next item

        ' The panel is refreshed once, after all selected films are saved. The list itself is not
        ' reloaded, so the items keep their place and selection.
        UpdatePanneauInformationRapideFilm(False)
    End Sub

    ''' <summary>
    ''' Same flow as the handler above, with state and icon code 1.
    ''' </summary>
    Private Sub DéjàVuToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DéjàVuToolStripMenuItem.Click
        If (LV_Films.SelectedItems.Count = 0) Then Exit Sub

        For Each item As ListViewItem In LV_Films.SelectedItems
            Dim leFilm As Film = GetFilmForListViewItem(item)
            ' Changer couleur imagelist vue liste si besoin
            If (MODE_AFFICHAGE = 1) Then item.ImageIndex = 1
            leFilm.EtatLecture = 1
            leFilm.WriteInformationsInDB()
        Next item

        UpdatePanneauInformationRapideFilm(False)
    End Sub

    ''' <summary>
    ''' Same flow, with state and icon code 2.
    ''' </summary>
    Private Sub CommencéToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CommencéToolStripMenuItem.Click
        If (LV_Films.SelectedItems.Count = 0) Then Exit Sub

        For Each item As ListViewItem In LV_Films.SelectedItems
            Dim leFilm As Film = GetFilmForListViewItem(item)
            ' Changer couleur imagelist vue liste si besoin
            If (MODE_AFFICHAGE = 1) Then item.ImageIndex = 2
            leFilm.EtatLecture = 2
            leFilm.WriteInformationsInDB()
        Next item

        UpdatePanneauInformationRapideFilm(False)
    End Sub

    ''' <summary>
    ''' Same flow, with state and icon code 3.
    ''' </summary>
    Private Sub JamaisVuToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JamaisVuToolStripMenuItem.Click
        If (LV_Films.SelectedItems.Count = 0) Then Exit Sub

        For Each item As ListViewItem In LV_Films.SelectedItems
            Dim leFilm As Film = GetFilmForListViewItem(item)
            ' Changer couleur imagelist vue liste si besoin
            If (MODE_AFFICHAGE = 1) Then item.ImageIndex = 3
            leFilm.EtatLecture = 3
            leFilm.WriteInformationsInDB()
        Next item

        UpdatePanneauInformationRapideFilm(False)
    End Sub
#End Region

    ' Changer genre film
    Private Sub CB_ChangerGenreFilms_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_ChangerGenreFilms.SelectedIndexChanged
        ' Checking the selection before the password means the user is never prompted when there
        ' is nothing to change.
        If (LV_Films.SelectedItems.Count = 0) Then Exit Sub

        ' A password is asked only when that option is on. A refused prompt leaves before any film
        ' is touched.
        If (PM.askPassword_EditionFilm = True) Then
            Dim passwordEntre As Boolean = AskPasswordWindow()
            If (passwordEntre = False) Then Exit Sub
        End If

        For Each item As ListViewItem In LV_Films.SelectedItems
            Dim leFilm As Film = GetFilmForListViewItem(item)
            ' The genre is stored as the text of the chosen combo entry.
            leFilm.Genre = CB_ChangerGenreFilms.SelectedItem.ToString()
            ' The group is computed from the film after its genre is set, so this call must follow
            ' the assignment. It moves the item at once, without a full reload.
            item.Group = GetListViewGroupeForFilm(leFilm)
            leFilm.WriteInformationsInDB()
        Next item

        UpdatePanneauInformationRapideFilm(False)
    End Sub

#Region "Supprimer un film"
    ''' <summary>
    ''' Deletes the selected films, then waits until the modal dialog opened by
    ''' SupprimerCesFilmsToolStripMenuItem_Click exists before closing it. That handler creates the
    ''' dialog only after starting this thread, so the removals may finish first. Closing before
    ''' that point would hit Nothing or leave the dialog open with nobody to close it.
    ''' </summary>
    Private Sub DeleteSelectedFilms()
        ' Suppression des objets
        ' This runs on a worker thread: the selection is read on the window's thread.
        Dim selection As ListViewItem() = CType(Me.Invoke(New Func(Of ListViewItem())(Function() LV_Films.SelectedItems.Cast(Of ListViewItem)().ToArray())), ListViewItem())
        ' Iterating the array snapshot keeps this loop off the live SelectedItems collection,
        ' which belongs to the window's thread.
        For Each itemSelected As ListViewItem In selection
            Dim leFilm As Film = GetFilmForListViewItem(itemSelected)
            leFilm.Remove()
        Next itemSelected

        ' Attente de la fermeture du formulaire d'attente
        While (pd_wait Is Nothing OrElse pd_wait.Created = False)
            ' Polls every millisecond until pd_wait has been assigned and its window handle
            ' created.
            System.Threading.Thread.Sleep(1)
        End While

        ' Fermeture du form
        pd_wait.ForceClose()

        'MAJ affichage
        GetFilmsInAllCollections_thread()
    End Sub

    ''' <summary>
    ''' The order is: confirmation, optional password, start the worker, then block in ShowDialog.
    ''' ShowDialog does not return until the worker closes the dialog, so the thread must be started
    ''' before it.
    ''' </summary>
    Private Sub SupprimerCesFilmsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SupprimerCesFilmsToolStripMenuItem.Click
        If (LV_Films.SelectedItems.Count = 0) Then Exit Sub

        Dim result As DialogResult = MessageBox.Show("Voulez-vous vraiment supprimer les films ?" & vbCrLf & vbCrLf & _
                                                     "Attention: dans certains cas, le film sera définitivement supprimé" & vbCrLf & _
                                                     "Attention: toutes les informations sur vos films seront perdus.", _
                                                     " ", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2)

        ' The default button is the second one (No), so pressing Enter does not delete anything.
        If result = Windows.Forms.DialogResult.No Then Exit Sub

        If (PM.askPassword_DeleteFilm = True) Then
            If (AskPasswordWindow() = False) Then Exit Sub
        End If

        ' DeleteSelectedFilms then runs alongside the dialog that is opened just below.
        Dim threadEffacerFilms As Thread = New Thread(AddressOf Me.DeleteSelectedFilms)
        threadEffacerFilms.Start()

        ' pd_wait is assigned only after the worker has started; the wait loop in
        ' DeleteSelectedFilms covers that gap.
        pd_wait = New ProgressDialog("Suppression des films en cours...")
        pd_wait.ShowDialog()

    End Sub
#End Region

    ' Ouverture fenêtre DivX TV

    Private Sub DivXCinemaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DivXCinemaToolStripMenuItem.Click
        If (DivXManager.films.Count = 0) Then
            MessageBox.Show("Vous n'avez aucun film dans DivX Manager.", " ", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        'Vérfier si l'écran est 1920x1080
        If Not (Screen.PrimaryScreen.Bounds.Width = 1920 And Screen.PrimaryScreen.Bounds.Height = 1080) Then
            ' Both dimensions must match exactly on the primary screen. For example, 1920x1200 or
            ' 2560x1440 is refused, and a secondary Full HD screen does not count.
            MessageBox.Show("DivX TV fonctionne uniquement avec une résolution de 1920x1080:" & vbCrLf & _
                            "Vous devez connecter votre ordinateur à un écran ou une TV Full HD.", _
                            " ", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If


        ' Yes loads only the films currently displayed, No loads every film, and Cancel aborts.
        Dim resultDivXTV As DialogResult = MessageBox.Show("Voulez-vous charger uniquement les films actuellement affichés ?" & vbCrLf & _
                                                    "En cliquant sur ""non"", tous vos films seront affichés.", _
                                                    " ", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)

        If (resultDivXTV = Windows.Forms.DialogResult.Cancel) Then Exit Sub


        If (resultDivXTV = Windows.Forms.DialogResult.No) Then
            ' The shared collection itself is handed over, holding every loaded film whatever the
            ' current filter.
            Dim tvcinema As New DivXTV(Me, DivXManager.films)
            tvcinema.ShowDialog()
        Else
            If (resultDivXTV = Windows.Forms.DialogResult.Yes) Then
                ' The collection is built from LV_Films.Items in display order, so DivX TV
                ' receives exactly the current view.
                Dim listFilms As New Collection(Of Film)
                For Each itemView As ListViewItem In LV_Films.Items
                    Dim leFilm As Film = GetFilmForListViewItem(itemView)
                    listFilms.Add(leFilm)
                Next itemView

                ' A filter can hide every item even when films are loaded; this case is caught
                ' here rather than by the earlier guard.
                If (listFilms.Count = 0) Then
                    MessageBox.Show("Vous n'avez aucun film affiché !", " ", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                Else
                    Dim tvcinema As New DivXTV(Me, listFilms)
                    tvcinema.ShowDialog()
                End If
            End If
        End If
    End Sub

    ' Affichage des informations en survolant P_InformationDivXManager

    Private Sub P_InformationDivXManager_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles P_InformationDivXManager.MouseEnter
        ' A new window is created on each entry and kept in the field, so MouseLeave can close it.
        ' Any exception is ignored, so hovering never interrupts the user.
        Try
            informationsDivXManager = New InformationDivXManager
            informationsDivXManager.Show()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub P_InformationDivXManager_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles P_InformationDivXManager.MouseLeave
        Try
            ' Closes the window created on entry. If none was created, the resulting exception is
            ' swallowed.
            informationsDivXManager.Close()
        Catch ex As Exception

        End Try
    End Sub


    Private Sub LV_Films_ItemMouseHover(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ListViewItemMouseHoverEventArgs) Handles LV_Films.ItemMouseHover
        ' Affichage information complémentaire film
        If (PM.display_InformationRapideFilmWhenMouseIsOver = False) Then Exit Sub
        ' Each hover creates a new window, and no reference to it is kept here. Nothing happens
        ' when the option is off.
        Dim InfoComplementaire As New InformationRapideFilm(GetFilmForListViewItem(e.Item))
        InfoComplementaire.Show()
    End Sub

    ' Cacher des films
    Private Sub CacherLesFilmsSélectionnésToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CacherLesFilmsSélectionnésToolStripMenuItem.Click
        If (LV_Films.SelectedItems.Count = 0) Then Exit Sub

        ' Demande ou non de cacher les films également dans l'explorateur
        Dim hideFilmsInFolder As Boolean = False
        ' Yes also hides the files in Explorer, No hides them only in the program, and Cancel
        ' aborts. The default is No.
        Dim resultCacherDossier As DialogResult = MessageBox.Show("Voulez-vous également cacher ces films dans l'explorateur Windows ?" & vbCrLf & _
                "Vous pourrez les réafficher en gérant les films cachés via le menu Films", _
                " ", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)


        If (resultCacherDossier = Windows.Forms.DialogResult.Cancel) Then Exit Sub

        If (resultCacherDossier = Windows.Forms.DialogResult.Yes) Then hideFilmsInFolder = True

        For Each item As ListViewItem In LV_Films.SelectedItems
            ' Obtention du film à partir de l'itempath
            Dim leFilm As Film = Me.GetFilmForListViewItem(item)
            ' The Hide flag is saved with the film, and the full reload below drops hidden films
            ' from the view.
            leFilm.Hide = True
            If (hideFilmsInFolder = True) Then leFilm.HideInFolder(True)
            leFilm.WriteInformationsInDB()
        Next item

        ' A reload is needed because hiding removes items, which the reading-state handlers never
        ' do.
        GetFilmsInAllCollections_thread()
    End Sub

    ''' <summary>
    ''' Unlike the other actions, this one calls the password prompt unconditionally, not behind a
    ''' PM option.
    ''' </summary>
    Private Sub DisplayGestionnaireFilmsCaches(ByVal pathCollectionToDisplay As String)

        If (AskPasswordWindow() = False) Then Exit Sub

        Dim GestionFilmsCaches As New GestionnaireFilmsCaches(pathCollectionToDisplay)
        GestionFilmsCaches.ShowDialog()
        ' Mettre à jour la liste des films si besoin
        If (GestionFilmsCaches.isUpdateListFilmRequired = True) Then
            ' The list is reloaded only when the manager reports that films were unhidden or
            ' changed.
            GetFilmsInAllCollections_thread()
        End If
    End Sub

    Private Sub GérerMesFilmsCachésToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GérerMesFilmsCachésToolStripMenuItem.Click
        DisplayGestionnaireFilmsCaches("")
    End Sub


#Region "Doubleclick"

    ''' <summary>
    ''' Only the first selected item is played, even when several are selected.
    ''' </summary>
    Private Sub LV_Films_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles LV_Films.DoubleClick

        If (LV_Films.SelectedItems.Count = 0) Then Exit Sub

        ' Récupérer Film
        Dim leFilm As Film = GetFilmForListViewItem(LV_Films.SelectedItems(0))

        ' Ouverture Fenêtre lecture
        Dim filmWindows As New PlayFilm(leFilm)
        filmWindows.ShowDialog()

    End Sub
#End Region

    ''' <summary>
    ''' Besides showing statistics, the statistics window can request a search for films with
    ''' missing information. In that case the search dialog opens next and any films it finds are
    ''' displayed.
    ''' </summary>
    Private Sub StatistiquesSurMesFilmsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StatistiquesSurMesFilmsToolStripMenuItem.Click
        If (DivXManager.films.Count = 0) Then
            MessageBox.Show("Vous n'avez aucun film dans DivX Manager.", " ", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        Dim stats As New Statistiques
        stats.ShowDialog()

        If (stats.UserWantToSearch_InformationManquantes = True) Then
            Dim rechercheFilms As New RechercheFilmsInformationsIncompletes
            rechercheFilms.ShowDialog()

            ' An empty result list leaves the current view untouched.
            If (rechercheFilms.searchFilmsResults.Count > 0) Then DisplayTheseFilms(rechercheFilms.searchFilmsResults)
        End If

    End Sub


    Private Sub RechercherLesFilmsAyantDesInformationsManquantesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RechercherLesFilmsAyantDesInformationsManquantesToolStripMenuItem.Click
        If (DivXManager.films.Count = 0) Then
            MessageBox.Show("Vous n'avez aucun film dans DivX Manager.", " ", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        Dim recherche As New RechercheFilmsInformationsIncompletes
        recherche.ShowDialog()

        If (recherche.searchFilmsResults.Count > 0) Then DisplayTheseFilms(recherche.searchFilmsResults)
    End Sub

    ''' <summary>
    ''' After the duplicate search, a deletion takes priority: the whole list is reloaded and the
    ''' search results are not shown.
    ''' </summary>
    Private Sub RechercherLesFilmsEnDoubleToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RechercherLesFilmsEnDoubleToolStripMenuItem.Click
        If (DivXManager.films.Count = 0) Then
            MessageBox.Show("Vous n'avez aucun film dans DivX Manager.", " ", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        Dim recherche As New RechercheFilmsEnDouble
        recherche.ShowDialog()

        ' Si films supprimé alors maj la liste
        If (recherche.isFilmsDeleted = True) Then
            GetFilmsInAllCollections_thread()
        Else
            If (recherche.searchFilmsResults.Count > 0) Then DisplayTheseFilms(recherche.searchFilmsResults)
        End If


    End Sub

    ' Display message collection unavailable
    Private Sub P_IconWarningCollectionUnavailable_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles P_IconWarningCollectionUnavailable.Click
        ShowMessage_SomeCollectionAreUnavailable()
    End Sub


    ''' <summary>
    ''' Putting the paths on the clipboard as a file drop list means pasting in Explorer copies the
    ''' actual film files, not their names.
    ''' </summary>
    Private Sub CopierCesFilmsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopierCesFilmsToolStripMenuItem.Click
        If (LV_Films.SelectedItems.Count = 0) Then Exit Sub

        ' Create StringCollection To Put In File List
        Dim copyFilmsToClipboard As New System.Collections.Specialized.StringCollection
        ' Clearing first ensures no earlier clipboard content stays alongside the new file list.
        Clipboard.Clear()
        copyFilmsToClipboard.Clear()

        For Each item As ListViewItem In LV_Films.SelectedItems
            ' Obtention du film à partir de l'itempath
            Dim leFilm As Film = Me.GetFilmForListViewItem(item)

            ' Ajout de l'emplacement du film pour créer un objet filedroplist
            copyFilmsToClipboard.Add(leFilm.Path)
        Next item

        ' Copie de ces fichiers dans le presse papier
        Clipboard.SetFileDropList(copyFilmsToClipboard)
    End Sub

    ' Screen film not available and film accessible
    Private Sub ShowMessageSomeCollectionsUnavailable()
        ' Called through Invoke from MonitorFilmsAvailable, so the message box and the reload run
        ' on the window's thread.
        MessageBox.Show("Certaines de vos collections ne sont plus disponibles !" & vbCrLf & _
                        "DivX Manager va recharger la liste de vos films.", " ", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Me.GetFilmsInAllCollections_thread()
    End Sub

    ' Monitor All films available and their collection
    Private Sub MonitorFilmsAvailable()
        ' Holds the collection paths already probed during the current pass. This way each
        ' directory is checked once: for example, 50 films spread over 2 collections cause only 2
        ' Directory.Exists calls.
        Dim collectionsFilmsAvailable As New Collection(Of String)

        ' The loop ends once the form is no longer created. The option is read again every 5
        ' seconds, so toggling it takes effect without a restart.
        While Me.Created = True
            Try
                ' Si l'option est activée
                If (PM.display_FilmsOnlyIfCollectionIsAvailable = False) Then Exit Try

                ' Cleared at the start of each pass so that every collection is probed again on
                ' the next cycle.
                collectionsFilmsAvailable.Clear()

                For Each leFilm As Film In films
                    If (collectionsFilmsAvailable.Contains(leFilm.PathCollection) = False) Then
                        collectionsFilmsAvailable.Add(leFilm.PathCollection)
                        If (IO.Directory.Exists(leFilm.PathCollection) = False) Then
                            ' Invoke waits until the message is dismissed and the reload has run
                            ' before this pass continues.
                            If (PM.display_FilmsOnlyIfCollectionIsAvailable = True) Then Me.Invoke(New MethodInvoker(AddressOf ShowMessageSomeCollectionsUnavailable))
                        End If
                    End If
                Next leFilm

            Catch ex As Exception

            End Try

            Try
                ' A 5-second pause between passes. If the sleep throws, for example because the
                ' thread is interrupted, the method leaves the loop entirely.
                System.Threading.Thread.Sleep(5000)
            Catch ex As Exception
                Exit Sub
            End Try
        End While
    End Sub

#Region "Renommer"
    ''' <summary>
    ''' Only the first selected film is renamed. The dialog starts with its current file name, minus
    ''' the extension.
    ''' </summary>
    Private Sub RenommerCesFilmsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RenommerCesFilmsToolStripMenuItem.Click
        If (LV_Films.SelectedItems.Count = 0) Then Exit Sub

        If (PM.askPassword_EditionFilm = True) Then
            Dim passwordEntre As Boolean = AskPasswordWindow()
            If (passwordEntre = False) Then Exit Sub
        End If


        Dim NomFilmActuel As String = Functions.RemoveExtensionOfFileName(GetFilmForListViewItem(LV_Films.SelectedItems(0)).NomFichier)

        Dim renommer As New Renommer(NomFilmActuel)
        renommer.ShowDialog()

        Dim nomFilm As String = renommer.nom
        ' A name that is empty or made only of spaces aborts. For example, "   " becomes "" and
        ' the method exits.
        If (nomFilm.Replace(" ", "") = "") Then Exit Sub

        Dim itemSelected As ListViewItem = LV_Films.SelectedItems(0)
        Dim leFilm As Film = GetFilmForListViewItem(itemSelected)

        'Recherche du noeud actuel dan sle treeview
        Dim treeNode As TreeNode = Nothing
        Try
            ' The tree node is looked up by the path as it is before the rename, since Rename
            ' changes leFilm.Path. A failed lookup leaves treeNode as Nothing.
            treeNode = TVM.FindTreeNode(leFilm.Path)
        Catch ex As Exception

        End Try

        ' Renommer
        If (leFilm.Rename(nomFilm) = True) Then
            ' Only the list item and the tree node are refreshed; no full reload takes place.
            UpdateFilmInListView(leFilm, False, False)

            ' Mise à jour du noeud
            Try
                ' The tooltip and tag take the new path and the text takes the new file name. If
                ' treeNode is Nothing, the exception skips the whole update.
                treeNode.ToolTipText = leFilm.Path
                treeNode.Tag = leFilm.Path
                treeNode.Text = leFilm.NomFichier
            Catch ex As Exception

            End Try
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Uses the same empty guard and the same result display as the other search dialogs.
    ''' </summary>
    Private Sub DivXChooserToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DivXChooserToolStripMenuItem.Click
        ' Vérification pour lancer la recherche
        If (DivXManager.films.Count = 0) Then
            MessageBox.Show("Vous n'avez aucun film dans DivX Manager.", " ", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        Dim recherche As New DivXChooser
        recherche.ShowDialog()

        If (recherche.searchFilmsResults.Count > 0) Then DisplayTheseFilms(recherche.searchFilmsResults)
    End Sub

#Region "Affichage ListView selon menu contextuel"
    ''' <summary>
    ''' The view handlers in this area all share this guard before switching the list layout.
    ''' </summary>
    Private Sub ParDateDeSortieToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ParDateDeSortieToolStripMenuItem.Click
        If (DivXManager.films.Count = 0) Then
            MessageBox.Show("Vous n'avez aucun film dans DivX Manager.", " ", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        ' The list is regrouped by release date.
        SetAffichageFilms_DateDeSortie()
    End Sub

#End Region


    ''' <summary>
    ''' Runs once the window has closed.
    ''' </summary>
    Private Sub DivXManager_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        ' Suppression fichier Flash du Startup pour forcer rafraichissement de la liste au prochain démarrage
        Try
            ' Any failure is ignored, so closing goes on even if the file cannot be removed.
            System.IO.File.Delete(Var.FILE_STARTUP)
        Catch ex As Exception

        End Try

        Try
            ' Wrapped so that a failing Dispose cannot raise an error while the form closes.
            Dispose()
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Same guard, with grouping by director.
    ''' </summary>
    Private Sub ParRéalisateursToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ParRéalisateursToolStripMenuItem.Click
        If (DivXManager.films.Count = 0) Then
            MessageBox.Show("Vous n'avez aucun film dans DivX Manager.", " ", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        SetAffichageFilms_Realisateurs()
    End Sub

    ''' <summary>
    ''' Same guard, with grouping by rating.
    ''' </summary>
    Private Sub ParNotationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ParNotationToolStripMenuItem.Click
        If (DivXManager.films.Count = 0) Then
            MessageBox.Show("Vous n'avez aucun film dans DivX Manager.", " ", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        SetAffichageFilms_Notation()
    End Sub

    Private Sub ParDateDimportationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ParDateDimportationToolStripMenuItem.Click
        If (DivXManager.films.Count = 0) Then
            MessageBox.Show("Vous n'avez aucun film dans DivX Manager.", " ", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        ' This view goes through the _thread variant, unlike the other layout handlers.
        SetAffichageFilms_DateImportation_thread()
    End Sub

    ''' <summary>
    ''' A plain click does nothing; the information window opens only while Alt is held. It receives
    ''' the ListViewItem itself, not the Film.
    ''' </summary>
    Private Sub LV_Films_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LV_Films.Click
        If (LV_Films.SelectedItems.Count = 0) Then Exit Sub

        ' Ouvrir la fenêtre uniquement si la touche Alt est enfoncée
        If (My.Computer.Keyboard.AltKeyDown = False) Then Exit Sub

        ' Ouverture fenêtre information film
        Dim information As New InformationFilm(Me, LV_Films.SelectedItems(0))
        information.ShowDialog()


    End Sub


#Region "Suppression des informations"
    Private Sub SupprimerLesInformationsSurCesFilmsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SupprimerLesInformationsSurCesFilmsToolStripMenuItem.Click
        If (LV_Films.SelectedItems.Count = 0) Then Exit Sub


        ' The default is No. Once the information is erased, the films are treated as new.
        Dim resultSupprimerInformations As DialogResult = MessageBox.Show("Voulez vous vraiment supprimer les informations sur ces films ?" & vbCrLf & _
                                                                          "Attention: ces films seront considérés comme de nouveaux films.", _
                                                                          " ", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)

        If (resultSupprimerInformations = Windows.Forms.DialogResult.No) Then Exit Sub


        ' Suppression d'informations sur chaque film
        Dim errorDeleteFilm As Boolean = False

        ' Every selected film is attempted even after a failure; failures are gathered into one
        ' flag so that a single warning appears at the end.
        For Each itemSelected As ListViewItem In LV_Films.SelectedItems

            Dim leFilm As Film = GetFilmForListViewItem(itemSelected)
            If (leFilm.RemoveDB() = False) Then errorDeleteFilm = True
        Next itemSelected

        ' The full reload runs whether or not some removals failed.
        If (errorDeleteFilm = True) Then MessageBox.Show("Certaines informations n'ont pas pu être supprimées !", " ", MessageBoxButtons.OK, MessageBoxIcon.Warning)

        'Réinitialiser l'affichage
        GetFilmsInAllCollections_thread()

    End Sub
#End Region

    Private Sub InformationsDétailléesSurCeFilmToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InformationsDétailléesSurCeFilmToolStripMenuItem.Click
        If (LV_Films.SelectedItems.Count = 0) Then Exit Sub

        ' Récupération du film
        Dim leFilm As Film = GetFilmForListViewItem(LV_Films.SelectedItems(0))

        ' A missing file means the collection is unreachable, so the detailed window is not opened
        ' for it.
        If (IO.File.Exists(leFilm.Path) = True) Then
            ' informations détaillés film
            Dim information As New InformationDetaillesFilm(leFilm)
            information.ShowDialog()
        Else
            MessageBox.Show("Ce film n'est pas accessible." & vbCrLf & "Vérifiez que votre collection est disponible.", " ", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If

    End Sub

    Private Sub RenommerAutomatiquementMesFilmsAvecLeursVraisNomsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RenommerAutomatiquementMesFilmsAvecLeursVraisNomsToolStripMenuItem.Click
        If (DivXManager.films.Count = 0) Then
            MessageBox.Show("Vous n'avez aucun film dans DivX Manager.", " ", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        ' The list is reloaded only when this dialog reports that files were renamed.
        Dim renommage As New RenommageAutomatiqueFilms(Me, False)
        renommage.ShowDialog()

        If (renommage.UpdateIsRequired = True) Then Me.GetFilmsInAllCollections_thread()
    End Sub

    ''' <summary>
    ''' Only the first selected film is searched. Both the panel and its list item are refreshed
    ''' only when the dialog reports a change.
    ''' </summary>
    Private Sub RechercheManuelleDinformationsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RechercheManuelleDinformationsToolStripMenuItem.Click
        If (LV_Films.SelectedItems.Count = 0) Then Exit Sub

        Dim itemSelected As ListViewItem = LV_Films.SelectedItems(0)
        Dim itemFilm As Film = GetFilmForListViewItem(itemSelected)

        ' Ouverture de la fenêtre de recherche manuelle
        Dim rechercheManuelle As New RechercheManuelleInformations(itemFilm)
        rechercheManuelle.ShowDialog()

        ' Si modifications on met à jour l'affichage
        If (rechercheManuelle.IsUpdateRequired = True) Then
            UpdatePanneauInformationRapideFilm(False)
            UpdateFilmInListView(itemFilm, True, True)
        End If

    End Sub

    Private Sub LireUnFilmAuHasardToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LireUnFilmAuHasardToolStripMenuItem.Click
        ' Both counts are checked, so an empty filtered view is refused even when films are
        ' loaded.
        If (DivXManager.films.Count = 0 Or LV_Films.Items.Count = 0) Then
            MessageBox.Show("Vous n'avez aucun film dans DivX Manager.", " ", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        Dim collectionFilms As New Collection(Of Film)


        ' The random-play dialog receives only the films currently displayed, in display order.
        For Each item As ListViewItem In LV_Films.Items
            Dim leFilm As Film = GetFilmForListViewItem(item)
            collectionFilms.Add(leFilm)
        Next item


        Dim lecture As New LireFilmHasard(collectionFilms)
        lecture.ShowDialog()

    End Sub


    Private Sub DivXMentalistToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DivXMentalistToolStripMenuItem.Click
        ' Same double guard as the random-play handler, but the dialog is given no film list.
        If (DivXManager.films.Count = 0 Or LV_Films.Items.Count = 0) Then
            MessageBox.Show("Vous n'avez aucun film dans DivX Manager.", " ", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        Dim mentalist As New DivXMentalist
        mentalist.ShowDialog()

        ' Results replace the view only when the dialog found something.
        If (mentalist.searchFilmsResults.Count > 0) Then DisplayTheseFilms(mentalist.searchFilmsResults)
    End Sub

    ''' <summary>
    ''' Opens the About window modally; nothing is refreshed afterwards.
    ''' </summary>
    Private Sub AProposDeDivXManagerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AProposDeDivXManagerToolStripMenuItem.Click
        Dim apropos As New APropos
        apropos.ShowDialog()
    End Sub

    Private Sub JeVousSoutiensFaireUnDonToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JeVousSoutiensFaireUnDonToolStripMenuItem.Click
        Dim don As New Don(True)
        don.ShowDialog()
    End Sub

    ''' <summary>
    ''' Similar films are looked up for the first selected film only.
    ''' </summary>
    Private Sub TrouverDesFilmsSimilairesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrouverDesFilmsSimilairesToolStripMenuItem.Click
        If (LV_Films.SelectedItems.Count = 0) Then Exit Sub

        ' Récupérer Film
        Dim leFilm As Film = GetFilmForListViewItem(LV_Films.SelectedItems(0))

        Dim rechercheSimilaire As New RechercheFilmSimilaire(leFilm)
        rechercheSimilaire.ShowDialog()

    End Sub

    ''' <summary>
    ''' Opens independently of the collection, so no empty guard is needed.
    ''' </summary>
    Private Sub RechercherLesMeilleursFilmsSurInternetToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RechercherLesMeilleursFilmsSurInternetToolStripMenuItem.Click
        Dim tops As New RechercherMeilleurFilmsInternet
        tops.ShowDialog()
    End Sub

    ''' <summary>
    ''' Also opens without checking films or selection.
    ''' </summary>
    Private Sub RechercherUneJaquetteDVDToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RechercherUneJaquetteDVDToolStripMenuItem.Click
        Dim jaquette As New RechercherJaquetteDVD
        jaquette.ShowDialog()
    End Sub

#End Region


End Class
