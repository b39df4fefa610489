''' <summary>
''' A form that opens an embedded browser on an AlloCine search for the film's cleaned file name and
''' lets the user move through the results. The finish button is enabled only while the loaded
''' address is a film page. Once the user confirms, the form sets IsUpdateRequired and copies the
''' current address. A background thread then updates the Film from that address while a modal
''' progress dialog blocks the form. The thread force-closes the dialog when it finishes, and the
''' form then closes.
''' </summary>
Public Class RechercheManuelleInformations
    Private filmToSearch As Film
    Public IsUpdateRequired As Boolean

#Region "Gestion de la fenêtre"

    ' Affichage en plein écran
    Private Sub RechercheManuelleInformations_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The worker thread closes the progress dialog, which belongs to the UI thread; without
        ' this setting that call would raise a cross-thread error.
        System.Windows.Forms.Control.CheckForIllegalCrossThreadCalls = False
        ' Leaves a 40-pixel margin on each side, so a working area 1920 pixels wide gives a form
        ' 1840 pixels wide.
        Me.Width = Screen.PrimaryScreen.WorkingArea.Width - (2 * 40)
        Me.Height = Screen.PrimaryScreen.WorkingArea.Height - (2 * 40)
        Me.CenterToScreen()
    End Sub
#End Region

    Private pd_wait As New ProgressDialog("")
    Private urlToApply As String
    Private Sub ApplyInformationsForFilm_thread()
        ' The address is read here on the UI thread so the worker never touches the browser
        ' control.
        urlToApply = Me.WB_ChercheManuel.Url.ToString
        Dim t_ApplyInformationsForFilm As New System.Threading.Thread(AddressOf ApplyInformationsForFilm)
        t_ApplyInformationsForFilm.Priority = Threading.ThreadPriority.Highest
        t_ApplyInformationsForFilm.Start()
        pd_wait = New ProgressDialog("Récupération des informations en cours...")
        pd_wait.ShowDialog()
        ' ShowDialog returns only after the worker force-closes the dialog.
        Me.Close()
    End Sub

    Private Sub ApplyInformationsForFilm()
        Try
            Me.filmToSearch.UpdateInformations_WithAlloCine(urlToApply, True, Nothing)
        Finally
            ' Waits until the dialog is actually shown before closing it. The Finally block does
            ' this even when the update throws, so the form never stays blocked.
            While pd_wait Is Nothing Or pd_wait.Created = False
                System.Threading.Thread.Sleep(1)
            End While
            pd_wait.ForceClose()
        End Try
    End Sub

    Public Sub New(ByVal filmToSearch As Film)
        InitializeComponent()
        Me.filmToSearch = filmToSearch
        IsUpdateRequired = False
        Dim nomFilm As String = Film.CleanName(filmToSearch.NomFichier)
        Me.Bt_Termine.Enabled = False
        Me.WB_ChercheManuel.Url = New System.Uri("http://www.allocine.fr/recherche/?q=" + System.Web.HttpUtility.UrlEncode(nomFilm))
    End Sub
    Private Sub WB_ChercheManuel_ProgressChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserProgressChangedEventArgs) Handles WB_ChercheManuel.ProgressChanged
        Me.PB_Etat.Visible = True
        Me.PB_Etat.Maximum = CInt(e.MaximumProgress)
        ' Clamps the reported progress into the bar's range, so a current value of 120 against a
        ' maximum of 100 becomes 100.
        Me.PB_Etat.Value = Math.Max(Me.PB_Etat.Minimum, Math.Min(CInt(e.CurrentProgress), Me.PB_Etat.Maximum))
    End Sub

    Private Sub WB_ChercheManuel_DocumentCompleted(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles WB_ChercheManuel.DocumentCompleted
        Me.PB_Etat.Visible = False
        ' Search result pages and other pages disable the button; only film page addresses can be
        ' applied.
        If Me.WB_ChercheManuel.Url.ToString.Contains("http://www.allocine.fr/film/") Then
            Me.Bt_Termine.Enabled = True
        Else
            Me.Bt_Termine.Enabled = False
        End If
    End Sub

    Private Sub Bt_Termine_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_Termine.Click
        ' Applying while a page is still loading would take an address that may not be final.
        If Me.WB_ChercheManuel.IsBusy Then
            MessageBox.Show("La page n'est pas encore complètement chargée." + vbCrLf + "Veuillez réessayer dans quelques secondes.", " ", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        Dim result As DialogResult = MessageBox.Show("Voulez-vous vraiment mettre à jour les informations avec ce film ?", " ", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
        If result = DialogResult.No Then Exit Sub
        ' Set before the update runs, so it stays True even if the update fails.
        Me.IsUpdateRequired = True

        ApplyInformationsForFilm_thread()

    End Sub

    Private Sub P_PagePrecedente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles P_PagePrecedente.Click
        Me.WB_ChercheManuel.GoBack()
    End Sub

    Private Sub P_PageSuivante_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles P_PageSuivante.Click
        Me.WB_ChercheManuel.GoForward()
    End Sub
End Class
