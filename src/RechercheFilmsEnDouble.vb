' Finds films in the shared DivXManager.films list whose Allociné title matches case-insensitively
' and whose release date matches, and lists them in LV_Films so the user can show or delete them.
' Load starts SearchFilms on a worker thread while a modal progress dialog blocks the form. The
' worker adds rows through AddFilmToListView and then closes that dialog. Each row's ToolTipText
' holds the film path, which GetFilmForListViewItem uses to find the Film again in
' allFilmsDoublonFound. The caller reads searchFilmsResults and isFilmsDeleted after the form
' closes.
Imports System.Collections.ObjectModel

Public Class RechercheFilmsEnDouble

    ''' <summary>
    ''' Films shown in the list, in row order; the lookup key for each row is the film's Path.
    ''' </summary>
    Dim allFilmsDoublonFound As New Collection(Of Film)
    ''' <summary>
    ''' Replaced by the shown dialog in SearchFilms_thread; this first instance is never shown.
    ''' </summary>
    Dim pd_wait As New ProgressDialog("")
    Public searchFilmsResults As New Collection(Of Film)

    ''' <summary>
    ''' Should we redraw the listview?
    ''' </summary>
    ''' <remarks></remarks>
    Public isFilmsDeleted As Boolean = False

    ''' <summary>
    ''' Compares every ordered pair of films, so each match is seen twice, and allFilms_outdated
    ''' keeps a path from being listed twice.
    ''' </summary>
    Private Sub SearchFilms()
        allFilmsDoublonFound.Clear() 'à chaque nvelle recherche on repart 

        Dim allFilms_outdated As New Collection(Of String)
        Dim changeColor As Boolean = True
        ' Reset for each outer film so that all rows added while scanning one outer film share one
        ' background colour.
        Dim isAlreadyMet As Boolean = False

        For Each currentFilm As Film In DivXManager.films
            Dim item As New ListViewItem
            isAlreadyMet = False

            For Each film_target As Film In DivXManager.films
                Dim isDoublon As Boolean = False
                ' Skips comparing a film with itself, and with any other entry that has the same
                ' path.
                If currentFilm.Path = film_target.Path Then Continue For

                'Nom et date de sortie identiques -> doublon
                If currentFilm.NomAllocine <> "inconnu" And film_target.NomAllocine <> "inconnu" And currentFilm.DateDeSortie <> "inconnu" And film_target.DateDeSortie <> "inconnu" Then
                    ' Example: "Alien" / 1979 and "ALIEN" / 1979 match. The same title with 1986
                    ' does not, and neither does a film whose title or date is "inconnu".
                    If currentFilm.NomAllocine.ToLower = film_target.NomAllocine.ToLower And currentFilm.DateDeSortie = film_target.DateDeSortie Then
                        ' Films that carry a multipart CD number are never treated as duplicates,
                        ' so CD1 and CD2 of one film are not flagged.
                        If currentFilm.GetMultipartCDNumber = "inconnu" And film_target.GetMultipartCDNumber = "inconnu" Then
                            isDoublon = True
                        End If
                    End If
                End If


                If isDoublon Then
                    'Si ce film existe déjà dans la listview, non !
                    If Not allFilms_outdated.Contains(currentFilm.Path) Then
                        If Not isAlreadyMet Then
                            ' Worked example: changeColor starts True. For group A, B, the outer
                            ' film A toggles it to False, so A and B get White. When B is the
                            ' outer film, both paths are already listed and nothing is added. The
                            ' next group toggles it to True and gets Lavender.
                            changeColor = Not changeColor 'change la couleur de fond du groupe de films
                            isAlreadyMet = True
                        End If
                        AddFilmToListView(currentFilm, changeColor)
                        allFilmsDoublonFound.Add(currentFilm)
                        allFilms_outdated.Add(currentFilm.Path)
                    End If

                    If Not allFilms_outdated.Contains(film_target.Path) Then
                        If Not isAlreadyMet Then
                            changeColor = Not changeColor
                            isAlreadyMet = True
                        End If
                        AddFilmToListView(film_target, changeColor)
                        allFilmsDoublonFound.Add(film_target)
                        allFilms_outdated.Add(film_target.Path)
                    End If
                End If
            Next
        Next

        ' The dialog is created and shown only after this thread starts. Waiting for Created makes
        ' sure it is the shown dialog that gets closed.
        While pd_wait Is Nothing Or Not pd_wait.Created
            System.Threading.Thread.Sleep(1)
        End While

        pd_wait.ForceClose()

        If allFilmsDoublonFound.Count = 0 Then
            ' Invoke hides the dialog, then runs the message and Close on the UI thread.
            Me.Invoke(New MethodInvoker(AddressOf NoResultFound))
        End If

    End Sub

    ''' <summary>
    ''' Opacity 0 hides the empty result form behind the message box before it closes.
    ''' </summary>
    Private Sub NoResultFound()
        Me.Opacity = 0
        MessageBox.Show("DivX Manager n'a trouvé aucun doublon dans vos collections." _
                        & Chr(13) + Chr(10) _
                        & "Avez-vous recherché les informations sur tous vos films ?", " ", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Called from the worker thread; only the final Items.Add is marshalled to the UI thread.
    ''' </summary>
    Private Sub AddFilmToListView(ByVal filmToAdd As Film, ByVal changeColor As Boolean)
        Dim movieInformations As MovieInfos.MInformations

        Dim filename As String
        filename = filmToAdd.NomFichier

        movieInformations = MovieInfos.GetMovieInformations(filmToAdd.Path)

        'adding movie to listview
        'listview settings
        Dim item As New ListViewItem
        item.ToolTipText = filmToAdd.Path
        item.Text = " " + filename
        item.SubItems.Add(filmToAdd.PathCollection)
        Try
            ' 1048576 is 1024 × 1024. For example, 734003200 bytes gives 700 Mo. If the file can't
            ' be read, FileLen throws and the cell shows "NC".
            item.SubItems.Add(CStr(Math.Round(FileLen(filmToAdd.Path) / 1048576, 0)) + " Mo")
        Catch ex As Exception
            item.SubItems.Add("NC")
        End Try

        ' A size of 0 × 0 is shown as unknown.
        If movieInformations.dwWidth = 0 And movieInformations.dwHeight = 0 Then item.SubItems.Add("NC") _
        Else item.SubItems.Add(movieInformations.dwWidth & " x " & movieInformations.dwHeight)
        If changeColor Then
            item.BackColor = Color.Lavender
        Else
            item.BackColor = Color.White
        End If
        item.ForeColor = Color.FromArgb(64, 64, 64)
        item.UseItemStyleForSubItems = True
        item.ImageIndex = 0

        ' Items.Add must run on the thread that owns LV_Films.
        LV_Films.Invoke(New MethodInvoker(Sub() LV_Films.Items.Add(item)))

    End Sub

    ''' <summary>
    ''' The search thread starts before the dialog is assigned; SearchFilms waits for it (see the
    ''' loop on pd_wait).
    ''' </summary>
    Private Sub SearchFilms_thread()
        Dim th_search As New System.Threading.Thread(AddressOf SearchFilms)
        th_search.Priority = System.Threading.ThreadPriority.Highest
        th_search.Start()
        pd_wait = New ProgressDialog("Recherche des films en double en cours...")
        ' ShowDialog blocks Load until SearchFilms closes the dialog.
        pd_wait.ShowDialog()
    End Sub

    Private Sub RechercheFilmsEnDouble_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' SearchFilms runs on a worker thread and marshals its control changes to the UI thread.
        Control.CheckForIllegalCrossThreadCalls = False
        Dim imageListFilms As New ImageList
        imageListFilms.Images.Add(My.Resources.Alert)
        imageListFilms.ColorDepth = ColorDepth.Depth32Bit
        imageListFilms.ImageSize = My.Resources.Boutton.Size
        LV_Films.SmallImageList = imageListFilms
        LV_Films.LargeImageList = imageListFilms
        SearchFilms_thread()
    End Sub

    ''' <summary>
    ''' Returns the film instance from a listviewitem
    ''' </summary>
    ''' <param name="itemFilm">The listviewitem you want the film is based</param>
    ''' <returns>The film instance of the listviewitem</returns>
    ''' <remarks></remarks>
    Public Function GetFilmForListViewItem(ByVal itemFilm As ListViewItem) As Film
        ' Linear search by path; returns Nothing if no listed film has the row's path.
        Dim candidate As Film
        For Each candidate In allFilmsDoublonFound
            If candidate.Path = itemFilm.ToolTipText Then
                Return candidate
            End If
        Next
        Return Nothing
    End Function

    Private Sub Bt_AfficherFilms_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_AfficherFilms.Click
        If LV_Films.CheckedItems.Count = 0 Then
            MessageBox.Show("Vous n'avez coché aucun film à afficher.", " ", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Else
            ' searchFilmsResults holds only the films checked at the last click.
            Me.searchFilmsResults.Clear() 'remove other items
            Dim itemFilm As ListViewItem
            For Each itemFilm In LV_Films.CheckedItems
                Me.searchFilmsResults.Add(GetFilmForListViewItem(itemFilm))
            Next
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' The outcome is read from DivXManager.SM.loginFailed once the password window has closed.
    ''' </summary>
    Private Function AskPasswordWindow() As Boolean
        Using fgp As New PasswordGet
            fgp.ShowDialog()
        End Using
        Return Not DivXManager.SM.loginFailed
    End Function

    Private Sub Bt_SupprimerFilms_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_SupprimerFilms.Click
        If LV_Films.CheckedItems.Count = 0 Then
            MessageBox.Show("Vous n'avez coché aucun film à supprimer.", " ", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Else
            Dim result As System.Windows.Forms.DialogResult = MessageBox.Show("Voulez-vous vraiment déplacer les films cochés à la corbeille ?" _
                                                                       & Chr(13) + Chr(10) & "Attention: toutes les informations sur vos films seront perdus.", " ", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2)
            If result = System.Windows.Forms.DialogResult.No Then
                Exit Sub
            End If

            ' A password is asked for only when the DivXManager.PM setting requires it.
            If DivXManager.PM.askPassword_DeleteFilm Then
                If Not AskPasswordWindow() Then
                    Exit Sub
                End If
            End If

            Dim itemFilm As ListViewItem
            Dim myFilm As Film
            For Each itemFilm In LV_Films.CheckedItems
                myFilm = Me.GetFilmForListViewItem(itemFilm)
                ' A row is removed from the list only when Film.Remove reports success; failed
                ' films stay checked in the list.
                If myFilm.Remove() Then
                    itemFilm.Remove()
                    isFilmsDeleted = True
                End If
            Next

            ' With no rows left, both actions are disabled because nothing remains to check.
            If LV_Films.Items.Count = 0 Then
                Me.Bt_AfficherFilms.Enabled = False
                Me.Bt_SupprimerFilms.Enabled = False
            End If
        End If
    End Sub

    Private Sub LV_Films_ItemChecked(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckedEventArgs) Handles LV_Films.ItemChecked
        If e.Item.Checked Then
            ' Checked rows are shown in red; unchecking restores the grey set in
            ' AddFilmToListView.
            e.Item.ForeColor = Color.Red
        Else
            e.Item.ForeColor = Color.FromArgb(64, 64, 64)
        End If
    End Sub

    Private Sub LV_Films_ItemMouseHover(ByVal sender As Object, ByVal e As System.Windows.Forms.ListViewItemMouseHoverEventArgs) Handles LV_Films.ItemMouseHover
        ' Each hover event opens a new quick-info window for the hovered film.
        Dim showInfos As New InformationRapideFilm(Me.GetFilmForListViewItem(e.Item))
        showInfos.Show()
    End Sub

End Class
