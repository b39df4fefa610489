''' <summary>
''' A details window for one film taken from DivXManager's film list. It shows star ratings, a
''' parental-guidance badge, text fields and a poster, and a BackgroundWorker reveals the cover
''' image with a sweeping laser animation. The constructor stores the list item and builds the UI
''' through InitUIForFilm, which resolves the Film and fills every label before starting the worker.
''' Next/previous navigation moves currentFilmItemSelected through DM.LV_Films and rebuilds the UI
''' between a fade-out and a fade-in. The worker thread keeps re-reading filmToDisplay.Path to
''' notice that the film changed under it. Clicking a user star saves the note and mirrors it on the
''' main form when the same film is shown there.
''' </summary>
Public Class InformationFilm

    ''' <summary>
    ''' Popup opened when the mouse enters the actors label and closed when it leaves.
    ''' </summary>
    Private PD_showActor As ShowActors
    ''' <summary>
    ''' Shared with the cover worker thread, which compares its Path on every frame to detect
    ''' navigation to another film.
    ''' </summary>
    Private filmToDisplay As Film
    ''' <summary>
    ''' Its Index within DM.LV_Films drives the arrow visibility, the "n/total" counter and
    ''' next/previous navigation.
    ''' </summary>
    Private currentFilmItemSelected As ListViewItem
    Private DM As DivXManager
    ''' <summary>
    ''' Captured once in Shown and restored after every user resize, so the form keeps its initial
    ''' size.
    ''' </summary>
    Private mySizeAtLoad As Size

    ''' <summary>
    ''' Resets all five user stars to Etoile1, then turns the first Note stars into Etoile; for
    ''' example, Note 3 gives stars 1–3 filled and 4–5 empty. A Note of 0, a negative Note or one
    ''' above 5 matches no Case, so all five stay empty.
    ''' </summary>
    Public Sub AfficheNoteUser_Etoile(ByVal Note As Integer)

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
    ''' <summary>
    ''' Same rule as AfficheNoteUser_Etoile, applied to the Allocine row: values outside 1..5 leave
    ''' all five stars empty.
    ''' </summary>
    Public Sub AfficheNoteAllocine_Etoile(ByVal Note As Integer)

        P_NoteAllocine1.BackgroundImage = My.Resources.Etoile1
        P_NoteAllocine2.BackgroundImage = My.Resources.Etoile1
        P_NoteAllocine3.BackgroundImage = My.Resources.Etoile1
        P_NoteAllocine4.BackgroundImage = My.Resources.Etoile1
        P_NoteAllocine5.BackgroundImage = My.Resources.Etoile1

        Select Case Note 
            Case 1
                P_NoteAllocine1.BackgroundImage = My.Resources.Etoile

            Case 2
                P_NoteAllocine1.BackgroundImage = My.Resources.Etoile
                P_NoteAllocine2.BackgroundImage = My.Resources.Etoile

            Case 3
                P_NoteAllocine1.BackgroundImage = My.Resources.Etoile
                P_NoteAllocine2.BackgroundImage = My.Resources.Etoile
                P_NoteAllocine3.BackgroundImage = My.Resources.Etoile

            Case 4
                P_NoteAllocine1.BackgroundImage = My.Resources.Etoile
                P_NoteAllocine2.BackgroundImage = My.Resources.Etoile
                P_NoteAllocine3.BackgroundImage = My.Resources.Etoile
                P_NoteAllocine4.BackgroundImage = My.Resources.Etoile

            Case 5
                P_NoteAllocine1.BackgroundImage = My.Resources.Etoile
                P_NoteAllocine2.BackgroundImage = My.Resources.Etoile
                P_NoteAllocine3.BackgroundImage = My.Resources.Etoile
                P_NoteAllocine4.BackgroundImage = My.Resources.Etoile
                P_NoteAllocine5.BackgroundImage = My.Resources.Etoile

        End Select

    End Sub
    ''' <summary>
    ''' With a poster, the poster is shown and the backdrop is cleared; without one (Nothing), the
    ''' fond_dialog backdrop is shown instead.
    ''' </summary>
    Private Sub GetAffiche()

        Dim bit As Bitmap = filmToDisplay.GetAfficheFilm
        If bit IsNot Nothing Then
            P_AfficheFilm.BackgroundImage = bit 
            P_Fond.BackgroundImage = Nothing
        Else
            P_AfficheFilm.BackgroundImage = Nothing
            P_Fond.BackgroundImage = My.Resources.fond_dialog
        End If

    End Sub
    Private Sub GetFilmName()

        ' "inconnu" is the marker for an unknown value throughout Film; here it makes the title
        ' fall back to the file name.
        If filmToDisplay.NomAllocine <> "inconnu" Then
            L_NomFilm.Text = filmToDisplay.NomAllocine
        Else
            L_NomFilm.Text = filmToDisplay.NomFichier
        End If

    End Sub
    ''' <summary>
    ''' Each half is replaced on its own; for example, an unknown director with release date "2004"
    ''' gives "Réalisateur inconnu, 2004".
    ''' </summary>
    Private Sub GetRealisateurAnnee()

        If filmToDisplay.Realisateur <> "inconnu" Then
            L_RealisateurAnnee.Text = filmToDisplay.Realisateur
        Else
            L_RealisateurAnnee.Text = "Réalisateur inconnu"
        End If

        If filmToDisplay.DateDeSortie <> "inconnu" Then
            L_RealisateurAnnee.Text &= ", " & filmToDisplay.DateDeSortie
        Else
            L_RealisateurAnnee.Text &= ", année inconnue"
        End If

    End Sub
    Private Sub GetPG()

        ' PG 0 means no rating: the label and badge are hidden and the synopsis moves up into the
        ' badge's place.
        If filmToDisplay.PG <> 0 Then
            L_PG.Text = "Accord parental souhaitable pour les moins de " & filmToDisplay.PG & " ans"

            Select Case filmToDisplay.PG
                Case 10
                    P_PG.BackgroundImage = My.Resources.PG_10

                Case 12
                    P_PG.BackgroundImage = My.Resources.PG_12

                Case 16
                    P_PG.BackgroundImage = My.Resources.PG_16

                Case 18
                    P_PG.BackgroundImage = My.Resources.PG_18

                ' Any other non-zero age, for example 14, falls back to the PG_18 badge.
                Case Else
                    P_PG.BackgroundImage = My.Resources.PG_18

            End Select

            ' The synopsis position depends on whether the badge is visible, so it is set here
            ' rather than in GetSynopsis.
            L_Synopsis.Top = P_PG.Top + 28
            L_PG.Visible = True
            P_PG.Visible = True
        Else
            L_Synopsis.Top = P_PG.Top
            L_PG.Visible = False
            P_PG.Visible = False
        End If

    End Sub
    ''' <summary>
    ''' Replaces the last comma of the actor list with " et".
    ''' </summary>
    Private Sub GetActeurs()

        If filmToDisplay.Acteurs <> "inconnu" Then
            Dim acteurs As String = filmToDisplay.Acteurs

            Try
                ' Trace for "A, B, C": the last comma is the one before " C", so lastActor becomes
                ' " et C", the line below cuts "A, B" and the result is "A, B et C".
                Dim lastActor As String = " et" & acteurs.Remove(0, acteurs.LastIndexOf(",") + 1)
                acteurs = acteurs.Remove(acteurs.LastIndexOf(","), acteurs.Length - acteurs.LastIndexOf(","))
                acteurs &= lastActor

            Catch
                acteurs = filmToDisplay.Acteurs
            End Try

            L_Acteurs.Text = acteurs
        Else
            L_Acteurs.Text = "Acteurs inconnus"
        End If

    End Sub
    Private Sub GetNotes()

        ' A user note of 0 means "not rated", and the user row then shows the Allocine note
        ' instead; the Allocine row always shows the Allocine note.
        If filmToDisplay.NoteUser = 0 Then
            AfficheNoteUser_Etoile(filmToDisplay.NoteAllocine)
        Else
            AfficheNoteUser_Etoile(filmToDisplay.NoteUser)
        End If

        AfficheNoteAllocine_Etoile(filmToDisplay.NoteAllocine)

    End Sub
    Private Sub GetDuree()

        If filmToDisplay.Duree <> "inconnu" Then
            L_Duree.Text = "Dure environ " & filmToDisplay.Duree
        Else
            L_Duree.Text = "Durée du film inconnue"
        End If

    End Sub
    Private Sub GetSynopsis()

        If filmToDisplay.GetSynopsis <> "inconnu" Then
            L_Synopsis.Text = filmToDisplay.GetSynopsis
        Else
            L_Synopsis.Text = "Le synopsis est inconnu."
        End If

    End Sub
    ''' <summary>
    ''' Genre and both release dates are shown as stored, with no substitution for "inconnu".
    ''' </summary>
    Private Sub GetGenre()

        L_Genre.Text = filmToDisplay.Genre

    End Sub
    Private Sub GetNationalite()

        If filmToDisplay.Nationalite <> "inconnu" Then
            ' The nationality is lowercased to follow "Film ", giving for example "Film français".
            L_Nationalite.Text = "Film " & filmToDisplay.Nationalite.ToLower
        Else
            L_Nationalite.Text = "Nationalité inconnue"
        End If

    End Sub
    Private Sub GetRecompense()

        If filmToDisplay.Recompense <> "inconnu" Then
            L_Recompense.Text = "Récompenses: " & filmToDisplay.Recompense
        Else
            L_Recompense.Text = "Aucune récompense connue"
        End If

    End Sub
    Private Sub GetDateDVD()

        L_DateDVD.Text = "Sortie DVD: " & filmToDisplay.DateDeSortieDVD

    End Sub
    Private Sub GetDateBluRay()

        L_DateBluRay.Text = "Sortie Blu-Ray: " & filmToDisplay.DateDeSortieBluRay

    End Sub

    Private Sub InitUIForFilm()

        ' Every Get* helper below reads filmToDisplay, so it must be resolved first.
        filmToDisplay = DM.GetFilmForListViewItem(currentFilmItemSelected)

        ' Arrow visibility also acts as the bounds check in ShowNextOrPreviousFilm: with a single
        ' item both arrows are hidden, on the first item only previous is hidden, and on the last
        ' only next is hidden.
        If DM.LV_Films.Items.Count = 1 Then
            P_DisplayFilmNext.Visible = False
            P_DisplayFilmPrevious.Visible = False
        ElseIf currentFilmItemSelected.Index = 0 Then
            P_DisplayFilmNext.Visible = True
            P_DisplayFilmPrevious.Visible = False
        ElseIf currentFilmItemSelected.Index = DM.LV_Films.Items.Count - 1 Then
            P_DisplayFilmNext.Visible = False
            P_DisplayFilmPrevious.Visible = True
        Else
            P_DisplayFilmNext.Visible = True
            P_DisplayFilmPrevious.Visible = True
        End If

        GetActeurs()
        GetFilmName()
        GetNotes()
        GetPG()
        GetRealisateurAnnee()
        GetDuree()
        GetSynopsis()
        GetGenre()
        GetNationalite()
        GetRecompense()
        GetDateDVD()
        GetDateBluRay()
        GetAffiche()

        ' Reading state maps to a button colour: 0 blue, 1 green, 2 orange, and 3 or any other
        ' value gray.
        Select Case filmToDisplay.EtatLecture
            Case 0
                P_EtatLecture.BackgroundImage = New Bitmap(My.Resources.BouttonBlue)
            Case 2
                P_EtatLecture.BackgroundImage = New Bitmap(My.Resources.BouttonOrange)
            Case 3
                P_EtatLecture.BackgroundImage = New Bitmap(My.Resources.BouttonGray)
            Case 1
                P_EtatLecture.BackgroundImage = New Bitmap(My.Resources.BouttonGreen)
            Case Else
                P_EtatLecture.BackgroundImage = New Bitmap(My.Resources.BouttonGray)
        End Select

        ' The counter is 1-based; for example, index 0 in a list of 12 shows "1/12".
        L_InfoNumeroFilmDisplay.Text = currentFilmItemSelected.Index + 1 & "/" & DM.LV_Films.Items.Count

        ' RunWorkerAsync throws while the worker is still busy with the previous film. The
        ' exception is ignored: the running worker sees the changed Path and restarts the scan, or
        ' BW_ShowJaquette_RunWorkerCompleted starts it again for this film.
        Try
            BW_ShowJaquette.RunWorkerAsync()
        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Everything is filled before the form is shown, and the cover worker starts from here.
    ''' </summary>
    Public Sub New(ByVal DM As DivXManager, ByVal currentFilmItemSelected As ListViewItem)

        InitializeComponent()
        ' Turns off cross-thread checks for all forms. The cover worker in BW_ShowJaquette_DoWork
        ' passes its updates to PB_JaquetteFilm through SetJaquetteImage.
        System.Windows.Forms.Control.CheckForIllegalCrossThreadCalls = False
        Me.DM = DM
        Me.currentFilmItemSelected = currentFilmItemSelected

        ' The handle is created now because the worker starts within InitUIForFilm; without a
        ' handle, InvokeRequired in SetJaquetteImage returns False and the worker would touch the
        ' PictureBox directly. A failure to create it is ignored.
        Try
            Me.CreateHandle()
        Catch ex As Exception

        End Try

        InitUIForFilm()

    End Sub

    ''' <summary>
    ''' Records the size that ResizeEnd restores, paints once, then fades in from opacity 0 to 1 in
    ''' steps of 0.02, pausing with Functions.Wait(5) between steps.
    ''' </summary>
    Private Sub InformationFilm_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown

        mySizeAtLoad = Me.Size

        Me.Refresh()

        For thisOpacity As Single = 0 To 1 Step 0.02
            Me.Opacity = thisOpacity
            Functions.Wait(5)
        Next

        ' The Single steps can stop short of exactly 1, and ShowNextOrPreviousFilm requires
        ' Opacity = 1, so it is set explicitly.
        Me.Opacity = 1

    End Sub
    ''' <summary>
    ''' Each hover creates a new ShowActors popup for the current film; MouseLeave closes the one
    ''' referenced here.
    ''' </summary>
    Private Sub L_Acteurs_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles L_Acteurs.MouseEnter

        If PD_showActor IsNot Nothing Then PD_showActor = Nothing
        PD_showActor = New ShowActors(filmToDisplay)
        PD_showActor.Show()

    End Sub
    Private Sub L_Acteurs_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles L_Acteurs.MouseLeave

        PD_showActor.Close()

    End Sub
    ''' <summary>
    ''' The five star handlers differ only in the note: they set it, persist it with
    ''' WriteInformationsInDB, and redraw the user row.
    ''' </summary>
    Private Sub P_Note1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles P_Note1.Click
        filmToDisplay.NoteUser = 1
        filmToDisplay.WriteInformationsInDB()

        AfficheNoteUser_Etoile(filmToDisplay.NoteUser)

        ' Paths identify the film: the main form's stars are updated only when its quick-info
        ' panel shows the same film.
        If filmToDisplay.Path = DivXManager.filmInfoRapide.Path Then 
            My.Forms.DivXManager.AfficheNote_Etoile(filmToDisplay.NoteUser) 
        End If

    End Sub
    Private Sub P_Note2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles P_Note2.Click
        filmToDisplay.NoteUser = 2
        filmToDisplay.WriteInformationsInDB()

        AfficheNoteUser_Etoile(filmToDisplay.NoteUser)

        If filmToDisplay.Path = DivXManager.filmInfoRapide.Path Then 
            My.Forms.DivXManager.AfficheNote_Etoile(filmToDisplay.NoteUser) 
        End If

    End Sub
    Private Sub P_Note3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles P_Note3.Click
        filmToDisplay.NoteUser = 3
        filmToDisplay.WriteInformationsInDB()

        AfficheNoteUser_Etoile(filmToDisplay.NoteUser)

        If filmToDisplay.Path = DivXManager.filmInfoRapide.Path Then 
            My.Forms.DivXManager.AfficheNote_Etoile(filmToDisplay.NoteUser) 
        End If

    End Sub
    Private Sub P_Note4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles P_Note4.Click
        filmToDisplay.NoteUser = 4
        filmToDisplay.WriteInformationsInDB()

        AfficheNoteUser_Etoile(filmToDisplay.NoteUser)

        If filmToDisplay.Path = DivXManager.filmInfoRapide.Path Then 
            My.Forms.DivXManager.AfficheNote_Etoile(filmToDisplay.NoteUser) 
        End If

    End Sub
    Private Sub P_Note5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles P_Note5.Click
        filmToDisplay.NoteUser = 5
        filmToDisplay.WriteInformationsInDB()

        AfficheNoteUser_Etoile(filmToDisplay.NoteUser)

        If filmToDisplay.Path = DivXManager.filmInfoRapide.Path Then 
            My.Forms.DivXManager.AfficheNote_Etoile(filmToDisplay.NoteUser) 
        End If

    End Sub

    ''' <summary>
    ''' Escape closes the form; Right and Left arrows go through the same guarded navigation as the
    ''' arrow images.
    ''' </summary>
    Private Sub InformationFilm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        If e.KeyCode = Keys.Escape Then
            Me.Close()
        ElseIf e.KeyCode = Keys.Right Then
            ShowNextOrPreviousFilm(True)
        ElseIf e.KeyCode = Keys.Left Then
            ShowNextOrPreviousFilm(False)
        End If

    End Sub
    ''' <summary>
    ''' Fades out, then opens PlayFilm modally and closes this form once playback returns.
    ''' </summary>
    Private Sub P_Play_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles P_Play.Click

        For thisOpacity As Single = 1 To 0 Step -0.02
            Me.Opacity = thisOpacity
            Functions.Wait(5)
        Next

        ' Leaving the opacity at 0 makes FormClosing skip its own fade-out.
        Me.Opacity = 0

        Dim play As New PlayFilm(filmToDisplay)
        play.ShowDialog()

        Me.Close()
    End Sub
    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click

        ' "inconnu" means no Allocine page was linked; otherwise the URL is handed to the shell,
        ' and any failure is reported to the user.
        If filmToDisplay.URLAllocine = "inconnu" Then
            MessageBox.Show("Désolé, ce film n'est pas relié à une fiche Allocine." & vbCrLf & "Avez-vous recherché les informations sur ce film ?", " ", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Else
            Try
                Process.Start(filmToDisplay.URLAllocine)
            Catch ex As Exception
                MessageBox.Show("Impossible d'ouvir l'URL Allocine du film:" & vbCrLf & filmToDisplay.URLAllocine, " ", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Each pass animates the cover row by row for the film whose Path was captured at the start of
    ''' that pass. A change of film restarts the loop, and a completed pass stores that Path in
    ''' e.Result. If anything throws, for example GetJaquette returning Nothing so that .Height
    ''' fails, the whole cover is shown at once.
    ''' </summary>
    Private Sub BW_ShowJaquette_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BW_ShowJaquette.DoWork

        Dim isFinish As Boolean

        Try
            Do While isFinish = False

                Dim thisPath As String = filmToDisplay.Path
                Dim imgJaquette As Bitmap = filmToDisplay.GetJaquette
                ' A transparent 180×180 canvas; the cover is drawn at offset (12,12), so only its
                ' top-left 168×168 pixels can appear.
                Dim bitmapJaquette As New Bitmap(180, 180)
                bitmapJaquette.MakeTransparent()
                Dim bitmapWhereIsAdded As New Bitmap(bitmapJaquette)
                Dim ig As Graphics = Graphics.FromImage(bitmapJaquette)
                Dim lazer As Bitmap = My.Resources.lazer_blue
                Dim hauteur As Integer = imgJaquette.Height
                Dim i As Integer
                ' Two pixel rows per frame; for a cover 150 pixels high, i runs 0, 2, …, 150 and
                ' ends at 152 once the loop completes.
                For i = 0 To hauteur Step 2

                    ' The UI thread changed film: i = 0 is the sentinel telling the code after the
                    ' loop to clear the picture and start a new pass.
                    If filmToDisplay.Path <> thisPath Then
                        i = 0
                        Exit For
                    End If

                    ' Every frame starts again from the blank bitmapWhereIsAdded, so the laser
                    ' line from the previous frame does not remain on the image.
                    ig.Dispose()
                    If bitmapJaquette IsNot Nothing Then bitmapJaquette.Dispose()
                    bitmapJaquette = New Bitmap(bitmapWhereIsAdded)
                    ig = Graphics.FromImage(bitmapJaquette)
                    ' Reveals only the top i rows of the cover, with the laser drawn on row i.
                    ig.DrawImageUnscaledAndClipped(imgJaquette, New Rectangle(12, 12, imgJaquette.Width, i))
                    ig.DrawImage(lazer, 0, i)

                    ' SetJaquetteImage sets PB_JaquetteFilm on the UI thread and frees the
                    ' previous frame.
                    SetJaquetteImage(New Bitmap(bitmapJaquette))
                    Functions.Wait(5)

                Next

                ' On normal completion, i has stepped past the height and is non-zero, so it is
                ' zero only after the Path check above interrupted the pass.
                If i = 0 Then
                    SetJaquetteImage(Nothing)
                Else
                    ig.Dispose()
                    If bitmapJaquette IsNot Nothing Then bitmapJaquette.Dispose()
                    bitmapJaquette = New Bitmap(bitmapWhereIsAdded)
                    ig = Graphics.FromImage(bitmapJaquette)
                    ' The final frame shows the whole cover without the laser.
                    ig.DrawImageUnscaledAndClipped(imgJaquette, New Rectangle(12, 12, imgJaquette.Width, imgJaquette.Height))
                    SetJaquetteImage(New Bitmap(bitmapJaquette))
                    ' RunWorkerCompleted compares this Path with the film now shown, to restart
                    ' the scan if navigation happened at the very end.
                    e.Result = thisPath
                    isFinish = True
                End If
                ig.Dispose()

            Loop

        Catch ex As Exception
            ' A copy is passed because SetJaquetteImage later disposes the image it holds.
            Dim jaq As Bitmap = filmToDisplay.GetJaquette
            If jaq IsNot Nothing Then jaq = New Bitmap(jaq)
            SetJaquetteImage(jaq)
        End Try

    End Sub
    ''' <summary>
    ''' Takes ownership of img: the image is swapped in on the UI thread, and the previous one is
    ''' disposed only after the PictureBox no longer references it. Invoke is synchronous, so the
    ''' worker waits until each frame has been applied.
    ''' </summary>
    Private Sub SetJaquetteImage(ByVal img As Image)

        If PB_JaquetteFilm.InvokeRequired Then
            PB_JaquetteFilm.Invoke(New Action(Of Image)(AddressOf SetJaquetteImage), img)
        Else
            Dim old As Image = PB_JaquetteFilm.Image
            PB_JaquetteFilm.Image = img
            PB_JaquetteFilm.Refresh()
            If old IsNot Nothing Then old.Dispose()
        End If

    End Sub
    ''' <summary>
    ''' The catch path in DoWork sets no Result, so a scan that failed is not restarted here.
    ''' </summary>
    Private Sub BW_ShowJaquette_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BW_ShowJaquette.RunWorkerCompleted

        ' The scan finished for a film that is no longer shown: start it again for the current one.
        If e.Error Is Nothing AndAlso e.Result IsNot Nothing AndAlso CStr(e.Result) <> filmToDisplay.Path Then
            BW_ShowJaquette.RunWorkerAsync()
        End If

    End Sub
    Private Sub P_DisplayFilmNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles P_DisplayFilmNext.Click

        ShowNextOrPreviousFilm(True)

    End Sub
    Private Sub P_DisplayFilmPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles P_DisplayFilmPrevious.Click
        
        ShowNextOrPreviousFilm(False)

    End Sub
    ''' <summary>
    ''' Moves one item forward or backward in DM.LV_Films and rebuilds the UI while the form is
    ''' fully transparent.
    ''' </summary>
    Private Sub ShowNextOrPreviousFilm(ByVal showNextFilm As Boolean)

        ' Ignored while a fade is running (opacity below 1), so navigation cannot start in the
        ' middle of another transition or the opening fade-in.
        If Opacity <> 1 Then Exit Sub

        Dim index As Integer

        If showNextFilm Then
            ' The arrow visibility set in InitUIForFilm keeps the index below within the list; the
            ' Items indexer throws for an out-of-range index rather than returning Nothing.
            If P_DisplayFilmNext.Visible = False Then Exit Sub
            index = 1
        Else
            If P_DisplayFilmPrevious.Visible = False Then Exit Sub
            index = -1
        End If

        Dim nextFilm As ListViewItem = DM.LV_Films.Items(currentFilmItemSelected.Index + index)

        If nextFilm Is Nothing Then Exit Sub
        currentFilmItemSelected = nextFilm

        For thisOpacity As Single = 1 To 0 Step -0.02
            Me.Opacity = thisOpacity
            Functions.Wait(5)
        Next

        Me.Opacity = 0

        ' Changing currentFilmItemSelected before this call makes filmToDisplay, and so the Path
        ' the worker watches, switch to the new film.
        InitUIForFilm()

        ' Pending paint messages are processed so the new content is drawn before the fade-in
        ' starts.
        Application.DoEvents()
        Me.Refresh()

        For thisOpacity As Single = 0 To 1 Step 0.02
            Me.Opacity = thisOpacity
            Functions.Wait(5)
        Next

        Me.Opacity = 1

    End Sub
    Private Sub InformationFilm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' Opacity 0 means the form already faded out, as after playback, so the fade-out is not
        ' repeated.
        If Me.Opacity = 0 Then Exit Sub

        For thisOpacity As Single = 1 To 0 Step -0.02
            Me.Opacity = thisOpacity
            Functions.Wait(5)
        Next

    End Sub
    Private Sub P_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles P_Close.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Any resize by the user is undone: the size captured in Shown is restored and the form is
    ''' re-centred on its parent.
    ''' </summary>
    Private Sub InformationFilm_ResizeEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeEnd
        Me.Size = mySizeAtLoad
        Me.CenterToParent()
    End Sub

    Private Sub InformationFilm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub
End Class
