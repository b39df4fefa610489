' A form that launches one film with the application associated to its file and then tracks how
' far the viewer has got. The constructor fills in the cover, poster, title and stars. When the
' form is shown, LireFilm checks the battery and the password, then starts a worker thread that
' launches the file while a modal progress dialog blocks the UI. The worker closes that dialog and
' then either closes this form or leaves it open. If left open, the main window is faded and a
' timer moves the reading-state combo forward. Closing by the user is refused until ForceClose
' sets autorizedExit, either from the validate button or from the worker.
Imports System.Threading

Public Class PlayFilm

#Region " Propriétés "

    ''' <summary>
    ''' Set once in the constructor; the star clicks and the validate button write to this object
    ''' and save it to the database.
    ''' </summary>
    Private filmToPlay As Film
    ''' <summary>
    ''' Length of the film in minutes, parsed from Duree in Load; it falls back to 70 when Duree is
    ''' unknown or cannot be parsed.
    ''' </summary>
    Private dureeFilmMinutes As Integer
    ''' <summary>
    ''' Incremented by one on each timer tick and compared with dureeFilmMinutes to choose the
    ''' reading state.
    ''' </summary>
    Private dureeLectureActuelleMinutes As Integer
    ''' <summary>
    ''' Set only by ForceClose; FormClosing cancels user closes while it is False.
    ''' </summary>
    Private autorizedExit As Boolean
    ''' <summary>
    ''' Starts as a dialog that is never shown, so the worker's wait loop sees a non-Nothing field
    ''' until OpenFilm_tread assigns the real dialog.
    ''' </summary>
    Private pd_wait As New ProgressDialog("")
    ''' <summary>
    ''' isError and errorMessage are written by the worker thread and read on the UI thread after
    ''' the progress dialog has closed.
    ''' </summary>
    Private isError As Boolean = False
    Private errorMessage As String = ""
    ''' <summary>
    ''' Placeholder text; the validate button and the comment click both compare against it to tell
    ''' it apart from a real comment.
    ''' </summary>
    Private Const DEFAULT_TEXT_FOR_COMMENT As String = "Ajouter un commentaire..."
    ''' <summary>
    ''' Makes overlapping flash runs take turns, so their Enabled toggles do not interleave.
    ''' </summary>
    Private ReadOnly flashLock As New Object()

#End Region

