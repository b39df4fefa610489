''' <summary>
''' Shows the film collections known to CM as icons in a list view, grouped and pictured by disk
''' type, with each item's checkbox mirroring whether that collection is enabled. Each item keeps
''' the full collection path in its tooltip, and every action (enable, open, paste, move, change
''' path, remove) uses that tooltip as the collection key. GetCollections rebuilds the list and then
''' starts a background thread that counts the films in each available collection and swaps the
''' "(Actualisation...)" placeholder in the item text for the result. Item colour is always derived
''' from the checkbox and that text, so SetColorCollection must run after the text changes. Adding,
''' changing or removing a collection writes through CM and then calls GetCollections again to
''' redraw.
''' </summary>
Public Class GestionnaireCollections

    Private imageListLarge As New ImageList
    Private pd_wait As New ProgressDialog("")
    ''' <summary>
    ''' Stays False while GetCollections fills the list, so that checkboxes set during filling are
    ''' not written back to CM as user changes by LV_Collections_ItemChecked.
    ''' </summary>
    Private initialisationDone As Boolean

    ' Set tout a réactiver ici ////////////////////////
    Private Sub DisplayCollections(ByVal display As Boolean)
        Me.P_Actualise.Enabled = display
        Me.P_EnleverCollection.Enabled = display
        ' With no collection the window shrinks to the upper panel, and refresh and remove are
        ' disabled because they need at least one item.
        If Not display Then
            Me.Height = 230
        Else
            Me.Height = 492
        End If
        ' Recentred after each resize, since the height changes whenever the list goes between
        ' empty and non-empty.
        Me.CenterToScreen()
    End Sub

    Private Sub GestionnaireCollections_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' UpdateStatusCollection runs on its own thread and changes the ListView items and
        ' controls through Invoke; the cross-thread check stays off, as in the other windows.
        System.Windows.Forms.Control.CheckForIllegalCrossThreadCalls = False
        CenterToScreen()
        ' The progress bar is shown only while UpdateStatusCollection scans, so it starts hidden.
        DisplayPopupActualiseStatusCollection(False)

        ' The icons are loaded before GetCollections, because each item's ImageIndex points into
        ' this list.
        InitListViewCollections()

        GetCollections()

    End Sub

    Private Sub DisplayPopupActualiseStatusCollection(ByVal show As Boolean)
        Me.PB_Actutalisation.Visible = show
    End Sub

    Private Sub InitListViewCollections()
        Me.imageListLarge.ColorDepth = ColorDepth.Depth32Bit
        ' Every icon is sized to the CD drive image, so the other three are drawn at that size.
        Me.imageListLarge.ImageSize = My.Resources.hdd_cd.Size

        ' The order of these four images is the order FindIndexTypeDisque returns; the same index
        ' also picks the item's group, so the designer's groups must follow this order too.
        Me.imageListLarge.Images.Add(My.Resources.hdd_externe)
        Me.imageListLarge.Images.Add(My.Resources.hdd_cd)
        Me.imageListLarge.Images.Add(My.Resources.hdd_reseau)
        Me.imageListLarge.Images.Add(My.Resources.hdd_interne)

        Me.LV_Collections.LargeImageList = Me.imageListLarge
    End Sub

    Private Sub GestionnaireCollections_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Attention, vérifier si des collections sont pas déjà importées
        If CM.GetNumberOfCollectionImported = 0 Then
            ' Button2 makes "No" the default, so pressing Enter keeps the manager open when no
            ' collection has been imported.
            Dim dlgres As DialogResult = MessageBox.Show("Vous n'avez importé aucune collection de film." + vbCrLf + _
            "Quitter le gestionnaire quand même ?", " ", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If dlgres = Windows.Forms.DialogResult.No Then
                e.Cancel = True
            End If
        End If
    End Sub

    Private Sub GetCollections()

        ' Lowered before any item is added, so the ItemChecked events raised by setting Checked
        ' below are ignored.
        Me.initialisationDone = False

        ' Delete all items
        Me.LV_Collections.Clear()

        ' Ajout des Collections

        For Each c As CollectionFilms In CM.GetCollections(False, False)

            ' Récupération information
            Dim path As String = c.GetPath
            ' The short form is only for display; the full path goes in ToolTipText because the
            ' other handlers read it back from there as the key.
            Dim pathRetracted As String = RetractPath(path)
            Dim enabled As Boolean = c.IsEnabled
            Dim typeHDD As String = c.GetTypeHDD

            ' Création élément
            Dim LVI_collection As New ListViewItem
            LVI_collection.Group = Me.LV_Collections.Groups.Item(FindIndexTypeDisque(typeHDD))
            ' The placeholder is matched by exact text in UpdateStatusCollection and
            ' SetColorCollection, so it must stay identical in all three places.
            LVI_collection.Text = pathRetracted + " " + vbCrLf + _
            "(Actualisation...)"
            LVI_collection.ToolTipText = path
            LVI_collection.ImageIndex = FindIndexTypeDisque(typeHDD)
            LVI_collection.Selected = False
            ' Setting Checked mirrors the collection's enabled flag in CM.
            LVI_collection.Checked = enabled

            ' Orange for an enabled item still being counted and grey for a disabled one, the same
            ' colours SetColorCollection gives for those states.
            If LVI_collection.Checked Then
                LVI_collection.ForeColor = Color.Orange
            Else
                LVI_collection.ForeColor = Color.Gray
            End If

            Me.LV_Collections.Items.Add(LVI_collection)

        Next

        ' The background count starts only when there is something to count; an empty list just
        ' collapses the window.
        If Me.LV_Collections.Items.Count = 0 Then
            Me.DisplayCollections(False)
        Else
            DisplayCollections(True)
            UpdateStatusCollection_thread()
        End If

        If Not CM.ErrorsDuringFindFilms = "" Then
            ' Called from the UI thread, so Invoke runs the message box at once and this method
            ' waits for it while the scan thread may already be running.
            Me.Invoke(New MethodInvoker(AddressOf ShowMessage_ErrorsOccuredDuringFindAllFilm))
        End If

        ' Raised only at the end, so user clicks on checkboxes are handled from here on.
        Me.initialisationDone = True

    End Sub

    Private Sub UpdateStatusCollection_thread()

        ' Each call starts a new thread; nothing joins or stops it, so it runs on through the list
        ' even if the window closes.
        Dim th As New System.Threading.Thread(AddressOf UpdateStatusCollection)
        ' The thread is not marked as background, so it keeps the process alive until its scan
        ' ends.
        th.Priority = Threading.ThreadPriority.Highest
        th.Start()

    End Sub

    Private Sub UpdateStatusCollection()

        ' The controls are read and changed on the UI thread, through the list's Invoke, which
        ' reaches that thread even while Load runs (Mono runs the form's Invoke on the caller
        ' then). The scan goes through the items listed when it starts: a list cleared and
        ' refilled meanwhile gets its own scan.
        ' Any exception ends the pass silently; items not yet reached keep the
        ' "(Actualisation...)" placeholder and their orange colour.
        Try
            Me.LV_Collections.Invoke(New MethodInvoker(Sub()
                                                           Me.DisplayPopupActualiseStatusCollection(True)
                                                           Me.P_Actualise.Enabled = False
                                                       End Sub))

            ' Mise à jour de l'info
            For Each l As ListViewItem In Me.LV_Collections.Invoke(New Func(Of ListViewItem())(Function() Me.LV_Collections.Items.Cast(Of ListViewItem)().ToArray()))

                ' The tooltip holds the full path, while the item text holds only the short
                ' display form.
                Dim path As String = l.ToolTipText

                Dim nbFilms As Integer
                Dim info As String = ""
                ' An unreachable collection gets a notice instead of a count and is never scanned
                ' for films.
                If Not CM.IsCollectionAvailable(path) Then
                    info = "(Collection indisponible)"
                Else
                    ' Cacul nombre de films
                    nbFilms = CM.FindAllFilmsInCollection(path).Count

                    ' For example, 12 films found gives "(12 films)", which replaces the
                    ' placeholder in the item text.
                    info = "(" + CStr(nbFilms) + " films)"
                End If

                Me.LV_Collections.Invoke(New MethodInvoker(Sub()
                                                               ' The text is updated first, because
                                                               ' SetColorCollection picks the colour from the words
                                                               ' in the text: "(12 films)" on a checked item turns
                                                               ' it green, "(Collection indisponible)" turns it
                                                               ' red.
                                                               l.Text = l.Text.Replace("(Actualisation...)", info)
                                                               SetColorCollection(l)
                                                           End Sub))

            Next
        Catch ex As Exception

        End Try

        ' Runs after the Try, so the refresh button and progress bar come back even when the scan
        ' failed; a window closed meanwhile takes no more Invoke.
        Try
            Me.LV_Collections.Invoke(New MethodInvoker(Sub()
                                                           Me.P_Actualise.Enabled = True
                                                           Me.DisplayPopupActualiseStatusCollection(False)
                                                       End Sub))
        Catch ex As Exception
        End Try

    End Sub

    Private Sub ShowMessage_ErrorsOccuredDuringFindAllFilm()
        ' CM.ErrorsDuringFindFilms is shown as it is, after the fixed heading line and a blank
        ' line.
        MessageBox.Show("Certains dossiers ou fichiers ne peuvent être scannés:" + vbCrLf + vbCrLf + CM.ErrorsDuringFindFilms, " ", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Sub

    ''' <summary>
    ''' The colour rules give precedence to red (unavailable) over orange (still counting); green is
    ''' used only for a checked item whose count has arrived, and any unchecked item is grey
    ''' whatever its text says.
    ''' </summary>
    Private Sub SetColorCollection(ByRef item As ListViewItem)

        If item.Checked Then
            ' Text is lowercased before matching, so the capitalised words written into the items
            ' still match these lowercase phrases.
            If item.Text.ToLower.Contains("(collection indisponible)") Then
                item.ForeColor = Color.Red
            ElseIf item.Text.ToLower.Contains("(actualisation...)") Then
                item.ForeColor = Color.Orange
            Else
                item.ForeColor = Color.Green
            End If
        Else
            item.ForeColor = Color.Gray
        End If

    End Sub

    Private Sub LV_Collections_ItemChecked(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckedEventArgs) Handles LV_Collections.ItemChecked
        ' Ignores the checkbox changes GetCollections makes while it fills the list; only changes
        ' made afterwards are sent to CM.
        If Not Me.initialisationDone Then Exit Sub
        ' The new state is stored under the full path before the item is recoloured, so the colour
        ' follows the stored value.
        CM.EnableCollection(e.Item.ToolTipText, e.Item.Checked)
        SetColorCollection(e.Item)
    End Sub

    ''' <summary>
    ''' Returns True when SM.loginFailed is False once the password dialog has closed; the dialog is
    ''' disposed before the flag is read.
    ''' </summary>
    Private Function AskPasswordWindow() As Boolean
        Dim dlg As New PasswordGet
        dlg.ShowDialog()
        dlg.Dispose()
        Return Not SM.loginFailed
    End Function

    Private Sub OpenCollection()
        If Me.LV_Collections.SelectedItems.Count = 0 Then Exit Sub

        ' A password is asked if either of the two password options is on, not only the one for
        ' playing films.
        If PM.askPassword_PlayFilmPG Or PM.askPassword_DeleteFilm Then
            If Not AskPasswordWindow() Then Exit Sub
        End If

        Dim path As String = Me.LV_Collections.SelectedItems(0).ToolTipText

        If IO.Directory.Exists(path) Then
            ' Starting a folder path opens it in the system's file browser; a missing folder gets
            ' a warning instead.
            Process.Start(path)
        Else
            MessageBox.Show("Votre collection n'est pas disponible, elle ne peut être ouverte.", " ", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    Private Sub OuvrirLeDossierDeLaCollectionToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OuvrirLeDossierDeLaCollectionToolStripMenuItem.Click
        OpenCollection()
    End Sub

    ''' <summary>
    ''' Callers must check that a collection is selected, since SelectedItems(0) is read without a
    ''' check. A password is required only for moves, and only when the delete-film password option
    ''' is on.
    ''' </summary>
    Private Sub copyOrMoveFilm(ByVal move As Boolean)

        If PM.askPassword_DeleteFilm And move Then
            If Not AskPasswordWindow() Then Exit Sub
        End If

        Dim path As String = Me.LV_Collections.SelectedItems(0).ToolTipText
        Dim filmspaths As New ArrayList
        filmspaths.Clear()
        For Each p As String In System.Windows.Forms.Clipboard.GetFileDropList
            Try
                ' Only clipboard files whose extension is in PM.extensionsFilm are kept; a path
                ' whose extension cannot be read is dropped silently.
                If PM.extensionsFilm.Contains(GetFileExtension(p, True)) Then
                    filmspaths.Add(p)
                End If
            Catch ex As Exception

            End Try
        Next

        ' An empty clipboard and a clipboard holding no film files give the same warning.
        If filmspaths.Count = 0 Then
            MessageBox.Show("Vous n'avez aucun film de copié." + vbCrLf + "Vous pouvez en copier depuis DivX Manager ou l'explorateur Windows.", " ", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Else

            If move Then
                ' The move confirmation appears only once at least one film qualifies, and "No"
                ' cancels the whole batch.
                Dim dlgres As DialogResult = MessageBox.Show("Êtes-vous sur de vouloir déplacer les films ?" + vbCrLf + "Toutes les informations sur les films seront perdus !", " ", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
                If dlgres = Windows.Forms.DialogResult.No Then
                    Exit Sub
                End If
            End If

            Dim filmCopyFailed As Boolean = False
            ' Each film is handled on its own: one failure shows its own message and the remaining
            ' films are still processed.
            For Each film As String In filmspaths
                Try

                    If move Then
                        CM.MoveFilmTo(film, path)
                    Else
                        CM.CopyFilmTo(film, path)
                    End If

                Catch ex As Exception
                    filmCopyFailed = True

                    If move Then
                        MessageBox.Show("Impossible de déplacer le film:" + vbCrLf + _
                        film + vbCrLf + vbCrLf + _
                        ex.Message, " ", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Else
                        MessageBox.Show("Impossible de copier le film:" + vbCrLf + _
                        film + vbCrLf + vbCrLf + _
                        ex.Message, " ", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    End If

                End Try
            Next

            ' The summary is shown only when every film succeeded; after any failure the per-film
            ' messages are all the user sees.
            If move Then
                If Not filmCopyFailed Then
                    MessageBox.Show("Tous vos films ont bien été déplacés dans:" + vbCrLf + path, " ", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Else
                If Not filmCopyFailed Then
                    MessageBox.Show("Tous vos films ont bien été copiés dans:" + vbCrLf + path, " ", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If

        End If

    End Sub

    Private Sub CollerLesFilmsDansCetteCollectionToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CollerLesFilmsDansCetteCollectionToolStripMenuItem.Click
        If Me.LV_Collections.SelectedItems.Count = 0 Then
            MessageBox.Show("Veuillez selectionner une collection.", " ", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        Me.copyOrMoveFilm(False)

    End Sub

    Private Sub DéplacerLesFilmsDansCetteCollectionToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DéplacerLesFilmsDansCetteCollectionToolStripMenuItem.Click
        If Me.LV_Collections.SelectedItems.Count = 0 Then
            MessageBox.Show("Veuillez selectionner une collection.", " ", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        Me.copyOrMoveFilm(True)

    End Sub

    Private Sub LV_Collections_ItemMouseHover(ByVal sender As Object, ByVal e As System.Windows.Forms.ListViewItemMouseHoverEventArgs) Handles LV_Collections.ItemMouseHover

        ' A new information window is opened on each hover over an item, for the path held in its
        ' tooltip.
        Dim ddi As New InformationDisque(e.Item.ToolTipText)
        ddi.Show()
    End Sub

    Private Sub ModifierLeCheminDeCetteCollectionToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ModifierLeCheminDeCetteCollectionToolStripMenuItem.Click
        If Me.LV_Collections.SelectedItems.Count = 0 Then Exit Sub

        Dim path As String = Me.LV_Collections.SelectedItems(0).ToolTipText

        ' The current collection is read before the folder dialog, so it can supply its enabled
        ' flag and UUID to the replacement.
        Dim c As CollectionFilms = CM.GetCollection(path)

        Dim dlgres As Windows.Forms.DialogResult = Me.FBD_SearchFolder.ShowDialog
        If dlgres = Windows.Forms.DialogResult.OK Then

            Dim newPath As String = Me.FBD_SearchFolder.SelectedPath
            Dim newTypeHDD As String = GetTypeDisque(newPath)
            ' The replacement keeps the old collection's enabled state and UUID but takes the disk
            ' type of the new folder, so the two records are linked by UUID in UpdateCollectionDB.
            Dim collection As New CollectionFilms(newTypeHDD, c.IsEnabled, newPath)
            collection.SetUUID(c.GetUUID)

            ' Recherche si collection déjà import?
            Dim resQuery As String = DivXManager.CM.IsCollectionAlreadyImported(newPath)
            ' A non-empty result is the path of the already imported collection that holds the new
            ' folder; the change is refused then.
            If Not resQuery = "" Then
                MessageBox.Show("La collection '" + newPath + "' est déjà importée dans DivX Manager." + vbCrLf + vbCrLf + _
                "Celle-ci est incluse dans la collection: '" + resQuery + "'", " ", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            ' Replacer ancienne collection par nouvelle
            Dim dlgres2 As Windows.Forms.DialogResult = MessageBox.Show("Attention !" + vbCrLf + _
            "Vous allez modifier le chemin de la collection '" + c.GetPath + "' par '" + collection.GetPath + "'. Si vous vous trompez de chemin, les informations sur les films peuvent être définitement perdues." + _
            vbCrLf + vbCrLf + _
            "Voulez-vous continuer le remplacement du chemin ?", " ", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)

            ' Nothing is written to the database before this confirmation; "No" leaves the
            ' collection unchanged.
            If dlgres2 = Windows.Forms.DialogResult.No Then Exit Sub

            DivXManager.CM.UpdateCollectionDB(c, collection)

            MessageBox.Show("Le chemin de la collection à bien été modifié.", " ", MessageBoxButtons.OK, MessageBoxIcon.Information)

            ' Mise à jour information collection
            GetCollections()

        End If
    End Sub

    Private Sub P_Actualise_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles P_Actualise.Click
        ' Rebuilds the whole list and starts a new count; the scan disables this button while it
        ' runs.
        Me.GetCollections()
    End Sub

    Private Sub P_AjouterCollection_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles P_AjouterCollection.Click
        Dim dlgres As Windows.Forms.DialogResult = Me.FBD_SearchFolder.ShowDialog
        If dlgres = Windows.Forms.DialogResult.OK Then

            Dim newPath As String = Me.FBD_SearchFolder.SelectedPath
            Dim newTypeHDD As String = GetTypeDisque(newPath)
            ' A new collection starts enabled, so it appears checked and is counted on the next
            ' rebuild.
            Dim collection As New CollectionFilms(newTypeHDD, True, newPath)

            ' Recherche si collection déjà import?
            Dim resQuery As String = DivXManager.CM.IsCollectionAlreadyImported(newPath)
            If Not resQuery = "" Then
                MessageBox.Show("La collection '" + newPath + "' est déjà importée dans DivX Manager." + vbCrLf + vbCrLf + _
                "Celle-ci est incluse dans la collection: '" + resQuery + "'", " ", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            ' Ajout à la BDD
            CM.AddNewCollectionDB(collection)

            ' The message states the sub-folder depth limit from
            ' CollectionManager.MaxDossierAuthorized, so it stays in line with the search.
            MessageBox.Show("La collection " + Chr(34) + newPath + Chr(34) + " a bien été ajoutée à DivX Manager." + vbCrLf + vbCrLf + _
            "Il recherchera les films qu'elle contient au maximum dans " + CStr(CollectionManager.MaxDossierAuthorized) + " sous-dossiers.", " ", MessageBoxButtons.OK, MessageBoxIcon.Information)
            GetCollections()

        End If

    End Sub

    Private Sub P_EnleverCollection_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles P_EnleverCollection.Click
        If Me.LV_Collections.SelectedItems.Count = 0 Then
            MessageBox.Show("Veuillez selectionner une collection de film a enlever de DivX Manager.", " ", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        ' Selection de l'info
        Dim path As String = Me.LV_Collections.SelectedItems(0).ToolTipText

        ' Demander confirmation
        Dim dlgres As Windows.Forms.DialogResult = MessageBox.Show("Voulez-vous vraiment enlever la collection " + Chr(34) + path + Chr(34) + " de DivX Manager ?" + vbCrLf + vbCrLf + _
                   "- Les films qu'elle contient ne seront plus affichés" + vbCrLf + _
                   "- Toutes les informations sur les films seront perdus", " ", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2)

        If dlgres = Windows.Forms.DialogResult.Yes Then
            ' Suppression de la collection ainsi que des films
            CM.RemoveCollection(path, True)

            ' Mise à jour liste affichée
            If CM.IsUpdateDBRequired Then
                ' The list is rebuilt only when CM reports that the database changed; otherwise
                ' the removed item stays visible until the next refresh.
                GetCollections()
            End If
        End If


    End Sub

End Class
