''' <summary>
''' Shows a quick-information popup for a Film next to the mouse cursor, with its poster, cover,
''' star rating, synopsis, reading state and age-rating badge. The constructor fills every panel and
''' positions the window. Once the form is shown, a background worker brings it to the top and waits
''' half a second. If the cursor has already left a 10-pixel box around its position at load, the
''' worker closes the form; otherwise it raises the opacity from 0 to 1 and then polls until the
''' mouse moves. MousePositionAtLoad is the shared reference for those checks, and ImClosed, set in
''' FormClosing, ends the polling.
''' </summary>
Public Class InformationRapideFilm

    Private Sub InformationRapideFilm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The background worker changes Opacity and TopMost and calls Close through Invoke, on the
        ' UI thread.
        CheckForIllegalCrossThreadCalls = False
        ImClosed = False
    End Sub

    ''' <summary>
    ''' Places the form 20 pixels right of and below the cursor, or 10 pixels inside the working
    ''' area's edge if it would overflow. For example, with a working-area height of 1040, a form
    ''' height of 200 and a cursor Y of 900, the total 900+20+200 exceeds 1040, so Top becomes 830.
    ''' The check uses the size the form has now, before Size is set further down.
    ''' </summary>
    Public Sub New(ByVal filmToShow As Film)

        ' Cet appel est requis par le concepteur.
        InitializeComponent()

        ' Ajoutez une initialisation quelconque après l'appel InitializeComponent().
        If (Control.MousePosition.Y + 20 + Me.Height) < Screen.PrimaryScreen.WorkingArea.Height Then
            Me.Top = Control.MousePosition.Y + 20
        Else
            Me.Top = Screen.PrimaryScreen.WorkingArea.Height - Me.Height - 10
        End If

        If (Control.MousePosition.X + 20 + Me.Width) < Screen.PrimaryScreen.WorkingArea.Width Then
            Me.Left = Control.MousePosition.X + 20
        Else
            Me.Left = Screen.PrimaryScreen.WorkingArea.Width - Me.Width - 10
        End If

        ' Recorded after placement; IsMouseHasMoved compares the live cursor against this point.
        MousePositionAtLoad = Control.MousePosition

        If Not (P_AfficheFilm.BackgroundImage Is Nothing) Then P_AfficheFilm.BackgroundImage.Dispose()

        ' With a poster, a copy of it is shown and the form's own background is cleared; without
        ' one, the default dialog background is used.
        Dim Affiche As Bitmap = filmToShow.GetAfficheFilm
        If Not (Affiche Is Nothing) Then
            P_AfficheFilm.BackgroundImage = New Bitmap(Affiche)
            Me.BackgroundImage = Nothing
        Else
            P_AfficheFilm.BackgroundImage = Nothing
            Me.BackgroundImage = My.Resources.Resources.fond_dialog
        End If

        If Not (P_JaquetteInfoRapideFilm.BackgroundImage Is Nothing) Then P_JaquetteInfoRapideFilm.BackgroundImage.Dispose()

        P_JaquetteInfoRapideFilm.BackgroundImage = New Bitmap(filmToShow.GetJaquette)

        'Coloration Note le cas échéant
        If filmToShow.NoteUser = 0 Then
            AfficheNote_Etoile(filmToShow.NoteAllocine)

        Else
            AfficheNote_Etoile(filmToShow.NoteUser)
        End If

        'Regarde si le Synopsis existe
        'Si oui
        If filmToShow.GetSynopsis <> "inconnu" Then
            L_Synopsis.Text = filmToShow.GetSynopsis
            Me.Size = New System.Drawing.Size(585, 207)
            P_ImageNoSynopsis.Visible = False
            'Si non :
        Else
            L_Synopsis.Text = ""
            Me.Size = New System.Drawing.Size(388, 207)
            P_ImageNoSynopsis.Visible = True
        End If

        'Valorisation - Etat du film
        Select Case filmToShow.EtatLecture
            Case 0
                P_EtatLecture.BackgroundImage = New Bitmap(My.Resources.Resources.BouttonBlue)
            Case 2
                P_EtatLecture.BackgroundImage = New Bitmap(My.Resources.Resources.BouttonOrange)
            Case 3
                P_EtatLecture.BackgroundImage = New Bitmap(My.Resources.Resources.BouttonGray)
            Case 1
                P_EtatLecture.BackgroundImage = New Bitmap(My.Resources.Resources.BouttonGreen)
            Case Else
                P_EtatLecture.BackgroundImage = New Bitmap(My.Resources.Resources.BouttonGray)
        End Select

        ' Only 10, 12, 16 and 18 have a badge; any other value leaves the panel empty.
        Select Case filmToShow.PG
            Case 10
                P_PG.BackgroundImage = My.Resources.Resources.PG_10
            Case 12
                P_PG.BackgroundImage = My.Resources.Resources.PG_12
            Case 16
                P_PG.BackgroundImage = My.Resources.Resources.PG_16
            Case 18
                P_PG.BackgroundImage = My.Resources.Resources.PG_18
            Case Else
                P_PG.BackgroundImage = Nothing
        End Select

    End Sub

    ''' <summary>
    ''' Resets all five stars to Etoile1, then fills the first Note stars with Etoile, so 3 fills
    ''' stars one to three; 0 or anything outside 1–5 leaves none filled.
    ''' </summary>
    Public Sub AfficheNote_Etoile(ByVal Note As Integer)
        'Panel d'affichage de la note
        P_Note1.BackgroundImage = My.Resources.Resources.Etoile1
        P_Note2.BackgroundImage = My.Resources.Resources.Etoile1
        P_Note3.BackgroundImage = My.Resources.Resources.Etoile1
        P_Note4.BackgroundImage = My.Resources.Resources.Etoile1
        P_Note5.BackgroundImage = My.Resources.Resources.Etoile1
        Select Case Note
            Case 1
                P_Note1.BackgroundImage = My.Resources.Resources.Etoile
            Case 2
                P_Note1.BackgroundImage = My.Resources.Resources.Etoile
                P_Note2.BackgroundImage = My.Resources.Resources.Etoile
            Case 3
                P_Note1.BackgroundImage = My.Resources.Resources.Etoile
                P_Note2.BackgroundImage = My.Resources.Resources.Etoile
                P_Note3.BackgroundImage = My.Resources.Resources.Etoile
            Case 4
                P_Note1.BackgroundImage = My.Resources.Resources.Etoile
                P_Note2.BackgroundImage = My.Resources.Resources.Etoile
                P_Note3.BackgroundImage = My.Resources.Resources.Etoile
                P_Note4.BackgroundImage = My.Resources.Resources.Etoile
            Case 5
                P_Note1.BackgroundImage = My.Resources.Resources.Etoile
                P_Note2.BackgroundImage = My.Resources.Resources.Etoile
                P_Note3.BackgroundImage = My.Resources.Resources.Etoile
                P_Note4.BackgroundImage = My.Resources.Resources.Etoile
                P_Note5.BackgroundImage = My.Resources.Resources.Etoile
        End Select
    End Sub

    ''' <summary>
    ''' Lets the popup appear without taking focus from the window beneath it.
    ''' </summary>
    Protected Overrides ReadOnly Property ShowWithoutActivation() As Boolean
        Get
            Return True
        End Get
    End Property

    ''' <summary>
    ''' Set by FormClosing; the worker's polling loop exits once it is True.
    ''' </summary>
    Private ImClosed As Boolean

    Private Sub InformationRapideFilm_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Shown
        BW_CloseWhenMouseMoves.RunWorkerAsync()
    End Sub

    Private Sub InformationRapideFilm_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ImClosed = True
        ' The fade-out runs only after a completed fade-in; a close during the fade-in, or the
        ' early close on movement, skips it.
        If Me.Opacity = 1 Then
            For trans As Single = 1 To 0 Step -0.02
                Me.Opacity = trans
                Functions.Wait(5)
            Next
            Me.Opacity = 0
        End If
    End Sub

    ''' <summary>
    ''' True when the cursor is more than 10 pixels from MousePositionAtLoad on either axis. With a
    ''' load point of (100,100), (111,100) counts as moved, but (110,90) does not.
    ''' </summary>
    Private Function IsMouseHasMoved() As Boolean
        If Not ((Control.MousePosition.X >= MousePositionAtLoad.X - 10) And (Control.MousePosition.X <= MousePositionAtLoad.X + 10) And (Control.MousePosition.Y >= MousePositionAtLoad.Y - 10 And Control.MousePosition.Y <= MousePositionAtLoad.Y + 10)) Then
            Return True
        End If
        Return False
    End Function

    Private MousePositionAtLoad As Point

    ''' <summary>
    ''' Closes the form. Mono refuses a Close while a modal window, such as the duplicates window
    ''' that opened this one, is active: the form is then disposed instead, without its fade-out.
    ''' </summary>
    Private Sub Fermer()
        Me.Close()
        If Not Me.IsDisposed Then Me.Dispose()
    End Sub

    ''' <summary>
    ''' Runs off the UI thread, so every change to the form goes through Invoke, and the sleeps here
    ''' do not freeze the window.
    ''' </summary>
    Private Sub BW_CloseWhenMouseMoves_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BW_CloseWhenMouseMoves.DoWork
        Me.Invoke(New MethodInvoker(Sub()
                                        Me.Refresh()
                                        Me.TopMost = True
                                    End Sub))
        System.Threading.Thread.Sleep(500)
        ' A move during the first half-second closes the popup before any fade-in.
        If IsMouseHasMoved() Then
            Me.Invoke(New MethodInvoker(AddressOf Fermer))
        Else
            ' About 50 steps of 0.02, each marshalled separately, with DoEvents so the form
            ' repaints between steps.
            For trans As Single = 0 To 1 Step 0.02
                Me.Invoke(New MethodInvoker(Sub() Me.Opacity = trans))
                Functions.Wait(5)
                Me.Invoke(New MethodInvoker(AddressOf Application.DoEvents))
            Next
            ' Sets exactly 1 because the Single steps can stop short of it, and FormClosing fades
            ' out only when Opacity equals 1.
            Me.Invoke(New MethodInvoker(Sub() Me.Opacity = 1))
            ' Checks twice a second; Exit Sub keeps Fermer from being invoked a second time.
            Do Until ImClosed
                If IsMouseHasMoved() Then
                    Me.Invoke(New MethodInvoker(AddressOf Fermer))
                    Exit Sub
                Else
                    System.Threading.Thread.Sleep(500)
                End If
            Loop
        End If
    End Sub

End Class