#Region " Lire Film "
    ''' <summary>
    ''' The worker must be started before ShowDialog, because ShowDialog blocks this thread until
    ''' the worker calls ForceClose on the dialog.
    ''' </summary>
    Private Sub OpenFilm_tread()
        Dim threadRunMovie As New Thread(New ThreadStart(AddressOf OpenFilm))
        threadRunMovie.Priority = ThreadPriority.Highest
        threadRunMovie.Start()
        ' Afficher le ProgressDialog
        pd_wait = New ProgressDialog("Ouverture de votre film en cours...")
        pd_wait.ShowDialog()
    End Sub
    ''' <summary>
    ''' Runs on the worker thread, so UI work that needs the UI thread is sent there through Invoke.
    ''' </summary>
    Private Sub OpenFilm()

        ' OPEN FILM !
        Try
            ' Opens the file with the shell's associated application; any failure is recorded
            ' rather than thrown so the dialog can still be closed.
            System.Diagnostics.Process.Start(filmToPlay.Path)
            If DivXManager.PM.display_WindowEtatDeLecture Then
                ' Make the main window transparent and start measuring the playing time
                Me.Invoke(New MethodInvoker(AddressOf TransparentDivXManagerAndStartTimer))
                ' Define form opacity to 1
                Me.Opacity = 1
            End If
        Catch ex As Exception
            isError = True
            errorMessage = ex.Message
        End Try

        ' Attend que la fenêtre soit affichée avant de l'enfermer
        Do While pd_wait Is Nothing Or Not pd_wait.Created : Thread.Sleep(1) : Loop
        ' The loop above rereads the field on each pass, so it waits until the dialog assigned in
        ' OpenFilm_tread exists before closing it.
        pd_wait.ForceClose()

        If isError Then
            ' Without the state window, the form has nothing left to do once the film is launched
            ' and closes at once.
            Me.Invoke(New MethodInvoker(AddressOf ShowMessageUnableToOpenFilm)) : Me.Invoke(New MethodInvoker(AddressOf ForceClose))
        Else
            If Not DivXManager.PM.display_WindowEtatDeLecture Then
                Me.Invoke(New MethodInvoker(AddressOf ForceClose))
            End If
        End If

    End Sub
#End Region

#Region " Form Events "

    Private Sub PlayFilm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Disable error cross-thread
        Form.CheckForIllegalCrossThreadCalls = False

        ' Init
        autorizedExit = False
        ' Index 2 is the gray "not started" state, which matches the first band in the timer
        ' handler.
        CB_EtatLecture.SelectedIndex = 2
        dureeLectureActuelleMinutes = 0

        ' Calcul dureeFilmMinutes = combien de minutes dure le film
        ' SI LE FILM format: 1h28
        If filmToPlay.Duree <> "inconnu" Then
            ' Duree is read as "XhYY": the part before h is put in Minutes and multiplied by 60,
            ' and the part after it is added. For example, "1h28" gives 60 + 28 = 88. A value with
            ' no h fails on index 1, and "2h" fails to convert the empty text; both fall back to
            ' 70.
            Try
                Dim Minutes As Integer = filmToPlay.Duree.ToLower.Split("h"c)(0)
                Dim Heure As Integer = filmToPlay.Duree.ToLower.Split("h"c)(1)
                dureeFilmMinutes = (Minutes * 60) + Heure
            Catch ex As Exception
                dureeFilmMinutes = 70 ' Film de 1h10
            End Try
        Else
            dureeFilmMinutes = 70 ' Film de 1h10 au lieu de nothing...
        End If

    End Sub
    ''' <summary>
    ''' The dialog's result is not used; the outcome is read from DivXManager.SM.loginFailed after
    ''' the dialog has closed.
    ''' </summary>
    Private Function AskPasswordWindow() As Boolean
        Dim PasswordWindow As New PasswordGet()
        PasswordWindow.ShowDialog()
        PasswordWindow.Dispose()

        If Not DivXManager.SM.loginFailed Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Returns False only when the user answers No in the low-battery window. An unknown or
    ''' unparseable duration, an unknown battery time, or any exception lets playback go ahead.
    ''' </summary>
    Private Function IsThereEnoughBattery() As Boolean
        ' ON RECUPERE LA DUREE DU FILM
        Dim Minutes As Integer
        Dim Heure As Integer
        Dim dureeAvecMarge As Integer
        Try
            If filmToPlay.Duree <> "inconnu" Then
                Try
                    Minutes = filmToPlay.Duree.ToLower.Split("h"c)(0)
                    Heure = filmToPlay.Duree.ToLower.Split("h"c)(1)
                    ' Adds a 15-minute margin to the duration; "1h28" needs 88 + 15 = 103 minutes.
                    dureeAvecMarge = Math.Round((Minutes * 60) + Heure) + 15
                Catch ex As Exception
                    Return True
                End Try
            Else
                Return True
            End If

            ' ON VERIFIE LA BATTERY RESTANTE
            Dim pwr As System.Windows.Forms.PowerStatus = SystemInformation.PowerStatus
            Dim secondsRemaining As Integer = pwr.BatteryLifeRemaining

            ' BatteryLifeRemaining is -1 when the remaining time is unknown, for example on mains
            ' power, and then no check is made.
            If Not secondsRemaining = -1 Then
                Dim minutesRemaining As Integer
                ' Seconds are rounded to the nearest minute with Math.Round's banker's rounding:
                ' 6030 s gives 100.5 and rounds to 100, which is at or below 103, so the warning
                ' is shown.
                minutesRemaining = Math.Round(secondsRemaining / 60, 0)
                If minutesRemaining <= dureeAvecMarge Then
                    Dim batteryLowWindow As New BatteryLow()
                    If batteryLowWindow.ShowDialog() = Windows.Forms.DialogResult.No Then
                        Return False
                    End If
                End If
            End If
        Catch ex As Exception
            Return True
        End Try

        Return True
    End Function
    ''' <summary>
    ''' The steps run in a fixed order: battery, then password, then launch. A refusal at any step
    ''' closes the form through ForceClose before the film is started.
    ''' </summary>
    Private Sub LireFilm()
        Try
            ' TEST BATTERY SI IL FAUT LE MESSAGE
            ' ET TEST LA BATTERY
            If DivXManager.PM.display_MessageIfLowBattery Then
                If Not IsThereEnoughBattery() Then
                    Me.ForceClose() : Exit Sub
                End If
            End If

            ' TEST PASSWORD SI ON DOIT
            ' ET VERIFIE LE MOT DE PASSE
            If DivXManager.PM.askPassword_PlayFilmPG And Not Me.filmToPlay.PG = 0 Then
                If Not AskPasswordWindow() Then
                    Me.ForceClose() : Exit Sub
                End If
            End If

            ' SI TOUT EST OK, ON LANCE LE FILM
            Me.OpenFilm_tread()
        Catch ex As Exception
            ' Any exception in the checks or the launch setup is reported with the message, and
            ' then the form is closed.
            Me.ShowMessageUnableToOpenFilm() : Me.ForceClose()
        End Try
    End Sub

#End Region

#Region " Functions "

    ''' <summary>
    ''' Invoked on the UI thread. It starts the minute timer, then fades the main window from its
    ''' current opacity down to 0.6 in 0.02 steps with 10 ms sleeps, about 0.2 s from full opacity.
    ''' </summary>
    Private Sub TransparentDivXManagerAndStartTimer()
        Me.Timer_ElapsedTimeSincePlay.Start()
        For i As Single = DivXManager.Opacity To 0.6 Step -0.02
            DivXManager.Opacity = i : Threading.Thread.Sleep(10)
        Next
    End Sub
    Private Sub ShowMessageUnableToOpenFilm()
        MessageBox.Show("DivX Manager ne peut pas lire ce film:" & vbNewLine & _
                        errorMessage & vbNewLine & vbNewLine & _
                        "Vérifiez que la collection est toujours disponible.", " ", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Sub
    ''' <summary>
    ''' All five stars are reset first, and then the first Note stars are lit; any value outside 1
    ''' to 5, such as 0, leaves all five unlit.
    ''' </summary>
    Public Sub AfficheNote_Etoile(ByVal Note As Integer)
        P_Note1.BackgroundImage = My.Resources.Etoile1
        P_Note2.BackgroundImage = My.Resources.Etoile1
        P_Note3.BackgroundImage = My.Resources.Etoile1
        P_Note4.BackgroundImage = My.Resources.Etoile1
        P_Note5.BackgroundImage = My.Resources.Etoile1
        Select Case Note
            Case 1
                Me.P_Note1.BackgroundImage = My.Resources.Etoile
            Case 2
                Me.P_Note1.BackgroundImage = My.Resources.Etoile
                Me.P_Note2.BackgroundImage = My.Resources.Etoile
            Case 3
                Me.P_Note1.BackgroundImage = My.Resources.Etoile
                Me.P_Note2.BackgroundImage = My.Resources.Etoile
                Me.P_Note3.BackgroundImage = My.Resources.Etoile
            Case 4
                Me.P_Note1.BackgroundImage = My.Resources.Etoile
                Me.P_Note2.BackgroundImage = My.Resources.Etoile
                Me.P_Note3.BackgroundImage = My.Resources.Etoile
                Me.P_Note4.BackgroundImage = My.Resources.Etoile
            Case 5
                Me.P_Note1.BackgroundImage = My.Resources.Etoile
                Me.P_Note2.BackgroundImage = My.Resources.Etoile
                Me.P_Note3.BackgroundImage = My.Resources.Etoile
                Me.P_Note4.BackgroundImage = My.Resources.Etoile
                Me.P_Note5.BackgroundImage = My.Resources.Etoile
        End Select
    End Sub

#End Region

#Region " Constructeur "

    ''' <summary>
    ''' Runs before Load, so the visuals are ready before LireFilm starts the film from Shown.
    ''' </summary>
    Public Sub New(ByVal filmToPlay As Film)

        ' Cet appel est requis par le Concepteur Windows Forms.
        Me.InitializeComponent()

        ' Ajoutez une initialisation quelconque après l'appel InitializeComponent().
        Me.filmToPlay = filmToPlay

        ' Donnees
        If Not Me.P_JaquetteInfoRapideFilm.BackgroundImage Is Nothing Then
            Me.P_JaquetteInfoRapideFilm.BackgroundImage.Dispose()
        End If
        ' The cover is copied into a new Bitmap, while the poster below is assigned as
        ' GetAfficheFilm returns it.
        Me.P_JaquetteInfoRapideFilm.BackgroundImage = New Bitmap(filmToPlay.GetJaquette())

        If Not Me.P_FondAfficheFilm.BackgroundImage Is Nothing Then
            Me.P_FondAfficheFilm.BackgroundImage.Dispose()
        End If
        Me.P_FondAfficheFilm.BackgroundImage = filmToPlay.GetAfficheFilm()

        ' Appends to the label's existing text. When NomAllocine is "inconnu", the file name
        ' without its extension is used instead.
        If filmToPlay.NomAllocine <> "inconnu" Then Me.L_TitreFilm.Text &= filmToPlay.NomAllocine Else Me.L_TitreFilm.Text &= Functions.RemoveExtensionOfFileName(filmToPlay.NomFichier)


        ' A user note of 0 is taken to mean no personal rating, so the Allocine note is shown
        ' instead.
        If filmToPlay.NoteUser = 0 Then AfficheNote_Etoile(filmToPlay.NoteAllocine) Else AfficheNote_Etoile(filmToPlay.NoteUser)

        Me.TB_Commentaires.Text = DEFAULT_TEXT_FOR_COMMENT
    End Sub

