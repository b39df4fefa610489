' Shows a small, non-activating status panel over the DivXManager main window: collections shown
' versus total, unavailable collections, films found versus listed, and the size of the selected
' films. Load positions the form and starts a worker thread that gathers the figures, fills the
' labels and hides P_SearchInProgress. Cross-thread checks are turned off so that thread can write
' to the labels directly. Showing and closing fade the opacity in 0.04 steps. An exception while
' gathering closes the form.
Imports System.Windows.Forms

Public Class InformationDivXManager

#Region " Variables "
    ''' <summary>
    ''' Read from the main form when this form is constructed, so every count and selection below
    ''' comes from that list.
    ''' </summary>
    Dim LV_FILM As ListView = DivXManager.LV_Films
#End Region

    Private Sub InformationDivXManager_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Needed because getInformations runs on another thread and sets label text and visibility
        ' directly.
        CheckForIllegalCrossThreadCalls = False
        '--Afin que le fomulaire soit placé au dessus de DivXManager.P_NbFilmapres les filtres: 
        Me.Top = DivXManager.Top + DivXManager.Height - DivXManager.P_InformationDivXManager.Top - Me.Height - 28 - 8 'soit le nombre de pixels de la fenetre vers le bas, moins les paddings vers le bas
        Me.Left = DivXManager.Left + 8 + 8  'soit le nombre de pixels de la découpe horizontal, plus les 8 pixels de la bordure
        '--
        getInformations_thread()
    End Sub

#Region " getInfo "
    Private Sub getInformations_thread()
        ' Counting runs off the UI thread so Load returns and the fade-in can run while the
        ' progress panel is still visible.
        Dim T As New System.Threading.Thread(AddressOf getInformations)
        T.Start()
    End Sub

    ''' <summary>
    ''' Returning True lets the panel appear without taking focus from the main window.
    ''' </summary>
    Protected Overrides ReadOnly Property ShowWithoutActivation() As Boolean
        Get
            Return True
        End Get
    End Property

    Private Sub getInformations()
        Try
            '- Nombre de collections mises à jour vs nombre de collections
            Dim CM As CollectionManager = DivXManager.CM
            ' Total used as the "sur" denominator in the collections label.
            Dim collectionFromSelect_count As Integer = CM.GetCollections(False, False).Count
            Dim CollectionAvailable_count As Integer = 0
            Dim CollectionUnAvailable_count As Integer = 0
            ' Counts every collection returned under the current display setting, and counts the
            ' unavailable ones among them separately.
            For Each collection As CollectionFilms In CM.GetCollections(DivXManager.PM.display_FilmsOnlyIfCollectionIsAvailable, True)
                CollectionAvailable_count += 1
                If Not collection.IsAvailable Then
                    CollectionUnAvailable_count += 1
                End If
            Next

            '- Nombre de films trouvés dans toutes les collections vs nombres de fichiers présents
            Dim films_Count As Integer = DivXManager.films.Count
            Dim films_LV_Count As Integer = LV_FILM.Items.Count
            '- On lance l'ajout dans les labels
            L_NbCollectionsAfficher.Text &= CollectionAvailable_count & " sur " & collectionFromSelect_count
            If CollectionUnAvailable_count > 0 Then
                L_NbCollectionUnavailable.ForeColor = Color.Red
                L_NbCollectionUnavailable.Text = CollectionUnAvailable_count.ToString()
            Else
                L_NbCollectionUnavailable.ForeColor = Color.Green
                L_NbCollectionUnavailable.Text = "Aucune"
            End If

            ' Below 2 the singular is used, so both 0 and 1 read "film".
            If films_Count < 2 Then
                L_NbFilmsTrouve.Text = films_Count & " film trouvé dans toutes les collections"
            Else
                L_NbFilmsTrouve.Text = films_Count & " films trouvés dans toutes les collections"
            End If
            If films_LV_Count < 2 Then
                L_NbFilmsAffiche.Text = films_LV_Count & " film affiché actuellement"
            Else
                L_NbFilmsAffiche.Text = films_LV_Count & " films affichés actuellement"
            End If
            '--
            If LV_FILM.SelectedItems.Count > 0 Then
                Dim items_taille As Double = 0

                For Each ListViewItem_current As ListViewItem In LV_FILM.SelectedItems
                    ' A film whose file length can't be read adds nothing, so the size may cover
                    ' fewer files than the selected count shows.
                    Try
                        Dim film_current As Film = DivXManager.GetFilmForListViewItem(ListViewItem_current)
                        items_taille += FileSystem.FileLen(film_current.Path)
                    Catch ex As Exception
                    End Try
                Next

                ' Bytes to gigabytes with two decimals, e.g. 1610612736 / 1073741824 = 1.5, giving
                ' "1.5 Go".
                items_taille = Math.Round(items_taille / 1073741824, 2)
                L_NbFilmSelectionne.Text = LV_FILM.SelectedItems.Count & " soit " & items_taille.ToString & " Go"
            Else
                L_NbFilmSelectionne.Text = "Aucun"
            End If

            ' Reached only when everything above succeeded.
            P_SearchInProgress.Visible = False
        Catch ex As Exception
            Try
                ' Any failure while closing is ignored.
                Me.Close()
            Catch exbis As Exception

            End Try
        End Try

    End Sub
#End Region

    Private Sub InformationDivXManager_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        Me.Refresh()
        ' Single steps of 0.04 may end just short of 1, so full opacity is set explicitly after
        ' the loop.
        For alpha As Single = 0 To 1 Step 0.04F
            Me.Opacity = alpha
            Wait(10)
        Next
        Me.Opacity = 1
    End Sub

    Private Sub InformationDivXManager_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Runs before the form closes, so closing waits for the whole fade-out.
        For alpha As Single = 1 To 0 Step -0.04F
            Me.Opacity = alpha
            Wait(10)
        Next
        Me.Opacity = 0
    End Sub
End Class
