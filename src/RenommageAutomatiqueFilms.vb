Imports System.Threading

''' <summary>
''' Renames each film file with the film's real name (NomAllocine, with the CD number as the list
''' of films shows it), after a preview. Films whose name is unknown are left as they are.
''' </summary>
Public Class RenommageAutomatiqueFilms
    Dim filmsToRename As New ObjectModel.Collection(Of Film)
    Dim pd_wait As New ProgressDialog("")

    Public UpdateIsRequired As Boolean

    Private DM As DivXManager

#Region "Renommer les films"

    Private Sub RenommerFilms()
        For Each currentFilm As Film In filmsToRename
            ' Rename shows its own message when a file cannot be renamed.
            If currentFilm.Rename(GetNewNameForFilm(currentFilm)) Then UpdateIsRequired = True
        Next

        While pd_wait Is Nothing Or Not pd_wait.Created 'wait that thread is totally loaded
            Thread.Sleep(1)
        End While
        pd_wait.ForceClose()
    End Sub

    Private Sub RenommerFilms_thread()
        Dim t As New Thread(New ThreadStart(AddressOf RenommerFilms))
        t.Priority = ThreadPriority.Highest
        t.Start()
        pd_wait = New ProgressDialog("DivX Manager renomme vos films...")
        pd_wait.ShowDialog()
        ' Closed once the wait dialog is gone: under Mono, a close handled while that dialog still
        ' runs its modal loop is lost.
        Me.Close()
    End Sub

    ''' <summary>
    ''' "Nom du film", or "Nom du film (CD n°1)" for a film in several parts; the extension is
    ''' added by Film.Rename.
    ''' </summary>
    Private Function GetNewNameForFilm(ByVal filmToProcess As Film) As String
        Dim newName As String = Film.RemoveUnauthorizedCharactersInName(filmToProcess.NomAllocine)
        Dim numCD As String = filmToProcess.GetMultipartCDNumber()
        If numCD <> Film.VALUE_UNKNOWN Then newName &= " (" & numCD & ")"
        Return newName
    End Function

#End Region

    Public Sub New(ByVal DM As DivXManager, ByVal applyToSelectedFilms As Boolean)
        InitializeComponent()
        Me.DM = DM
        RB_ApplyToSelectedFilms.Checked = applyToSelectedFilms
        RB_ApplyToAllFilms.Checked = Not applyToSelectedFilms
        Me.P_ApercuRenommage.Hide()
        UpdateIsRequired = False
    End Sub

#Region "Evenements"

    Private Sub Bt_ApercuRenommage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_ApercuRenommage.Click
        Dim films_ As New ObjectModel.Collection(Of Film)
        If RB_ApplyToSelectedFilms.Checked Then
            For Each lvi As ListViewItem In DM.LV_Films.SelectedItems
                films_.Add(DM.GetFilmForListViewItem(lvi))
            Next
        Else
            films_ = DivXManager.films
        End If

        filmsToRename.Clear()
        LV_Renommage.Items.Clear()
        For Each currentFilm As Film In films_
            Dim newName As String = GetNewNameForFilm(currentFilm) & Functions.GetFileExtension(currentFilm.Path, False)
            If currentFilm.NomAllocine = Film.VALUE_UNKNOWN Or newName = currentFilm.NomFichier Then Continue For
            filmsToRename.Add(currentFilm)
            LV_Renommage.Items.Add(New ListViewItem(New String() {currentFilm.NomFichier, newName}))
        Next

        If filmsToRename.Count = 0 Then
            MessageBox.Show("Aucun film à renommer: leur nom est inconnu, ou ils portent déjà leur vrai nom.", " ", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            Me.P_ApercuRenommage.Show()
        End If
    End Sub

    Private Sub Bt_RenommerFilms_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_RenommerFilms.Click
        RenommerFilms_thread()
    End Sub

    Private Sub Bt_Retour_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_Retour.Click
        Me.P_ApercuRenommage.Hide()
    End Sub

#End Region

End Class