#End Region

#Region " Gestion Fermeture "

    ''' <summary>
    ''' Refresh paints the form before LireFilm, which can block in the battery, password or
    ''' progress dialogs.
    ''' </summary>
    Private Sub PlayFilm_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Me.Refresh()
        LireFilm()
    End Sub

#End Region

#Region " Listers Events "
    ''' <summary>
    ''' Index meanings used across the form: 0 green, 1 orange, 2 gray, 3 blue.
    ''' </summary>
    Private Sub CB_EtatLecture_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_EtatLecture.SelectedIndexChanged
        Select Case Me.CB_EtatLecture.SelectedIndex()
            Case 0 : Me.P_EtatLectureIcone.BackgroundImage = My.Resources.BouttonGreen
            Case 1 : Me.P_EtatLectureIcone.BackgroundImage = My.Resources.BouttonOrange
            Case 2 : Me.P_EtatLectureIcone.BackgroundImage = My.Resources.BouttonGray
            Case 3 : Me.P_EtatLectureIcone.BackgroundImage = My.Resources.BouttonBlue
        End Select
    End Sub
    ''' <summary>
    ''' Each tick counts as one minute. For 88 minutes: ticks below 8.8 stay gray, from 73 (88 − 15)
    ''' on it turns green, and in between it is orange. For a 10-minute film, 10 − 15 is negative,
    ''' so the first tick already turns it green. Every tick overrides a manual choice in the combo.
    ''' </summary>
    Private Sub Timer_ElapsedTimeSincePlay_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_ElapsedTimeSincePlay.Tick
        ' Timer tick each minutes
        dureeLectureActuelleMinutes = dureeLectureActuelleMinutes + 1

        ' Check state in elapsed method
        If dureeLectureActuelleMinutes < ((dureeFilmMinutes * 10) / 100) Then
            If Not Me.CB_EtatLecture.SelectedIndex = 2 Then Me.CB_EtatLecture.SelectedIndex = 2
        ElseIf dureeLectureActuelleMinutes >= (dureeFilmMinutes - 15) Then
            If Not Me.CB_EtatLecture.SelectedIndex = 0 Then Me.CB_EtatLecture.SelectedIndex = 0
            ' Once the state is green the timer stops, so later ticks no longer change the state.
            Me.Timer_ElapsedTimeSincePlay.Stop()
        Else
            If Not Me.CB_EtatLecture.SelectedIndex = 1 Then Me.CB_EtatLecture.SelectedIndex = 1
        End If
    End Sub
