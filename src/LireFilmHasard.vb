' Shows one film picked at random from a collection passed to the constructor, filling labels, a
' five-star rating and a poster background, then revealing the cover on the BW_ShowJaquette worker
' as a downward wipe with a laser line. filmRandom is the shared state: GetRandomFilm sets it on
' Load and on each refresh click, and the worker, the play button and the hover pop-ups all read
' it. The refresh button is disabled while the reveal runs.
Imports System.Collections.ObjectModel

Public Class LireFilmHasard


    Private allFilms As New Collection(Of Film)
    Private filmRandom As Film

    Private PD_showActor As ShowActors
    ''' <summary>
    ''' Every star is reset to Etoile1 first, then the first Note stars become Etoile; with Note 3,
    ''' P_Note1 to P_Note3 are full and P_Note4 and P_Note5 stay empty, and any value outside 1 to 5
    ''' leaves all five empty.
    ''' </summary>
    Sub AfficheNoteUser_Etoile(ByVal Note As Integer)
        'Reset...

        P_Note1.BackgroundImage = My.Resources.Etoile1
        P_Note2.BackgroundImage = My.Resources.Etoile1
        P_Note3.BackgroundImage = My.Resources.Etoile1
        P_Note4.BackgroundImage = My.Resources.Etoile1
        P_Note5.BackgroundImage = My.Resources.Etoile1

        Select Case Note
            Case 1
                P_Note1.BackgroundImage = My.Resources.Etoile
            Case 2
                P_Note1.BackgroundImage = My.Resources.Etoile
                P_Note2.BackgroundImage = My.Resources.Etoile
            Case 3
                P_Note1.BackgroundImage = My.Resources.Etoile
                P_Note2.BackgroundImage = My.Resources.Etoile
                P_Note3.BackgroundImage = My.Resources.Etoile
            Case 4
                P_Note1.BackgroundImage = My.Resources.Etoile
                P_Note2.BackgroundImage = My.Resources.Etoile
                P_Note3.BackgroundImage = My.Resources.Etoile
                P_Note4.BackgroundImage = My.Resources.Etoile
            Case 5
                P_Note1.BackgroundImage = My.Resources.Etoile
                P_Note2.BackgroundImage = My.Resources.Etoile
                P_Note3.BackgroundImage = My.Resources.Etoile
                P_Note4.BackgroundImage = My.Resources.Etoile
                P_Note5.BackgroundImage = My.Resources.Etoile
        End Select
    End Sub

    Private Sub GetRandomFilm()
        Dim rand As New Random
        ' Next(0, Count) returns an index from 0 to Count-1, so allFilms must hold at least one
        ' film, and the same film can come up twice in a row.
        filmRandom = allFilms(rand.Next(0, allFilms.Count))

        'Affichage...
        If filmRandom.NomAllocine = "inconnu" Then
            L_NomFilm.Text = filmRandom.NomFichier
        Else
            L_NomFilm.Text = filmRandom.NomAllocine
        End If

        L_GenreFilm.Text = filmRandom.Genre
        L_DureeFilm.Text = filmRandom.Duree
        L_AnneeFilm.Text = filmRandom.DateDeSortie
        L_ActeursFilm.Text = filmRandom.Acteurs
        L_RealisateurFilm.Text = filmRandom.Realisateur

        ' A user note of 0 counts as no user note, so the Allocine note drives the stars.
        If filmRandom.NoteUser = 0 Then
            AfficheNoteUser_Etoile(filmRandom.NoteAllocine)

        Else
            AfficheNoteUser_Etoile(filmRandom.NoteUser)
        End If

        Dim tryGetAfficheFilm As Bitmap = filmRandom.GetAfficheFilm

        If tryGetAfficheFilm IsNot Nothing Then
            ' The poster is copied into a new Bitmap before being assigned as the background.
            P_FondAffiche.BackgroundImage = New Bitmap(tryGetAfficheFilm)
        Else
            P_FondAffiche.BackgroundImage = Nothing
        End If

        ' If the worker is still busy, RunWorkerAsync throws, and the empty Catch skips the reveal
        ' for this pick.
        Try
            BW_ShowJaquette.RunWorkerAsync()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub LireFilmHasard_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        GetRandomFilm()
    End Sub

    ''' <summary>
    ''' Only stores the collection; the first pick happens in the Load handler.
    ''' </summary>
    Sub New(ByVal allFilms As Collection(Of Film))

        ' Cet appel est requis par le concepteur.
        InitializeComponent()

        ' Ajoutez une initialisation quelconque après l'appel InitializeComponent().
        Me.allFilms = allFilms
    End Sub

    Private Sub Bt_ActualiseFilms_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_ActualiseFilms.Click
        GetRandomFilm()
    End Sub

    Private Sub Bt_PlayFilm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_PlayFilm.Click
        ' The form is hidden while the modal PlayFilm dialog runs, then closed once the dialog
        ' returns.
        Me.Opacity = 0

        Dim triggerPlayFilm As New PlayFilm(filmRandom)
        triggerPlayFilm.ShowDialog()

        Close()

    End Sub

    Private Sub BW_ShowJaquette_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BW_ShowJaquette.DoWork
        ' The refresh button stays disabled for the whole reveal and is re-enabled even after a
        ' failure. The controls are changed on the UI thread (under Mono, a worker drawing on them
        ' can crash the display).
        Me.Invoke(New MethodInvoker(Sub() Bt_ActualiseFilms.Enabled = False))
        Try
            Dim toBlank As New Bitmap(180, 180)
            toBlank.MakeTransparent()
            ' bB keeps an untouched 180x180 transparent canvas, and each frame starts from a fresh
            ' copy of it.
            Dim bB As New Bitmap(toBlank)

            Dim g As Graphics = Graphics.FromImage(toBlank)
            Dim jFilm As Bitmap = filmRandom.GetJaquette
            Dim lazer As Bitmap = My.Resources.lazer_blue
            Dim hauteur As Integer = jFilm.Height
            ' Each pass draws the top i rows of the cover at offset 12,12 and the laser at height
            ' i; a 100-pixel cover gives i = 0, 2, ..., 100, which is 51 frames.
            For i As Integer = 0 To hauteur Step 2
                If toBlank IsNot Nothing Then
                    toBlank.Dispose()
                End If
                toBlank = New Bitmap(bB)
                g = Graphics.FromImage(toBlank)
                g.DrawImageUnscaledAndClipped(jFilm, New Rectangle(12, 12, jFilm.Width, i))
                g.DrawImage(lazer, 0, i)

                Me.Invoke(New MethodInvoker(Sub()
                                                ' The PictureBox gets its own copy because toBlank
                                                ' is disposed at the start of the next frame.
                                                PB_JaquetteFilm.Image = New Bitmap(toBlank)
                                                PB_JaquetteFilm.Refresh()
                                            End Sub))
                Functions.Wait(2)

                'Ralentisseur

            Next

            If toBlank IsNot Nothing Then
                toBlank.Dispose()
            End If
            ' A final frame draws the whole cover without the laser.
            toBlank = New Bitmap(bB)

            g = Graphics.FromImage(toBlank)
            g.DrawImageUnscaledAndClipped(jFilm, New Rectangle(12, 12, jFilm.Width, jFilm.Height))

            Me.Invoke(New MethodInvoker(Sub()
                                            PB_JaquetteFilm.Image = New Bitmap(toBlank)
                                            PB_JaquetteFilm.Refresh()
                                        End Sub))

        Catch ex As Exception
            ' On any failure the cover is shown directly, without animation.
            Me.Invoke(New MethodInvoker(Sub() PB_JaquetteFilm.Image = filmRandom.GetJaquette))
        End Try
        Me.Invoke(New MethodInvoker(Sub() Bt_ActualiseFilms.Enabled = True))
    End Sub

    Private Sub PB_JaquetteFilm_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles PB_JaquetteFilm.MouseHover
        ' Each hover event opens a new InformationRapideFilm for the current film.
        Dim popUp As New InformationRapideFilm(filmRandom)
        popUp.Show()
    End Sub

    Private Sub L_ActeursFilm_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles L_ActeursFilm.MouseEnter
        If PD_showActor IsNot Nothing Then
            PD_showActor = Nothing
        End If

        ' A new ShowActors is created on every mouse enter, and MouseLeave closes it.
        PD_showActor = New ShowActors(filmRandom)
        PD_showActor.Show()
    End Sub

    Private Sub L_ActeursFilm_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles L_ActeursFilm.MouseLeave
        PD_showActor.Close()

    End Sub
End Class
