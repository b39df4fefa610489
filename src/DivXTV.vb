' Shows a film collection, passed in by the caller, on a full-screen form. It has a list of all
' films grouped by genre with posters, a list of up to six most recently imported films, and a
' detail panel for one film. When the form is shown, initAll_thread starts initAll on a worker
' thread and blocks on a modal progress dialog. initAll builds both lists on the UI thread in a
' fixed order, fades the form in, then closes the dialog. Each list item stores its film's path in
' ToolTipText, which GetFilmForListViewItem uses to find the Film again.
' UpdatePanneauInformationRapideFilm fills the panel and stores the film in the shared
' filmInfoRapide, which the play and actor-popup handlers read.
Imports System.Threading
Imports System.IO
Imports System.Collections.ObjectModel
Public Class DivXTV

    ''' <summary>
    ''' Set only by the constructor. Its order fixes the poster index of every LV_Films item,
    ''' because InitListViewFilms and GetAllFilms both walk it from index 0.
    ''' </summary>
    Private allFilms As Collection(Of Film)

    ''' <summary>
    ''' Shared across all instances. It is Nothing until the first panel update; Panel12_Click and
    ''' L_Acteurs_MouseEnter read it without a null check.
    ''' </summary>
    Public Shared filmInfoRapide As Film

    Private Sub DivXCinema_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' initAll runs on a worker thread; this turns off the debugger check that would otherwise
        ' throw InvalidOperationException on calls it makes from there.
        System.Windows.Forms.Control.CheckForIllegalCrossThreadCalls = False
        ' The form starts fully transparent; initAll fades it in once both lists are filled.
        Me.Opacity = 0.0
        Me.TopMost = False
        Me.WindowState = FormWindowState.Maximized
    End Sub

    Private Sub initAll_thread()
        ' The worker starts before the dialog exists. initAll therefore waits at its end until the
        ' dialog has been created before calling ForceClose.
        Dim thrd_initAll As New Thread(New ThreadStart(AddressOf initAll))
        thrd_initAll.Priority = ThreadPriority.Highest
        thrd_initAll.Start()
        pd_wait = New ProgressDialog("Chargement de DivX TV en cours...")
        ' ShowDialog runs a nested message loop on the UI thread. That loop is what services the
        ' Me.Invoke calls from initAll while this method stays blocked.
        pd_wait.ShowDialog()
    End Sub

    ''' <summary>
    ''' Replaced by initAll_thread before the dialog is shown; this first instance is never
    ''' displayed.
    ''' </summary>
    Private pd_wait As New ProgressDialog("")

    Private Sub initAll()

        ' Order matters: the image list must hold one poster per film, in allFilms order, before
        ' GetAllFilms sets ImageIndex = k. The groups must exist before GetListViewGroupForFilm
        ' indexes them. The lists and panels are filled, and the form faded in, on the UI thread
        ' (under Mono, controls changed from a worker can crash the display).
        Me.Invoke(New MethodInvoker(Sub()
                                        InitListViewFilms()
                                        InitGroupeFilms()
                                        GetAllFilms()
                                        GetNewFilms()
                                        UpdatePanneauInformationRapideFilm(True, LV_Films)
                                    End Sub))
        ' The fade-in steps from 0 toward 1 by 0.02, about 50 steps with Functions.Wait(10)
        ' between them. Single rounding can make the last step land just below 1.0, so opacity is
        ' set to exactly 1 afterwards.
        Dim opacity As Single = 0.0F

        While opacity <= 1.0F

            ' Invoke waits for the delegate to run, so the lambda reads the captured opacity
            ' before the loop increments it.
            Me.Invoke(New MethodInvoker(Sub() Me.Opacity = opacity))

            Functions.Wait(10)

            opacity = opacity + 0.02F
        End While

        Me.Invoke(New MethodInvoker(Sub() Me.Opacity = 1.0))

        ' Waits until ShowDialog has actually created the dialog's window. Without this wait,
        ' ForceClose could run first and leave the dialog open and blocking.
        While pd_wait Is Nothing Or Not pd_wait.Created
            Thread.Sleep(1)
        End While
        pd_wait.ForceClose()
    End Sub

    ''' <summary>
    ''' Set by the constructor; Panel12_Click uses it to refresh the manager's own information
    ''' panel.
    ''' </summary>
    Dim DM As DivXManager

    Private Sub InitGroupeFilms()

        ' One group per name in DivXManager.groupesOfFilms, added in the same order. Group index
        ' therefore equals list index, which GetListViewGroupForFilm depends on.
        Me.LV_Films.Groups.Clear()

        For Each a As String In DivXManager.groupesOfFilms
            Me.LV_Films.Groups.Add(New ListViewGroup(a, a))
        Next
    End Sub

    Private Sub InitListViewFilms()

        ' Builds one poster per film in allFilms order, scaled to the size of the Pelicule
        ' resource. The same list serves both the large and small views.
        Dim listeJaquettes As New ImageList
        listeJaquettes.ColorDepth = ColorDepth.Depth32Bit
        listeJaquettes.ImageSize = My.Resources.Pelicule.Size
        listeJaquettes.Images.Clear()

        For Each film As Film In Me.allFilms
            listeJaquettes.Images.Add(film.GetJaquette())
        Next

        Me.LV_Films.LargeImageList = listeJaquettes

        Me.LV_Films.SmallImageList = Me.LV_Films.LargeImageList
    End Sub

    Private Sub DivXCinema_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        Me.Refresh()
        initAll_thread()
    End Sub

    Private Function GetListViewGroupForFilm(ByVal filmGenre As String) As ListViewGroup

        ' Unknown genres fall back to the "Genre inconnu" group. That name must be in
        ' groupesOfFilms, otherwise IndexOf gives -1 and Groups.Item throws.
        If Not DivXManager.groupesOfFilms.Contains(filmGenre) Then
            Return Me.LV_Films.Groups.Item(DivXManager.groupesOfFilms.IndexOf("Genre inconnu"))
        End If
        Return Me.LV_Films.Groups.Item(DivXManager.groupesOfFilms.IndexOf(filmGenre))
    End Function

    Private Sub GetAllFilms()

        Me.LV_Films.Items.Clear()
        ' Item k takes image k, matching the order InitListViewFilms used to add the posters.
        For k As Integer = 0 To Me.allFilms.Count - 1
            Dim film As Film = allFilms.Item(k)
            Dim item As New ListViewItem
            item.Group = GetListViewGroupForFilm(film.Genre)

            ' On affiche le nom allocine du film, s'il on a défini l'option.
            If DivXManager.PM.display_NameOfFilmByRealName And film.NomAllocine <> "inconnu" Then


                ' Si le film est remarqué comme multi-CD, on ajoute le numéro du CD entre paranthèses à la fin du titre.
                Dim numCD As String = film.GetMultipartCDNumber()
                ' For example, NomAllocine "Alien" with CD number "2" gives "Alien (2)"; a film
                ' without the option or without an allocine name shows its file name instead.
                If numCD <> "inconnu" Then
                    item.Text = film.NomAllocine & " (" & numCD & ")"
                Else
                    item.Text = film.NomAllocine
                End If
            Else
                item.Text = film.NomFichier
            End If
            ' The path doubles as the key that GetFilmForListViewItem uses to map a clicked item
            ' back to its Film.
            item.ToolTipText = film.Path
            item.ImageIndex = k
            item.Selected = False
            item.Checked = False

            'ajoute un item a la listview-film
            LV_Films.Items.Add(item)
        Next
    End Sub

    Private Sub GetNewFilms()

        ' Collects the import ticks, sorts them newest first, and takes at most six. Each tick is
        ' then matched to a film not yet listed, and that film's poster and item are added
        ' together.
        Dim colDateImportation As New ArrayList
        Dim arrList_mRNDateImpor As New ArrayList
        Dim listeJaquettes As New ImageList()
        LV_FilmsNew.Items.Clear()
        listeJaquettes.Images.Clear()
        listeJaquettes.ColorDepth = ColorDepth.Depth32Bit
        listeJaquettes.ImageSize = My.Resources.Pelicule.Size

        For Each film As Film In allFilms
            Try
                ' A tick of -1 marks a film with no import date, so it is left out; a film whose
                ' tick lookup throws is also skipped.
                Dim itick As Long = film.GetDateImportation_Tick
                If itick <> -1 Then colDateImportation.Add(itick)
            Catch ex As Exception

            End Try
        Next

        colDateImportation.Sort()
        ' Sort is ascending, so Reverse puts the newest first: ticks 5, 9, 7 become 9, 7, 5.
        colDateImportation.Reverse()

        Dim nbFilmNouveaute_max As Integer = 6
        ' With fewer than six dated films, only that many rounds run.
        If colDateImportation.Count < nbFilmNouveaute_max Then
            nbFilmNouveaute_max = colDateImportation.Count
        End If
        For nbNewFilm As Integer = 1 To nbFilmNouveaute_max
            Dim mRN_DateImpor As Long = CLng(colDateImportation.Item(nbNewFilm - 1))

            For Each film As Film In allFilms

                If mRN_DateImpor = film.GetDateImportation_Tick Then

                    ' Two films imported with the same tick T put T in the list twice. The first
                    ' round adds film A, and the second skips A's path and adds film B.
                    If Not arrList_mRNDateImpor.Contains(film.Path) Then
                        arrList_mRNDateImpor.Add(film.Path)

                        Dim item As New ListViewItem
                        ' The poster goes in at position nbNewFilm - 1 to match the item's
                        ' ImageIndex. This relies on every earlier round having added exactly one
                        ' film.
                        listeJaquettes.Images.Add(film.GetJaquette())

                        ' On affiche le nom allocine du film, s'il on a défini l'option.
                        If DivXManager.PM.display_NameOfFilmByRealName And film.NomAllocine <> "inconnu" Then
                            ' Si le film est remarqué comme multi-CD, on ajoute le numéro du CD entre paranthèses à la fin du titre.
                            Dim numCD As String = film.GetMultipartCDNumber()
                            If numCD <> "inconnu" Then
                                item.Text = film.NomAllocine & " (" & numCD & ")"
                            Else
                                item.Text = film.NomAllocine
                            End If
                        Else
                            item.Text = film.NomFichier
                        End If


                        item.ToolTipText = film.Path
                        item.ImageIndex = nbNewFilm - 1
                        item.Selected = False
                        item.Checked = False

                        'ajoute un item a la listview-film
                        LV_FilmsNew.Items.Add(item)


                        ' Stops at the first new match, so each round adds at most one film.
                        Exit For
                    End If
                End If
            Next


        Next

        Me.LV_FilmsNew.LargeImageList = listeJaquettes
        Me.LV_FilmsNew.SmallImageList = listeJaquettes
    End Sub

    ''' <summary>
    ''' Linear search by path. Returns Nothing when no film has that path, and callers use the
    ''' result without checking.
    ''' </summary>
    Private Function GetFilmForListViewItem(ByVal itemFilm As ListViewItem) As Film
        For Each film As Film In allFilms
            If film.Path = itemFilm.ToolTipText Then Return film
        Next

        Return Nothing
    End Function