#End Region

#Region " Force Close "

    ''' <summary>
    ''' Setting the flag before Close lets FormClosing allow the close; it is used by the worker
    ''' through Invoke as well as by the UI paths.
    ''' </summary>
    Public Sub ForceClose()
        autorizedExit = True
        Me.Close()
    End Sub
    ''' <summary>
    ''' The flash runs on its own thread so that FormClosing can return at once; that thread changes
    ''' controls directly because Load turned off the cross-thread check.
    ''' </summary>
    Private Sub FlashOkButton_thread()
        Dim thread1 As New Thread(AddressOf FlashOkButton)
        thread1.Start()
    End Sub
    Private Sub FlashOkButton()
        SyncLock flashLock
            ' Eight toggles at 100 ms each take about 0.8 s, and an even count leaves both
            ' controls back in their original Enabled state.
            For I As Integer = 1 To 8
                Me.Bt_Valider.Enabled = Not Me.Bt_Valider.Enabled
                Me.CB_EtatLecture.Enabled = Not Me.CB_EtatLecture.Enabled
                Functions.Wait(100)
            Next
        End SyncLock
    End Sub
    Private Sub PlayFilm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Every user close that does not come through ForceClose is cancelled, so the user has to
        ' confirm with the validate button.
        If Not autorizedExit And e.CloseReason = System.Windows.Forms.CloseReason.UserClosing Then
            ' Only user closes are cancelled here; closes for other reasons, such as a Windows
            ' shutdown, go through.
            FlashOkButton_thread()
            e.Cancel = True : Exit Sub
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Index 2 (gray) leaves EtatLecture unchanged. The list view image, the comment and the
    ''' database are then updated before the forced close.
    ''' </summary>
    Private Sub Bt_Valider_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_Valider.Click
        ' STATS
        ' On met à jour l'etat de lecture
        Select Case Me.CB_EtatLecture.SelectedIndex
            Case 0 : Me.filmToPlay.EtatLecture = 1
            Case 1 : Me.filmToPlay.EtatLecture = 2
            Case 3 : Me.filmToPlay.EtatLecture = 0
        End Select

        ' On met à jour l'image de la listview si il y est
        Try
            ' Errors while updating the list are swallowed so that the database write below still
            ' happens.
            If DivXManager.MODE_AFFICHAGE = 1 Then
                For Each itemListView As ListViewItem In DivXManager.LV_Films.Items
                    If itemListView.ToolTipText = Me.filmToPlay.UUID Then
                        ' The reading state is used directly as the image index. Items are matched
                        ' on the film UUID stored in their tooltip.
                        itemListView.ImageIndex = filmToPlay.EtatLecture : Exit For
                    End If
                Next
            End If
        Catch ex As Exception
        End Try

        ' On met à jour le synopsis du film
        If Me.TB_Commentaires.Text.Replace(" ", "") <> "" And Me.TB_Commentaires.Text <> Me.DEFAULT_TEXT_FOR_COMMENT Then
            ' A comment is kept only if it is not blank after removing spaces and is not the
            ' placeholder. The first one adds a "Mes commentaires:" header, later ones only a
            ' separator, and CRLF is stored as the literal "newline". For example, "S" plus "a⏎b"
            ' gives "SnewlinenewlineMes commentaires:newlineanewlineb".
            If Not filmToPlay.GetSynopsis.Contains("Mes commentaires:") Then
                filmToPlay.SetSynopsis(filmToPlay.GetSynopsis & "newlinenewlineMes commentaires:newline" & Me.TB_Commentaires.Text.Replace(Chr(13) & Chr(10), "newline"))
            Else
                filmToPlay.SetSynopsis(filmToPlay.GetSynopsis & "newline" & Me.TB_Commentaires.Text.Replace(Chr(13) & Chr(10), "newline"))
            End If
        End If

        ' Update in db
        Me.filmToPlay.WriteInformationsInDB()

        ' On close
        Me.ForceClose()
    End Sub

    ''' <summary>
    ''' Each star click saves the rating and refreshes the main info panel straight away, without
    ''' waiting for the validate button; the four handlers below do the same.
    ''' </summary>
    Private Sub P_Note1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles P_Note1.Click
        AfficheNote_Etoile(1)
        filmToPlay.NoteUser = 1
        filmToPlay.WriteInformationsInDB()
        DivXManager.UpdatePanneauInformationRapideFilm(False)
    End Sub
    Private Sub P_Note2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles P_Note2.Click
        AfficheNote_Etoile(2)
        filmToPlay.NoteUser = 2
        filmToPlay.WriteInformationsInDB()
        DivXManager.UpdatePanneauInformationRapideFilm(False)
    End Sub
    Private Sub P_Note3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles P_Note3.Click
        AfficheNote_Etoile(3)
        filmToPlay.NoteUser = 3
        filmToPlay.WriteInformationsInDB()
        DivXManager.UpdatePanneauInformationRapideFilm(False)
    End Sub
    Private Sub P_Note4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles P_Note4.Click
        AfficheNote_Etoile(4)
        filmToPlay.NoteUser = 4
        filmToPlay.WriteInformationsInDB()
        DivXManager.UpdatePanneauInformationRapideFilm(False)
    End Sub
    Private Sub P_Note5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles P_Note5.Click
        AfficheNote_Etoile(5)
        filmToPlay.NoteUser = 5
        filmToPlay.WriteInformationsInDB()
        DivXManager.UpdatePanneauInformationRapideFilm(False)
    End Sub

    ''' <summary>
    ''' Fades the main window from its current opacity back to 1 in 0.02 steps; the line after the
    ''' loop sets exactly 1 because the float steps can stop just short of it.
    ''' </summary>
    Private Sub PlayFilm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Make disaparition
        For i As Single = DivXManager.Opacity To 1 Step 0.02
            DivXManager.Opacity = i : Threading.Thread.Sleep(10)
        Next
        ' DivX Manager back in Opacity 1
        DivXManager.Opacity = 1
    End Sub

    ''' <summary>
    ''' Clears only the placeholder, so text the user has already typed is kept when the box is
    ''' clicked again.
    ''' </summary>
    Private Sub TB_Commentaires_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TB_Commentaires.Click
        ' If it's the default text for comment
        If Me.TB_Commentaires.Text = Me.DEFAULT_TEXT_FOR_COMMENT Then
            ' Enleve le text de commentaire
            Me.TB_Commentaires.Text = ""
        End If
    End Sub
End Class
