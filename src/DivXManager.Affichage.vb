' Switches how the film list is grouped and which images it shows, in response to clicks in the
' display popup. Each click handler refuses to act when DivXManager.films is empty and otherwise
' calls a typed wrapper, which leads to SetAffichageFilms for grouping types or
' SetModeAffichageFilms for image modes. Both store the choice in the shared TYPE_AFFICHAGE or
' MODE_AFFICHAGE fields, and regrouping ends by refreshing the popup buttons from those fields.
' The two slow cases start a worker thread, then block the UI in a modal wait dialog, which the
' worker closes once the dialog exists and the work is done.
Imports System.Xml, System.Net, System.Reflection, ICSharpCode.SharpZipLib.Zip, System.IO, System.Threading
Imports System.Collections.ObjectModel

Partial Public Class DivXManager
    Inherits System.Windows.Forms.Form

#Region "Events"

    Private Sub P_AR_TypeListe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles P_AR_TypeListe.Click
        ' With no films, a warning is shown and the current type and mode stay unchanged; every
        ' handler in this region repeats this guard.
        If DivXManager.films.Count = 0 Then
            System.Windows.Forms.MessageBox.Show("Vous n'avez aucun film dans DivX Manager.", " ", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Else
            SetAffichageFilms_ListeAlphabetique()
        End If
    End Sub

    Private Sub P_AR_TypeRealisateur_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles P_AR_TypeRealisateur.Click
        If DivXManager.films.Count = 0 Then
            System.Windows.Forms.MessageBox.Show("Vous n'avez aucun film dans DivX Manager.", " ", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Else
            SetAffichageFilms_Realisateurs()
        End If
    End Sub

    Private Sub P_AR_TypeNote_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles P_AR_TypeNote.Click
        If DivXManager.films.Count = 0 Then
            System.Windows.Forms.MessageBox.Show("Vous n'avez aucun film dans DivX Manager.", " ", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Else
            SetAffichageFilms_Notation()
        End If
    End Sub

    Private Sub P_AR_TypeDateSortie_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles P_AR_TypeDateSortie.Click
        If DivXManager.films.Count = 0 Then
            System.Windows.Forms.MessageBox.Show("Vous n'avez aucun film dans DivX Manager.", " ", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Else
            SetAffichageFilms_DateDeSortie()
        End If
    End Sub

    Private Sub P_AR_TypeDateImportation_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles P_AR_TypeDateImportation.Click
        If DivXManager.films.Count = 0 Then
            System.Windows.Forms.MessageBox.Show("Vous n'avez aucun film dans DivX Manager.", " ", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Else
            SetAffichageFilms_DateImportation_thread()
        End If
    End Sub

    Private Sub P_AR_TypeEtatLecture_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles P_AR_TypeEtatLecture.Click
        If DivXManager.films.Count = 0 Then
            System.Windows.Forms.MessageBox.Show("Vous n'avez aucun film dans DivX Manager.", " ", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Else
            SetAffichageFilms_EtatLecture()
        End If
    End Sub

    Private Sub P_AR_ModeDivXCover_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles P_AR_ModeDivXCover.Click
        If DivXManager.films.Count = 0 Then
            System.Windows.Forms.MessageBox.Show("Vous n'avez aucun film dans DivX Manager.", " ", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Else
            SetModeAffichageFilms_DivXCover_thread()
        End If
    End Sub

    Private Sub P_AR_ModeEtatLecture_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles P_AR_ModeEtatLecture.Click
        If DivXManager.films.Count = 0 Then
            System.Windows.Forms.MessageBox.Show("Vous n'avez aucun film dans DivX Manager.", " ", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Else
            SetModeAffichageFilms_EtatLecture()
        End If
    End Sub

#End Region

#Region "Affichage"

    ''' <summary>
    ''' Genre grouping has no click handler here but uses the same regroup path; its panel is first
    ''' in the button array of SetBoutonsPopupAffichage.
    ''' </summary>
    Private Sub SetAffichageFilms_Genre()
        SetAffichageFilms(TYPE_AFFICHAGE_GENRE)
    End Sub

    Private Sub SetAffichageFilms_ListeAlphabetique()
        SetAffichageFilms(TYPE_AFFICHAGE_LISTE_ALPHABETIQUE)
    End Sub

    Private Sub SetAffichageFilms_Realisateurs()
        SetAffichageFilms(TYPE_AFFICHAGE_REALISATEUR)
    End Sub

    Private Sub SetAffichageFilms_Notation()
        SetAffichageFilms(TYPE_AFFICHAGE_NOTATION)
    End Sub

    Private Sub SetAffichageFilms_DateDeSortie()
        SetAffichageFilms(TYPE_AFFICHAGE_DATE_DE_SORTIE)
    End Sub

    Private Sub SetAffichageFilms_EtatLecture()
        SetAffichageFilms(TYPE_AFFICHAGE_ETAT_DE_LECTURE)
    End Sub

    ''' <summary>
    ''' The import date is read from each film's file, which is slow: a wait dialog shows meanwhile.
    ''' The list itself is regrouped on the UI thread.
    ''' </summary>
    Private Sub SetAffichageFilms_DateImportation_thread()
        Dim t As New Thread(AddressOf SetAffichageFilms_DateImportation)
        ' The worker starts before the dialog because ShowDialog blocks this thread until the
        ' dialog is closed.
        t.Start()
        ' The field is assigned only after the worker is already running, so the worker cannot
        ' count on it being set.
        pd_waitDateImportation = New ProgressDialog("Tri de vos films par date d'importation en cours...")
        pd_waitDateImportation.ShowDialog()
    End Sub

    Private Sub SetAffichageFilms_DateImportation()
        ' Invoke runs the regrouping on the UI thread and returns only once it has finished, so
        ' the dialog is not closed before the list is regrouped.
        Me.Invoke(New Action(Of Integer)(AddressOf SetAffichageFilms), TYPE_AFFICHAGE_DATE_IMPORTATION)
        ' ForceClose waits until the dialog field is set and its window created; closing earlier
        ' would let ShowDialog open afterwards with nothing left to close it.
        While pd_waitDateImportation Is Nothing OrElse pd_waitDateImportation.Created = False
            Thread.Sleep(1)
        End While
        pd_waitDateImportation.ForceClose()
    End Sub

    ''' <summary>
    ''' Regroups the films shown in the list by the new display type, without rebuilding them.
    ''' </summary>
    Private Sub SetAffichageFilms(ByVal typeAffichage As Integer)
        TYPE_AFFICHAGE = typeAffichage
        LV_Films.BeginUpdate()
        ' Old groups are dropped first, then each item gets the group GetListViewGroupeForFilm
        ' picks for its film; BeginUpdate and EndUpdate keep the control from repainting item by
        ' item.
        LV_Films.Groups.Clear()
        For Each item As ListViewItem In LV_Films.Items
            item.Group = GetListViewGroupeForFilm(GetFilmForListViewItem(item))
        Next
        ' The alphabetical type still assigns groups but hides them, so the list shows flat; every
        ' other type shows its group headers.
        LV_Films.ShowGroups = (TYPE_AFFICHAGE <> TYPE_AFFICHAGE_LISTE_ALPHABETIQUE)
        LV_Films.EndUpdate()
        ' Called last so the pressed button matches the TYPE_AFFICHAGE just stored.
        SetBoutonsPopupAffichage()
    End Sub

    ''' <summary>
    ''' Loading the covers is slow: it runs on a worker behind a wait dialog.
    ''' </summary>
    Private Sub SetModeAffichageFilms_DivXCover_thread()
        Dim t As New Thread(AddressOf SetModeAffichageFilms_DivXCover)
        t.Start()
        pd_waitDivXCover = New ProgressDialog("Chargement des jaquettes de vos films en cours...")
        pd_waitDivXCover.ShowDialog()
    End Sub

    Private Sub SetModeAffichageFilms_DivXCover()
        SetModeAffichageFilms(MODE_AFFICHAGE_DIVX_COVER)
        ' As for the import-date sort, the dialog is closed only once it exists, after the covers
        ' have been loaded.
        While pd_waitDivXCover Is Nothing OrElse pd_waitDivXCover.Created = False
            Thread.Sleep(1)
        End While
        pd_waitDivXCover.ForceClose()
    End Sub

    Private Sub SetModeAffichageFilms_EtatLecture()
        SetModeAffichageFilms(MODE_AFFICHAGE_ETAT_LECTURE)
    End Sub

    ''' <summary>
    ''' Rebuilds the films shown in the list with the images of the new display mode.
    ''' </summary>
    Private Sub SetModeAffichageFilms(ByVal modeAffichage As Integer)
        MODE_AFFICHAGE = modeAffichage
        ' The films passed on are those now in LV_Films, not all of DivXManager.films, so a list
        ' showing only some films keeps showing the same ones.
        Dim filmsAffiches As New Collection(Of Film)
        For Each item As ListViewItem In LV_Films.Items
            filmsAffiches.Add(GetFilmForListViewItem(item))
        Next
        DisplayTheseFilms(filmsAffiches)
    End Sub

    ''' <summary>
    ''' Shows the current display type and mode pressed in the display popup.
    ''' </summary>
    Private Sub SetBoutonsPopupAffichage()
        ' A type panel is pressed when its index equals TYPE_AFFICHAGE, so this array must follow
        ' the numbering of the type constants: with TYPE_AFFICHAGE = 2 the third panel,
        ' P_AR_TypeRealisateurBackground, is pressed and the other six are raised; a value outside
        ' 0 to 6 presses none.
        Dim boutonsType() As Panel = {P_AR_TypeGenreBackground, P_AR_TypeListeBackground, P_AR_TypeRealisateurBackground, P_AR_TypeNoteBackground, P_AR_TypeDateSortieBackground, P_AR_TypeDateImportationBackground, P_AR_TypeEtatLectureBackground}
        For i As Integer = 0 To boutonsType.Length - 1
            boutonsType(i).BackgroundImage = If(i = TYPE_AFFICHAGE, My.Resources.button_donw, My.Resources.button_up)
        Next
        ' The two mode panels are set independently, each pressed only when MODE_AFFICHAGE equals
        ' its constant.
        P_AR_ModeDivXCoverBackground.BackgroundImage = If(MODE_AFFICHAGE = MODE_AFFICHAGE_DIVX_COVER, My.Resources.button_donw, My.Resources.button_up)
        P_AR_ModeEtatLectureBackground.BackgroundImage = If(MODE_AFFICHAGE = MODE_AFFICHAGE_ETAT_LECTURE, My.Resources.button_donw, My.Resources.button_up)
    End Sub

#End Region

End Class