#Region "Informations rapides sur les films"

    ''' <summary>
    ''' In random mode, shows a random item of the given list. Otherwise it needs exactly one
    ''' selected item and returns silently on zero or several. It also returns when random mode gets
    ''' an empty list.
    ''' </summary>
    Public Sub UpdatePanneauInformationRapideFilm(ByVal randomFilm As Boolean, ByRef LVfilm As ListView)
        If LVfilm.SelectedItems.Count = 0 And randomFilm = False Then
            Exit Sub
        End If

        If LVfilm.SelectedItems.Count > 1 And randomFilm = False Then
            Exit Sub
        End If

        If randomFilm And LVfilm.Items.Count = 0 Then
            Exit Sub
        End If

        Dim film As Film

        If randomFilm Then
            Dim rand As New Random
            ' The upper bound is exclusive, so num runs from 0 to Items.Count - 1.
            Dim num As Integer = rand.Next(0, LVfilm.Items.Count)
            film = GetFilmForListViewItem(LVfilm.Items.Item(num))
        Else
            film = GetFilmForListViewItem(LVfilm.SelectedItems.Item(0))
        End If


        filmInfoRapide = film

        Me.L_Genre.Text = film.Genre

        'Etat de lecture
        If Not Me.P_EtatLecture.BackgroundImage Is Nothing Then Me.P_EtatLecture.BackgroundImage.Dispose()
        ' Reading state 0 shows blue, 1 green, 2 orange, and 3 or any other value gray. Each image
        ' is a new Bitmap, so the Dispose on the next update only frees this copy.
        Select Case film.EtatLecture
            Case 0
                Me.P_EtatLecture.BackgroundImage = New Bitmap(My.Resources.BouttonBlue)
            Case 2
                Me.P_EtatLecture.BackgroundImage = New Bitmap(My.Resources.BouttonOrange)
            Case 3
                Me.P_EtatLecture.BackgroundImage = New Bitmap(My.Resources.BouttonGray)
            Case 1
                Me.P_EtatLecture.BackgroundImage = New Bitmap(My.Resources.BouttonGreen)
            Case Else
                Me.P_EtatLecture.BackgroundImage = New Bitmap(My.Resources.BouttonGray)
        End Select

        'Affiche du film
        If Not Me.P_FondAfficheFilm.BackgroundImage Is Nothing Then Me.P_FondAfficheFilm.BackgroundImage.Dispose()
        Me.P_FondAfficheFilm.BackgroundImage = film.GetAfficheFilm()

        ' "inconnu" is the sentinel for a missing value here and in the fields below, and it is
        ' replaced by readable French text.
        If Not film.GetSynopsis() = "inconnu" Then
            Me.L_Synopsis.Text = film.GetSynopsis()
        Else
            Me.L_Synopsis.Text = "Le synopsis de ce film est inconnu."
        End If

        'Listing des acteurs
        If Not film.Acteurs = "inconnu" Then
            Dim s As String = film.Acteurs
            Dim a As String
            Try
                ' Turns the last comma into " et". For "A, B, C", a becomes " et C" and s becomes
                ' "A, B", giving "A, B et C". With no comma, LastIndexOf returns -1, so the second
                ' Remove throws and the catch restores the original text.
                a = " et" & s.Remove(0, (s.LastIndexOf(",") + 1))
                s = s.Remove(s.LastIndexOf(","), s.Length - s.LastIndexOf(","))
                s = s + a
            Catch ex As Exception
                s = film.Acteurs
            End Try
            Me.L_Acteurs.Text = s
        Else
            Me.L_Acteurs.Text = "Inconnu"
        End If

        'Duree
        If Not film.Duree = "inconnu" Then
            Me.L_Duree.Text = film.Duree
        Else
            Me.L_Duree.Text = "Inconnue"
        End If

        'Nationalité
        If Not film.Nationalite = "inconnu" Then
            Me.L_Nationalite.Text = film.Nationalite
        Else
            Me.L_Nationalite.Text = "Inconnue"
        End If

        If Not Me.P_JaquetteInfoRapideFilm.BackgroundImage Is Nothing Then Me.P_JaquetteInfoRapideFilm.BackgroundImage.Dispose()
        ' A copy, so disposing it on the next update leaves the image returned by GetJaquette
        ' untouched.
        Me.P_JaquetteInfoRapideFilm.BackgroundImage = New Bitmap(film.GetJaquette())

        'Note
        If film.NoteUser = 0 Then
            AfficheNote_Etoile(film.NoteAllocine)
        Else
            AfficheNote_Etoile(film.NoteUser)
        End If

        'Pegi
        Select Case film.PG - 10
            Case 0
                Me.P_PG.BackgroundImage = My.Resources.PG_10
            Case 2
                Me.P_PG.BackgroundImage = My.Resources.PG_12
            Case 6
                Me.P_PG.BackgroundImage = My.Resources.PG_16
            Case 8
                Me.P_PG.BackgroundImage = My.Resources.PG_18
            Case Else
                Me.P_PG.BackgroundImage = Nothing
        End Select
    End Sub

    ''' <summary>
    ''' Resets all five stars to Etoile1, then fills the first Note stars with Etoile. For example,
    ''' Note 3 gives case 2, which fills three stars. A note outside 1 to 5 leaves every star
    ''' unfilled.
    ''' </summary>
    Public Sub AfficheNote_Etoile(ByVal Note As Integer)
        'Note
        Me.P_Note1.BackgroundImage = My.Resources.Etoile1
        Me.P_Note2.BackgroundImage = My.Resources.Etoile1
        Me.P_Note3.BackgroundImage = My.Resources.Etoile1
        Me.P_Note4.BackgroundImage = My.Resources.Etoile1
        Me.P_Note5.BackgroundImage = My.Resources.Etoile1

        Select Case Note - 1
            Case Is = 0
                Me.P_Note1.BackgroundImage = My.Resources.Etoile
            Case Is = 1
                Me.P_Note1.BackgroundImage = My.Resources.Etoile
                Me.P_Note2.BackgroundImage = My.Resources.Etoile
            Case Is = 2
                Me.P_Note1.BackgroundImage = My.Resources.Etoile
                Me.P_Note2.BackgroundImage = My.Resources.Etoile
                Me.P_Note3.BackgroundImage = My.Resources.Etoile
            Case Is = 3
                Me.P_Note1.BackgroundImage = My.Resources.Etoile
                Me.P_Note2.BackgroundImage = My.Resources.Etoile
                Me.P_Note3.BackgroundImage = My.Resources.Etoile
                Me.P_Note4.BackgroundImage = My.Resources.Etoile
            Case Is = 4
                Me.P_Note1.BackgroundImage = My.Resources.Etoile
                Me.P_Note2.BackgroundImage = My.Resources.Etoile
                Me.P_Note3.BackgroundImage = My.Resources.Etoile
                Me.P_Note4.BackgroundImage = My.Resources.Etoile
                Me.P_Note5.BackgroundImage = My.Resources.Etoile

        End Select
    End Sub

    Private Sub LV_Films_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LV_Films.SelectedIndexChanged
        ' The list also raises this event when a selection is cleared, which leaves nothing to
        ' show.
        If LV_Films.SelectedItems.Count = 0 Then
            Exit Sub
        End If

        UpdatePanneauInformationRapideFilm(False, Me.LV_Films)
    End Sub

