''' <summary>
''' Searches for a DVD cover image for a movie, either one picked from the collection list or a
''' typed title, and lets the user save or print it. Bt_Valider starts a worker thread, then blocks
''' the UI thread in a modal ProgressDialog. The worker queries a Google image search limited to
''' cinemapassion.com and pulls the first .jpg URL out of the HTML. On success it downloads the
''' image, fills the panel and labels through Invoke and enlarges the form. NomTrouver and the panel
''' image found this way feed the save and print handlers.
''' </summary>
Public Class RechercherJaquetteDVD
    ''' <summary>
    ''' The form stays at the small height until a cover is found, then grows to the big height to
    ''' reveal the panel and its labels.
    ''' </summary>
    Const HEIGHT_BIG As Integer = 483
    Const HEIGHT_SMALL As Integer = 224
    ''' <summary>
    ''' Set only after a successful search, so saving or printing before then uses an empty movie
    ''' name.
    ''' </summary>
    Private NomTrouver As String = ""


    ''' <summary>
    ''' Replaced on every search; this first instance is never shown, so the worker's wait loop
    ''' keeps polling until the new dialog has been assigned and created.
    ''' </summary>
    Private pd_wait As New ProgressDialog("")

    ''' <summary>
    ''' Starts the worker before showing the dialog; ShowDialog returns only when the worker calls
    ''' ForceClose.
    ''' </summary>
    Private Sub RechercherJaquette_thread()
        If Functions.IsInternetAccessAvailable() = False Then
            MessageBox.Show("Impossible d'utiliser cette fonction:" & vbCrLf & vbCrLf & _
                            "- Vous n'êtes pas connecté à internet" & vbCrLf & _
                            "- Votre débit internet est trop faible.", " ", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        Dim Thread_RechercherJaquette As New Threading.Thread(AddressOf Me.RechercherJaquette)
        Thread_RechercherJaquette.Priority = Threading.ThreadPriority.Highest
        Thread_RechercherJaquette.Start()

        pd_wait = New ProgressDialog("DivX Manager recherche la jaquette DVD pour ce film...")
        pd_wait.ShowDialog()
    End Sub

    Private Function GetJaquetteFromGoogle(ByVal HTMLSourceGoogle As String) As Bitmap
        Dim NewImage As Bitmap = Nothing
        Dim tmp As String = HTMLSourceGoogle

        Try
            ' If either marker is missing, IndexOf returns -1 and Remove throws; the empty Catch
            ' turns that into a Nothing result.
            tmp = tmp.Remove(0, tmp.IndexOf("www.cinemapassion.com"))
            tmp = "http://" & tmp.Remove(tmp.IndexOf(".jpg"), tmp.Length - tmp.IndexOf(".jpg")) & ".jpg"

            NewImage = Functions.GetImageOnInternet(tmp)
        Catch ex As Exception

        End Try

        Return NewImage

    End Function

    Private Sub RechercherJaquette()

        ' The form is sized on its UI thread (under Mono, a worker's change can be lost or hang).
        Me.Invoke(New MethodInvoker(Sub()
                                        Me.Height = HEIGHT_SMALL
                                        CenterToScreen()
                                    End Sub))

        Dim isFound As Boolean = False

        Try
            ' Exit Try skips the search with isFound still False, so the dialog is still closed
            ' and the "not found" message follows this one.
            If My.Computer.Network.Ping("www.google.fr") = False Then
                MessageBox.Show("Impossible de rechercher les meilleurs films:" & vbCrLf & "- vous n'êtes pas connecté à internet" & vbCrLf & "- et/ou votre débit est trop faible.", " ", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Try
            End If

            Dim MovieName As String = ""
            ' The choices are read, and the cover found is shown, on the form's thread.
            Me.Invoke(New MethodInvoker(Sub()
            If (RB_FilmCollection.Checked) Then
                MovieName = CB_ListeFilm.SelectedItem.ToString
            ElseIf (RB_FilmRecherche.Checked) Then
                MovieName = TB_FilmToSearch.Text
            End If
                                        End Sub))

            Dim UrlGoogleImageSearch As String = "http://www.google.fr/images?hl=fr&safe=off&gbv=2&tbs=isch:1,isz:lt,islt:6mp&sa=1&q=" & "%22jaquette+dvd%22+%22cinemapassion.com%22+" & System.Web.HttpUtility.UrlEncode(Film.CleanName(MovieName))
            Dim HTMLSourceGoogle As String = Functions.GetHTMLSource(UrlGoogleImageSearch)

            Dim NewImage As Bitmap = GetJaquetteFromGoogle(HTMLSourceGoogle)

            If (NewImage IsNot Nothing) Then
                isFound = True

                Me.Invoke(New MethodInvoker(Sub()
                ' The previous image is disposed before being replaced so repeated searches do not
                ' keep old bitmaps alive.
                If (P_Jaquette.BackgroundImage IsNot Nothing) Then
                    P_Jaquette.BackgroundImage.Dispose()
                    P_Jaquette.BackgroundImage = Nothing
                End If
                ' The panel gets its own copy of the downloaded bitmap.
                P_Jaquette.BackgroundImage = New Bitmap(NewImage)

                L_HauteurJaquette.Text = "Hauteur de la jaquette: " & NewImage.Height & " Pixels"
                L_LargeurJaquette.Text = "Largeur de la jaquette: " & NewImage.Width & " Pixels"
                ' Width times height over one million, e.g. 1500 x 1000 gives 1.5 megapixels.
                L_Resolution.Text = "Résolution: " & Math.Round((NewImage.Height * NewImage.Width) / 1000000, 1) & " Mégapixels"

                Dim RatioJaquette As Double = Math.Round((NewImage.Width / NewImage.Height), 3)

                ' For example 1450 / 1000 = 1.45 is below 1.46 and counts as slim, while 1600 /
                ' 1000 = 1.6 counts as normal.
                If (RatioJaquette < 1.46) Then
                    L_Format.Text = "Jaquette pour boitier slim"
                Else
                    L_Format.Text = "Jaquette pour boitier normal"
                End If
                                            End Sub))

                NomTrouver = Film.CleanName(MovieName)
            End If


        Catch ex As Exception

        End Try

        ' The UI thread may not have shown the dialog yet when the search ends quickly, so this
        ' loop waits 1 ms at a time until it exists before closing it.
        While pd_wait Is Nothing Or pd_wait.Created = False
            Threading.Thread.Sleep(1)
        End While

        pd_wait.ForceClose()

        If (isFound) Then
            Me.Invoke(New MethodInvoker(Sub()
                                            Me.Height = HEIGHT_BIG
                                            CenterToScreen()
                                        End Sub))
        Else
            ' The message box is raised on the form's thread, while the worker is still running
            ' this method.
            Me.Invoke(New MethodInvoker(AddressOf ShowMessageNoJaquetteFound))
        End If


    End Sub

    Private Sub ShowMessageNoJaquetteFound()
        MessageBox.Show("DivX Manager n'a pas trouvé de jaquette DVD pour ce film.", " ", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Sub

    Private Sub RechercherJaquetteDVD_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The worker thread sets the labels and the panel image through Invoke; the cross-thread
        ' check stays off, as in the other windows.
        Windows.Forms.Control.CheckForIllegalCrossThreadCalls = False

        Me.Height = HEIGHT_SMALL
        CenterToScreen()

        CB_ListeFilm.Items.Clear()
        ' Known titles are added once each; films named "inconnu" are listed by file name without
        ' the duplicate check.
        For Each leFilm As Film In DivXManager.films
            If (leFilm.NomAllocine <> "inconnu") Then
                If (CB_ListeFilm.Items.Contains(leFilm.NomAllocine) = False) Then
                    CB_ListeFilm.Items.Add(leFilm.NomAllocine)
                End If
            Else
                CB_ListeFilm.Items.Add(leFilm.NomFichier)
            End If
        Next

        CB_ListeFilm.Sorted = True

        ' With an empty collection only the typed-title search remains possible.
        If (CB_ListeFilm.Items.Count = 0) Then
            RB_FilmRecherche.Checked = True
            RB_FilmCollection.Checked = False

            RB_FilmCollection.Enabled = False
            CB_ListeFilm.Enabled = False
        Else
            ' Selecting the first item also fires CB_ListeFilm_SelectedIndexChanged, which checks
            ' the collection radio button.
            CB_ListeFilm.SelectedIndex = 0
        End If

        SFD_SauvegardeJaquette.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
    End Sub

    Private Sub Bt_Valider_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_Valider.Click
        If (RB_FilmRecherche.Checked) Then
            ' A title made only of spaces is refused; other whitespace is not stripped here.
            If TB_FilmToSearch.Text.Replace(" ", "") = "" Then
                MessageBox.Show("Vous n'avez pas entré de nom de film.", " ", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
        End If

        RechercherJaquette_thread()
    End Sub

    Private Sub TB_FilmToSearch_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_FilmToSearch.TextChanged
        ' Typing a title switches the search source to the typed text.
        RB_FilmRecherche.Checked = True
        RB_FilmCollection.Checked = False
    End Sub

    Private Sub CB_ListeFilm_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_ListeFilm.SelectedIndexChanged
        ' Picking a movie from the list switches the search source back to the collection.
        RB_FilmCollection.Checked = True
        RB_FilmRecherche.Checked = False
    End Sub

    Private Sub Bt_Sauvegarder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_Sauvegarder.Click
        SFD_SauvegardeJaquette.FileName = "Jaquette DVD - " & NomTrouver

        Dim Rep As DialogResult = SFD_SauvegardeJaquette.ShowDialog()

        If (Rep = Windows.Forms.DialogResult.OK) Then
            Try
                ' The image is always written as JPEG whatever extension is chosen; with no cover
                ' loaded the call fails and the error is shown.
                P_Jaquette.BackgroundImage.Save(SFD_SauvegardeJaquette.FileName, System.Drawing.Imaging.ImageFormat.Jpeg)
            Catch ex As Exception
                MessageBox.Show("Une erreur est survenue lors de l'enregistrement:" & vbCrLf & ex.Message, " ", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try
        End If
    End Sub

    Private Sub Bt_Imprimer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_Imprimer.Click
        Dim PageSettings As Drawing.Printing.PageSettings = New Drawing.Printing.PageSettings

        ' Changement des paramètres de la page
        With PageSettings
            ' format paysage
            .Landscape = True
            ' impression couleur
            .Color = True
            ' marges nulles
            .Margins = New Drawing.Printing.Margins(0, 0, 0, 0)
            ' une seule copie
            .PrinterSettings.Copies = 1
        End With

        ' Prise en compte des paramètres
        PrintDocument1.DefaultPageSettings = PageSettings

        ' Affectation du nom du document
        PrintDocument1.DocumentName = "DivX Manager: Jaquette DVD du film """ & NomTrouver & """"

        'Paramétrage de la boite de dialogue d'impression
        PrintDialog1.Document = PrintDocument1
        Dim Rep As DialogResult = PrintDialog1.ShowDialog()

        If (Rep = Windows.Forms.DialogResult.OK) Then
            PrintDocument1.Print()
        End If
    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' Stretches the cover to 1075 x 720 in the page's units from the zero-margin landscape
        ' origin set in Bt_Imprimer_Click, then outlines it in black.
        e.Graphics.DrawImage(P_Jaquette.BackgroundImage, 0, 0, 1075, 720)
        e.Graphics.DrawRectangle(Pens.Black, 0, 0, 1075, 720)
    End Sub

End Class
