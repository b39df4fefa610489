' Lets the user move film files into folders named after each film's genre, first as a preview
' list and then for real. A button click collects either the films selected in the main list or
' all films into filmsToOrganize, and both the preview and the move reuse that same list and
' GetOrganizedPathForFilm. Each job runs on a worker thread while the UI thread blocks in a modal
' progress dialog. The worker closes that dialog when it is done and sends its final UI updates
' back through Invoke.
Imports System.Threading

Public Class OrganiserFilmsDossiersGenres
    Dim STARTUPSIZE As System.Drawing.Size
    Dim filmsToOrganize As New ObjectModel.Collection(Of Film)
    Dim pd_wait As New ProgressDialog("")
    Dim errorsDuringProcess As String

    ''' <summary>
    ''' Set to True as soon as a reorganisation starts, even if every move then fails; the
    ''' constructor resets it to False.
    ''' </summary>
    Public updateIsRequired As Boolean
    Public isExited As Boolean

    Private DM As DivXManager


#Region "Réorganiser les films"

    'Réorganisation des films
    Private Sub OrganiseFilms()
        errorsDuringProcess = "" 'reset errors
        updateIsRequired = True

        ' A failing film adds one line to errorsDuringProcess and the loop goes on; Path and the
        ' database are only updated after a successful move.
        For Each currentFilm As Film In filmsToOrganize
            Try
                Dim newPath_ As String = GetOrganizedPathForFilm(currentFilm)
                Dim parentPath_ As String = My.Computer.FileSystem.GetParentPath(newPath_)

                If Not System.IO.Directory.Exists(parentPath_) Then
                    System.IO.Directory.CreateDirectory(parentPath_)
                End If

                System.IO.File.Move(currentFilm.Path, newPath_)
                currentFilm.Path = newPath_
                currentFilm.WriteInformationsInDB()

            Catch ex As Exception 'identification des erreurs possibles
                errorsDuringProcess += ("- " + ex.Message + vbCrLf)
            End Try
        Next

        ' The worker starts before the dialog is assigned and shown, so it spins until the real
        ' dialog's window exists; the placeholder from the field initialiser is never shown, so it
        ' never counts as created. Closing earlier would leave the dialog open forever.
        While pd_wait Is Nothing Or Not pd_wait.Created 'wait that thread is totally loaded
            Thread.Sleep(1)
        End While

        pd_wait.ForceClose()

        If Not errorsDuringProcess = "" Then
            ' The message box and Close must run on the window's thread, which is still pumping
            ' messages inside ShowDialog.
            Me.Invoke(New MethodInvoker(AddressOf ShowMessage_SomeErrorsOccured))
        Else
            Me.Invoke(New MethodInvoker(AddressOf ShowMessage_ReorganisationEnds))
        End If
    End Sub

    Private Sub OrganiseFilms_thread()
        Dim t As New Thread(New ThreadStart(AddressOf OrganiseFilms))
        t.Priority = ThreadPriority.Highest
        t.Start()
        pd_wait = New ProgressDialog("DivX Manager s'active à organiser vos films...")
        ' Blocks this click handler until the worker calls ForceClose.
        pd_wait.ShowDialog()
    End Sub

    Private Sub ShowMessage_ReorganisationEnds()
        MessageBox.Show("La réorganisation de vos films est terminé !", " ", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Me.Close()
    End Sub

    Private Sub ShowMessage_SomeErrorsOccured()
        MessageBox.Show("Des erreurs se sont produites lors de la réorganisation:" + vbCrLf + vbCrLf + errorsDuringProcess, " ", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Me.Close()
    End Sub

#End Region

#Region "Aperçu de réorganisation"

    '...for thread
    Private Sub ApercuOrganiseFilms_thread()
        Dim t As New Thread(New ThreadStart(AddressOf ApercuOrganiseFilms))
        t.Priority = ThreadPriority.Highest
        t.Start()
        pd_wait = New ProgressDialog("Génération de l'aperçu de la réorganisation...")
        pd_wait.ShowDialog()
    End Sub

    ' The preview: each film's path before and after the reorganisation.
    Private Sub ApercuOrganiseFilms()
        Dim items As New List(Of ListViewItem)
        For Each currentFilm As Film In filmsToOrganize
            Dim lvi As New ListViewItem(currentFilm.Path, 0)
            lvi.SubItems.Add(GetOrganizedPathForFilm(currentFilm))
            items.Add(lvi)
        Next
        ' The list and the panel are changed on the window's own thread.
        Me.Invoke(New MethodInvoker(Sub()
                                        LV_OrganisationFilm.Items.Clear()
                                        LV_OrganisationFilm.Items.AddRange(items.ToArray())
                                        Me.P_ApercuOrganiseFilm.Visible = True
                                    End Sub))

        ' Same wait as in OrganiseFilms, so ForceClose is never sent before the dialog exists.
        While pd_wait Is Nothing Or Not pd_wait.Created 'wait that thread is totally loaded
            Thread.Sleep(1)
        End While
        pd_wait.ForceClose()
    End Sub

    Private Sub OrganiserFilmsDossiersGenres_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        System.Windows.Forms.Control.CheckForIllegalCrossThreadCalls = False
        ' Stored so that Bt_Retour_Click can restore the size the window had before the preview
        ' panel was shown.
        STARTUPSIZE = Me.Size
    End Sub

    ''' <summary>
    ''' Builds the target path as base folder, then the cleaned genre, then the file name. Example:
    ''' a film at Coll\Action\x.avi with genre "Drame", collection Coll and the root box unchecked
    ''' gives base Coll\Action. If "Action" matches an entry of Film.AllGenreFilms, the base climbs
    ''' to Coll, so the result is Coll\Drame\x.avi and not Coll\Action\Drame\x.avi.
    ''' </summary>
    Private Function GetOrganizedPathForFilm(ByVal filmToProcess As Film) As String
        Dim collectionOfTheFilm As String = filmToProcess.PathCollection
        Dim collectionWhereFilmWillBeMoved As String
        Dim genreWhereFilmWillBeMoved As String = Film.RemoveUnauthorizedCharactersInName(filmToProcess.Genre)
        Dim oldgenre As String

        ' When checked, every film goes under its collection root, whatever its current subfolder.
        If CB_DeplacerFilmRacine.Checked = True Then ' Déplacer à la racine des collections
            collectionWhereFilmWillBeMoved = filmToProcess.PathCollection
        Else
            collectionWhereFilmWillBeMoved = Functions.GetParentPath(filmToProcess.Path)
        End If

        oldgenre = My.Computer.FileSystem.GetName(collectionWhereFilmWillBeMoved)

        ' The film already sits in a folder named after its genre (case ignored), so its path is
        ' kept as it is.
        If genreWhereFilmWillBeMoved.ToLower = oldgenre.ToLower Then
            Return filmToProcess.Path
        End If

        ' Only climbs when the base is not the collection root, so a film is never moved above its
        ' collection.
        If Not genreWhereFilmWillBeMoved.ToLower = oldgenre And Not collectionWhereFilmWillBeMoved = collectionOfTheFilm Then
            For Each genre As String In Film.AllGenreFilms
                If oldgenre.ToLower = genre.ToLower Then
                    collectionWhereFilmWillBeMoved = Functions.GetParentPath(collectionWhereFilmWillBeMoved)
                    Exit For
                End If
            Next
        End If
        ' If the genre cleans down to an empty name, the file lands directly under the base
        ' folder.
        Return collectionWhereFilmWillBeMoved + "\" + genreWhereFilmWillBeMoved + "\" + filmToProcess.NomFichier
    End Function

#End Region

    Public Sub New(ByVal DM As DivXManager, ByVal applyToSelectedFilmInDM As Boolean)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        Me.DM = DM
        isExited = False

        ' Add any initialization after the InitializeComponent() call.
        ' Set applyToSelectedFims parameter
        If applyToSelectedFilmInDM Then
            RB_ApplyToSelectedFilms.Checked = True
            RB_ApplyToAllFilms.Checked = False
        Else
            RB_ApplyToSelectedFilms.Checked = False
            RB_ApplyToAllFilms.Checked = True
        End If

        Me.P_ApercuOrganiseFilm.Hide()

        ' set listview image
        Dim imageList_ As New ImageList
        imageList_.Images.Add(My.Resources.FolderSmall)
        imageList_.ColorDepth = ColorDepth.Depth32Bit
        ' Loads the single folder icon at index 0, which every preview row uses.
        imageList_.ImageSize = New Size(30, 30)
        LV_OrganisationFilm.SmallImageList = imageList_
        LV_OrganisationFilm.LargeImageList = imageList_
        updateIsRequired = False
    End Sub

#Region "Evenements"

    Private Sub Bt_ApercuOrganiserFilms_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_ApercuOrganiserFilms.Click
        ' With "selected films" chosen and nothing selected in the main list, no preview is built.
        If RB_ApplyToSelectedFilms.Checked And DivXManager.LV_Films.SelectedItems.Count = 0 Then
            MessageBox.Show("Vous n'avez pas sélectionné de films dans DivX Manager.", " ", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        ' The preview rebuilds the list from scratch each time, and the later move uses exactly
        ' this list.
        filmsToOrganize.Clear()

        If RB_ApplyToSelectedFilms.Checked Then
            For Each lvi As ListViewItem In DivXManager.LV_Films.SelectedItems
                filmsToOrganize.Add(DivXManager.GetFilmForListViewItem(lvi))
            Next
        ElseIf RB_ApplyToAllFilms.Checked Then
            For Each oneFilm As Film In DivXManager.films
                filmsToOrganize.Add(oneFilm)
            Next
        End If

        ' generate apercu
        ApercuOrganiseFilms_thread()
    End Sub

    Private Sub Bt_OrganiseFilms_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Bt_OrganiseFilms.Click
        Dim msg As DialogResult = MessageBox.Show("Attention:" + vbCrLf + "- la réorganisation de vos films en dossiers de genre modifie l'arborescence de vos fichiers: cette opération est irréversible de manière automatique !" + vbCrLf + _
                                                   "- la réorganisation peut prendre beaucoup de temps pour les collections se trouvant sur le réseau." + vbCrLf + vbCrLf + "Voulez-vous continuer ?", " ", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2)
        ' No returns without doing anything; Button2 makes No the default answer.
        If msg = Windows.Forms.DialogResult.No Then
        Else
            ' Works on the films from the last preview; after Bt_Retour_Click has cleared them,
            ' nothing is moved, yet the end message still appears.
            OrganiseFilms_thread()
        End If
    End Sub

    Private Sub Bt_Retour_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_Retour.Click
        Me.P_ApercuOrganiseFilm.Visible = False
        ' Forces a new preview before the next reorganisation.
        filmsToOrganize.Clear()
        Me.Size = STARTUPSIZE
        Me.CenterToScreen()
    End Sub

    Private Sub OrganiserFilmsDossiersGenres_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Set here so that code holding this form can tell it has been closed.
        isExited = True
    End Sub


#End Region


End Class