#End Region

    Private Sub Panel13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel13.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The fade-out runs directly on the UI thread while the form closes, stepping from 1 down to 0
    ''' by 0.02 and ending at exactly 0.
    ''' </summary>
    Private Sub DivXTV_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim opacity As Single = 1.0F

        While opacity >= 0.0F

            Me.Opacity = opacity

            Functions.Wait(10)

            opacity = opacity - 0.02F
        End While

        Me.Opacity = 0.0
    End Sub

    Private Sub T_Hour_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Hour.Tick
        Dim Hour As Integer = Now.Hour
        Dim Minute As Integer = Now.Minute

        ' Pads the hour and minute to two digits; for example, 9:05 is shown as "09:05".
        If Hour < 10 Then
            L_Hour.Text = "0" & Hour
        Else
            L_Hour.Text = Hour.ToString
        End If

        If Minute < 10 Then
            L_Hour.Text = L_Hour.Text & ":0" & Minute
        Else
            L_Hour.Text = L_Hour.Text & ":" & Minute
        End If
    End Sub

    Private Sub Panel12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel12.Click
        Dim PlayFilm As New PlayFilm(filmInfoRapide)
        PlayFilm.ShowDialog()
        ' Builds a throwaway list with one item holding the current film's path. Random mode on a
        ' single item always picks index 0, so this reloads the same film after playback.
        Dim lvFilmCourant As New ListView
        Dim itemCourant As New ListViewItem
        itemCourant.ToolTipText = filmInfoRapide.Path
        lvFilmCourant.Items.Add(itemCourant)
        UpdatePanneauInformationRapideFilm(True, lvFilmCourant)
        lvFilmCourant.Dispose()
        DM.UpdatePanneauInformationRapideFilm(False)


    End Sub

    Private Sub LV_FilmsNew_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LV_FilmsNew.SelectedIndexChanged
        If LV_FilmsNew.SelectedItems.Count = 0 Then
            Exit Sub
        End If
        UpdatePanneauInformationRapideFilm(False, LV_FilmsNew)
    End Sub

    Private PD_showActor As ShowActors

    Private Sub L_Acteurs_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles L_Acteurs.MouseEnter
        ' Only drops the reference; MouseLeave closes the popup itself.
        If PD_showActor IsNot Nothing Then PD_showActor = Nothing
        PD_showActor = New ShowActors(filmInfoRapide)
        PD_showActor.Show()
    End Sub

    Private Sub L_Acteurs_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles L_Acteurs.MouseLeave
        ' Closes the popup opened by the most recent MouseEnter.
        PD_showActor.Close()
    End Sub

    Private Sub LV_Films_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LV_Films.DoubleClick
        If LV_Films.SelectedItems.Count = 0 Then
            Exit Sub
        End If
        Dim film As Film = GetFilmForListViewItem(LV_Films.SelectedItems(0))
        Dim PlayFilm As New PlayFilm(film)
        PlayFilm.ShowDialog()
        ' Refreshes the panel from the same selection once the play dialog has closed.
        UpdatePanneauInformationRapideFilm(False, Me.LV_Films)
    End Sub

    Private Sub LV_FilmsNew_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LV_FilmsNew.DoubleClick
        If LV_FilmsNew.SelectedItems.Count = 0 Then
            Exit Sub
        End If
        Dim film As Film = GetFilmForListViewItem(LV_FilmsNew.SelectedItems(0))
        Dim PlayFilm As New PlayFilm(film)
        PlayFilm.ShowDialog()
        ' Same flow as the LV_Films double-click, applied to the list of new films.
        UpdatePanneauInformationRapideFilm(False, Me.LV_FilmsNew)
    End Sub

    Public Sub New(ByVal DM As DivXManager, ByVal filmsToDisplay As Collection(Of Film))

        ' Cet appel est requis par le concepteur.
        InitializeComponent()


        ' Ajoutez une initialisation quelconque après l'appel InitializeComponent().
        allFilms = filmsToDisplay
        ' The lists are built later by initAll from allFilms, so the collection passed in here
        ' must not be Nothing.
        Me.DM = DM
    End Sub

End Class
