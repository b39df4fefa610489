' Filters DivXManager.films by the genre group, release-year band, reading state and minimum
' rating chosen in four combo boxes, and collects the matches in searchFilmsResults. A search
' click starts the filter on a background thread while the UI thread blocks in a modal wait
' dialog. The worker closes that dialog when it finishes, and the UI thread then either warns that
' nothing matched or closes the form. searchFilmsResults is shared by both threads and is read
' only after the dialog returns.
Imports System.Collections.ObjectModel

Public Class DivXChooser

    Public searchFilmsResults As New Collection(Of Film)
    Dim pd_wait As New ProgressDialog("")

    Private Sub DivXChooser_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CB_DateFilm.Items.Clear()
        CB_DateFilm.Items.Add("Film dont la date de sortie m'importe peu")
        ' The year bands here must keep the same index order as the Select Case in RechercherFilm;
        ' in 2024, index 1 covers 2019 to 2024.
        CB_DateFilm.Items.Add("Film récent, de " & Now.Year - 5 & " à " & Now.Year)
        CB_DateFilm.Items.Add("Film assez vieux, de " & Now.Year - 10 & " à " & Now.Year - 6)
        CB_DateFilm.Items.Add("Vieux film, de " & Now.Year - 15 & " à " & Now.Year - 11)
        CB_DateFilm.Items.Add("Très vieux film, inférieur à " & Now.Year - 15 & " !")
        CB_GenresFilms.SelectedIndex = 0
        CB_TypeLecture.SelectedIndex = 1
        CB_DateFilm.SelectedIndex = 1
        CB_NotationFilm.SelectedIndex = 0
    End Sub

    Private Sub RechercherFilm_thread()
        Dim t As New Threading.Thread(AddressOf RechercherFilm)
        t.Priority = Threading.ThreadPriority.Highest
        t.Start()

        ' The dialog is created after the worker starts, so the worker polls pd_wait until this
        ' dialog exists before closing it.
        pd_wait = New ProgressDialog("DivX Chooser s'active à chercher vos films...")
        pd_wait.ShowDialog()
        ' Closed once the wait dialog is gone: under Mono, a close handled while that dialog still
        ' runs its modal loop is lost.
        If searchFilmsResults.Count = 0 Then
            ShowMessage_NoFilmFound()
        Else
            Close()
        End If
    End Sub

    Private Sub RechercherFilm()
        ' The clear runs on the worker thread, before the UI reads the collection again.
        searchFilmsResults.Clear()

        For Each F As Film In DivXManager.films

            Dim I_DateDeSortie As Integer
            Dim I_DateMax, I_DateMin, I_EtatLecture As Integer
            Dim I_EtatLectureFilm As Integer
            Dim I_Note As Integer
            Dim S_GenreFilm, S_GenreSelect As String

            S_GenreFilm = F.Genre
            I_EtatLectureFilm = F.EtatLecture
            S_GenreSelect = ""

            Try
                I_DateDeSortie = F.DateDeSortie
            Catch ex As Exception
                ' An unreadable release date becomes -1.
                I_DateDeSortie = -1
            End Try

            Try
                ' The user rating wins unless it is zero, when the Allocine rating is used; a
                ' failure gives 0, which passes only the no-minimum option.
                If F.NoteUser = 0 Then
                    I_Note = F.NoteAllocine
                Else
                    I_Note = F.NoteUser
                End If
            Catch ex As Exception
                I_Note = 0
            End Try


            Select Case CB_DateFilm.SelectedIndex
                Case 0
                    I_DateMin = -1
                    I_DateMax = -1
                Case 1
                    I_DateMin = Now.Year - 5
                    I_DateMax = Now.Year
                Case 2
                    I_DateMin = Now.Year - 10
                    I_DateMax = Now.Year - 6
                Case 3
                    I_DateMin = Now.Year - 15
                    I_DateMax = Now.Year - 11
                Case 4
                    I_DateMin = Now.Year - 15
                    I_DateMax = -1
            End Select


            Select Case CB_GenresFilms.SelectedIndex
                Case 0 : S_GenreSelect = "Humoriste, Comédie,"
                Case 1 : S_GenreSelect = "Action, Arts Martiaux, Guerre, Péplum, Thriller,"
                Case 2 : S_GenreSelect = "Animation, Dessin animé,"
                Case 3 : S_GenreSelect = "Aventure, Documentaire,"
                Case 4 : S_GenreSelect = "Epouvante-horreur,"
                Case 5 : S_GenreSelect = "Biopic, Historique,"
                Case 6 : S_GenreSelect = "Drame, Comédie dramatique, Romance, Bollywood,"
                Case 7 : S_GenreSelect = "Fantastique, Science fiction,"
                Case 8 : S_GenreSelect = "Policier, Western, Espionnage, Thriller, Judiciaire,"
                Case 9 : S_GenreSelect = "Comédie musicale, Musical, Concert, Opera,"
            End Select

            ' -1 accepts any reading state; other indexes map to the EtatLecture code a film must
            ' equal.
            Select Case CB_TypeLecture.SelectedIndex
                Case 0 : I_EtatLecture = -1
                Case 1 : I_EtatLecture = 3
                Case 2 : I_EtatLecture = 2
                Case 3 : I_EtatLecture = 0
                Case 4 : I_EtatLecture = 1
            End Select

            Dim I_Notation As Integer
            ' Index 0 keeps only films rated 3 or more; any other index sets no minimum.
            If CB_NotationFilm.SelectedIndex = 0 Then
                I_Notation = 3
            Else
                I_Notation = 0
            End If

            If Not String.IsNullOrEmpty(S_GenreFilm) AndAlso S_GenreSelect.Contains(S_GenreFilm & ",") Then
                ' And binds tighter than Or, giving three alternatives: an inclusive bounded
                ' range, a lower-only band, or no date filter. In 2024, index 2 accepts 2014 to
                ' 2018.
                If Not I_DateMax = -1 And Not I_DateMin = -1 And I_DateDeSortie >= I_DateMin And I_DateDeSortie <= I_DateMax Or I_DateMax = -1 And Not I_DateMin = -1 And I_DateDeSortie < I_DateMin Or I_DateMin = -1 And I_DateMax = -1 Then
                    If Not I_EtatLecture = -1 And I_EtatLecture = I_EtatLectureFilm Or I_EtatLecture = -1 Then
                        If I_Note >= I_Notation Then
                            searchFilmsResults.Add(F)
                        End If
                    End If
                End If
            End If

        Next

        ' The worker can finish before ShowDialog has created the dialog, and closing it earlier
        ' would leave the modal wait open.
        While pd_wait Is Nothing Or pd_wait.Created = False
            Threading.Thread.Sleep(1)
        End While
        pd_wait.ForceClose()
    End Sub

    Private Sub ShowMessage_NoFilmFound()
        MessageBox.Show("DivX Chooser n'a trouvé aucun film pour vos goûts !" & vbNewLine & "Avez-vous recherché toutes les informations sur vos films ?", " ", MessageBoxButtons.OK, MessageBoxIcon.Warning)
    End Sub

    Private Sub Bt_RechercherFilm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_RechercherFilm.Click
        RechercherFilm_thread()
    End Sub
End Class
