''' <summary>
''' Searches the internet for the best-rated film titles in a chosen genre and lists them ranked,
''' coloured and pre-checked by rank. A click checks connectivity, starts a worker thread, then
''' blocks the UI thread in a modal wait dialog. The worker fetches results page by page and routes
''' every list and size change through Invoke. It then waits until the dialog exists, closes it, and
''' either enlarges the form or shows a message. The pd_wait field is shared by both threads and is
''' replaced on each search.
''' </summary>
Public Class RechercherMeilleurFilmsInternet

#Region "Declaration"
    ''' <summary>
    ''' Form height once results are shown; HEIGHT_SMALL only fits the search controls.
    ''' </summary>
    Private Const HEIGHT_BIG As Integer = 514
    Private Const HEIGHT_SMALL As Integer = 183

    ''' <summary>
    ''' Replaced before each search; the worker reads it to close the wait dialog.
    ''' </summary>
    Private pd_wait As New ProgressDialog("")
#End Region

#Region "Functions"

    Private Sub RechercherFilms_thread()
        If Not IsInternetAccessAvailable() Then
            MessageBox.Show("Impossible d'utiliser cette fonction:" & vbCrLf & vbCrLf & "- Vous n'êtes pas connecté à internet" & vbCrLf & "- Votre débit internet est trop faible.", " ", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        ' The worker is started before the dialog is built, so it can finish before the dialog
        ' exists; RechercherFilms polls for that.
        Dim thread As New System.Threading.Thread(AddressOf RechercherFilms)
        thread.Priority = System.Threading.ThreadPriority.Highest
        thread.Start()

        pd_wait = New ProgressDialog("DivX Manager s'active à chercher les meilleurs films...")
        ' Blocks the UI thread until the worker calls ForceClose; the worker's Invoke calls still
        ' run while this dialog is open.
        pd_wait.ShowDialog()
    End Sub

    Private Sub RechercherFilms()
        ' The dialog stays small while searching and grows only when at least one film was found.
        ' Its size and its list are changed on the UI thread.
        Me.Invoke(New MethodInvoker(Sub()
                                        Me.Height = HEIGHT_SMALL
                                        CenterToScreen()
                                    End Sub))

        ' Any exception ends the search; whatever was already listed is kept and handled as a
        ' normal result.
        Try
            Me.Invoke(New MethodInvoker(AddressOf Me.LV_MeilleursFilms.Items.Clear))

            'Récupération des variables
            Dim NbFilms As Integer = Convert.ToInt32(NUD_NbFilmToSearch.Value)
            ' Assumes 20 titles per page, e.g. 45 films gives 45/20 = 2.25, rounded up to 3 pages.
            Dim NbPages As Integer = Math.Ceiling(NbFilms / 20)
            ' Turns the label into a lowercase hyphenated key, e.g. "Film d'action" becomes
            ' "film-d-action".
            Dim GenreToSearch As String = CB_GenreToSearch.SelectedItem.ToString.ToLower.Replace(" ", "-").Replace("'", "-")

            'Recherche des films
            Dim NoColor As Boolean = False
            For PageNumber As Integer = 1 To NbPages
                For Each titreFilm As String In Film.GetMeilleursFilmsOnInternet(GenreToSearch, PageNumber)
                    'Pour chaque film
                    Dim li As New ListViewItem
                    ' Rank is the current item count plus one, so numbering runs 1, 2, 3 across
                    ' all pages.
                    li.Text = "  " & LV_MeilleursFilms.Items.Count + 1
                    li.SubItems.Add(titreFilm)
                    ' Bands of 20 ranks fade from green to red; only ranks 61 and up start
                    ' checked, e.g. rank 65 is orange-red and checked.
                    If ((LV_MeilleursFilms.Items.Count + 1) <= 20) Then
                        li.ForeColor = Color.FromArgb(3, 96, 27)
                        li.Checked = False
                    ElseIf ((LV_MeilleursFilms.Items.Count + 1 > 20) And (LV_MeilleursFilms.Items.Count + 1 <= 40)) Then
                        li.ForeColor = Color.FromArgb(114, 135, 26)
                        li.Checked = False
                    ElseIf ((LV_MeilleursFilms.Items.Count + 1 > 40) And (LV_MeilleursFilms.Items.Count + 1 <= 60)) Then
                        li.ForeColor = Color.FromArgb(232, 142, 0)
                        li.Checked = False
                    ElseIf ((LV_MeilleursFilms.Items.Count + 1 > 60) And (LV_MeilleursFilms.Items.Count + 1 <= 80)) Then
                        li.ForeColor = Color.FromArgb(244, 79, 25)
                        li.Checked = True
                    ElseIf ((LV_MeilleursFilms.Items.Count + 1) > 80) Then
                        li.ForeColor = Color.FromArgb(225, 0, 25)
                        li.Checked = True
                    End If

                    ' Alternates row backgrounds: odd ranks keep the default colour, even ranks
                    ' get white.
                    If Not NoColor Then
                        NoColor = True
                    Else
                        li.BackColor = Color.White
                        NoColor = False
                    End If

                    ' Every item uses the single image added in the Load handler.
                    li.ImageIndex = 0

                    Me.Invoke(New MethodInvoker(Sub() Me.LV_MeilleursFilms.Items.Add(li)))

                    ' Leaves both loops once the requested count is reached, e.g. 45 films stops
                    ' after the fifth title of page 3.
                    If Me.LV_MeilleursFilms.Items.Count = NbFilms Then
                        GoTo FixesFilms
                    End If
                Next
            Next
        Catch ex As Exception

        End Try
FixesFilms:
        ' Spins until the dialog's window has been created, so ForceClose cannot run before
        ' ShowDialog has started.
        While pd_wait Is Nothing Or pd_wait.Created = False
            Threading.Thread.Sleep(1)
        End While
        ' Ends the modal ShowDialog, which returns control to RechercherFilms_thread on the UI
        ' thread.
        pd_wait.ForceClose()

        'Messages
        If Me.LV_MeilleursFilms.Items.Count = 0 Then
            Me.Invoke(New MethodInvoker(AddressOf ShowMessage_NoFilmFound))
        Else
            'Deplacement + remplissage checkboxes
            Me.Invoke(New MethodInvoker(Sub()
                                            Me.Height = HEIGHT_BIG
                                            CenterToScreen()
                                        End Sub))

            ' A partial result still enlarges the form, then reports how many titles were found.
            If Me.LV_MeilleursFilms.Items.Count < NUD_NbFilmToSearch.Value Then
                Me.Invoke(New MethodInvoker(AddressOf ShowMessage_NoEnoughFilmFound))
            End If
        End If
    End Sub

    Private Sub ShowMessage_NoFilmFound()
        MessageBox.Show("DivX Manager n'a trouvé aucun meilleur film pour ce genre.", " ", MessageBoxButtons.OK, MessageBoxIcon.Warning)
    End Sub

    Private Sub ShowMessage_NoEnoughFilmFound()
        MessageBox.Show("DivX Manager n'a trouvé que " & LV_MeilleursFilms.Items.Count & " meilleurs films pour ce genre.", " ", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub


#End Region

#Region "Events"
    Private Sub RechercherMeilleurFilmsInternet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Starts compact; RechercherFilms enlarges the form only after titles are found.
        Me.Height = HEIGHT_SMALL
        CenterToScreen()

        Bt_Valider.Enabled = True
        NUD_NbFilmToSearch.Enabled = True
        CB_GenreToSearch.Enabled = True

        Bt_Valider.Text = "    Rechercher"

        'Rempliser CB
        Dim arr As String() = {"Film comique", "Film d'action", "Film d'amour", "Film d'horreur", "Film fantastique", "Film science fiction", "Nouveau film", "Film recent", "Dessin anime", "Film policier", "Film de guerre", "Dernier bon film", "Film a voir", "Film 2013", "Film 2012", "Film 2011", "Film 2010", "Super film"}
        ' Genres are shown alphabetically, and the first one after sorting is preselected.
        Array.Sort(arr)

        CB_GenreToSearch.Items.AddRange(arr)
        CB_GenreToSearch.SelectedIndex = 0

        'ImagelistFull
        Dim ImageListFull As New ImageList
        ' Index 0 of this list is the icon assigned to each result row.
        ImageListFull.Images.Add(My.Resources.treeview_video)
        ImageListFull.ColorDepth = ColorDepth.Depth32Bit
        ImageListFull.ImageSize = My.Resources.treeview_video.Size

        Me.LV_MeilleursFilms.SmallImageList = ImageListFull
        Me.LV_MeilleursFilms.LargeImageList = ImageListFull
    End Sub

    Private Sub Bt_Valider_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_Valider.Click
        Me.RechercherFilms_thread()
    End Sub

#End Region

End Class
