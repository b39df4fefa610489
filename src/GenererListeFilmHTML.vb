' Builds a standalone web page listing the user's films and writes it, together with its images,
' into a new timestamped folder on the desktop, optionally zipped. The button handler takes a
' snapshot of the films selected in the main window, then ExporterFilms_thread starts
' ExporterFilms on a worker thread and blocks the UI behind a modal progress dialog. The worker
' gathers the films for the chosen radio button, saves the logo, star and cover images, and
' assembles the page from getHTMLHeader, one getFilmHTML block per film, and getFooter. It then
' closes the dialog and marshals the outcome message back to the UI thread through Invoke;
' errorHappensMessage carries the error text between the two threads.
Imports System.IO
Imports System.Net
Imports System.Collections.ObjectModel

''' <summary>
''' Formulaire permettant à l'utilisateur de générer la liste de ses films en page web.
''' </summary>
Public Class GenererListeFilmHTML

#Region "Attributs"

    ''' <summary>
    ''' Dialog de progression
    ''' </summary>
    Private pd_wait As New ProgressDialog("")

    ''' <summary>
    ''' Stock le message d'erreur en cas d'erreur lors de l'exportation d'une liste de film en HTML.
    ''' </summary>
    Private errorHappensMessage As String = ""

    ''' <summary>
    ''' Collection de films sélectionnés dans DivX Manager au moment de l'exportation de ces films en HTML. Ces films sont sauvegardés ici afin que le thread 
    ''' d'exportation des films puisse accéder à ces films (il faudrait accéder à DivXManager pour les récupérer, ce qui n'est pas possible de manière fluide avec les threads).
    ''' </summary>
    Private filmSelectedInDivXManager As New Collection(Of Film)

#End Region

#Region "Exportation des films"

    ''' <summary>
    ''' Exporte la liste des films en HTML selon les paramètres de ce formulaire.
    ''' </summary>
    Private Sub ExporterFilms_thread()
        ' The worker starts before the dialog exists, so ExporterFilms must wait for pd_wait to be
        ' created before it can close it.
        Dim thread As New Threading.Thread(AddressOf ExporterFilms)
        thread.Priority = Threading.ThreadPriority.Highest
        thread.Start()

        ' ShowDialog blocks the UI thread until the worker calls ForceClose, which keeps the user
        ' out of the form while the export runs.
        pd_wait = New ProgressDialog("DivX Manager génère la liste de vos films...")
        pd_wait.ShowDialog()
    End Sub

    ''' <summary>
    ''' Retourne l'entête de la page HTML.
    ''' </summary>
    ''' <param name="userName">Nom de l'utilisateur (à insérer dans l'entête)</param>
    ''' <param name="nbFilms">Nombre de films de la liste (à insérer dans l'entête)</param>
    ''' <returns>Code HTML de l'entête.</returns>
    Private Function getHTMLHeader(ByVal userName As String, ByVal nbFilms As String) As String
        Dim html As String = ""

        ' The user name is HTML-encoded once here because it goes into both the title and the body
        ' text; nbFilms is inserted as given.
        userName = WebUtility.HtmlEncode(userName)

        ' The relative paths Images/DMLogo.png and the style1 to style5 classes must match the
        ' files that ExporterFilms saves and the classes that getFilmHTML uses. Splitting
        ' Now.ToString on the first space keeps only the text before it, which is the date part
        ' when the current culture puts a space between date and time.
        html = "<!DOCTYPE html PUBLIC ""-//W3C//DTD XHTML 1.0 Transitional//EN"" ""http://www.w3.org/TR/xhtml1/DTD/xhtml1-transitional.dtd"">" & vbCrLf & _
      "<html xmlns=""http://www.w3.org/1999/xhtml"">" & vbCrLf & _
      vbCrLf & _
      "<head>" & vbCrLf & _
      "<meta http-equiv=""Content-Type"" content=""text/html; charset=utf-8"" />" & vbCrLf & _
      "<title>DivX Manager - Liste des films de " & userName & " (" & nbFilms & " films)</title>" & vbCrLf & _
      "<style type=""text/css"">" & vbCrLf & _
      ".style1 {" & vbCrLf & _
      vbTab & "border-width: 0px;" & vbCrLf & _
      "}" & vbCrLf & _
      ".style3 {" & vbCrLf & _
      vbTab & "font-size: large;" & vbCrLf & _
      "}" & vbCrLf & _
      ".style4 {" & vbCrLf & _
      vbTab & "color: #333333;" & vbCrLf & _
      "}" & vbCrLf & _
      ".style5 {" & vbCrLf & _
      vbTab & "border: 5px ridge #F5F5F5;" & vbCrLf & _
      vbTab & "background-color: #F9F9F9;" & vbCrLf & _
      "}" & vbCrLf & _
      "</style>" & vbCrLf & _
      "</head>" & vbCrLf & _
      vbCrLf & _
      "<body>" & vbCrLf & _
      vbCrLf & _
      "<div style=""position: absolute; width: 265px; height: 85px; z-index: 1; left: 9px; top: 21px"" id=""DMLOGO"">" & vbCrLf & _
      "<a target=""_blank"" href=""http://divxmanager.example/DivX%20Manager.htm"">" & vbCrLf & _
      "<img alt=""DMLogo"" src=""Images/DMLogo.png"" width=""198"" height=""85"" class=""style1"" /></a></div>" & vbCrLf & _
      vbCrLf & _
      vbCrLf & _
      "<div style=""position: absolute; width: 420px; height: 75px; z-index: 2; left: 278px; top: 28px; "" id=""TexteHaut"">" & vbCrLf & _
      vbTab & "<strong>Liste des films de " & userName & ".</strong><br />" & vbCrLf & _
      vbTab & "<br />" & vbCrLf & _
      vbTab & "- Nombre de films dans la liste: ........ " & nbFilms & " films<br />" & vbCrLf & _
      vbTab & "- Date de création de la liste: ............ le " & Now.ToString.Split(" ")(0) & "</div>" & vbCrLf & _
      vbCrLf & _
      "<div style=""position: absolute; width: 722px; height: 23px; z-index: 3; left: -2px; top: 132px"" id=""Trait"">" & vbCrLf & _
      vbTab & "__________________________________________________________________________________________</div>" & vbCrLf
        Return html
    End Function

    ''' <summary>
    ''' Retourne bas de page HTML
    ''' </summary>
    ''' <returns>Bas de page HTML</returns>
    Private Function getFooter() As String
        Dim html As String = ""
        ' Closes the body and html elements opened in getHTMLHeader; the film blocks sit between
        ' the two.
        html = vbCrLf & _
               "</body>" & vbCrLf & _
               "</html>" & vbCrLf

        Return html
    End Function

    ''' <summary>
    ''' Retourne le code HTML représentant un film dans la liste des films.
    ''' </summary>
    ''' <param name="filmToProcess">Film à traiter</param>
    ''' <param name="index">Index du film</param>
    ''' <returns>code HTML représentant le film dans la liste des films</returns>
    Private Function getFilmHTML(ByVal filmToProcess As Film, ByVal index As Integer) As String
        Dim distanceBetweenEachFilms As Integer = 234
        ' Each film box is placed absolutely: 263 px for the first one, plus 263 px per index (234
        ' px of box height and a 29 px gap). Index 0 lands at top 263 and index 2 at 263 + 2 × 263
        ' = 789.
        Dim top As Integer = 223 + 40 + (distanceBetweenEachFilms + 29) * index 'On multiplie par 263 pour que les films soient "éloignés"
        Dim html As String = ""

        Dim URLAllocine As String = ""
        ' The string "inconnu" marks an unknown value throughout Film. The link is kept only when
        ' it parses as an absolute http or https URL, so any other scheme or malformed text leaves
        ' href empty.
        If filmToProcess.URLAllocine <> "inconnu" Then
            Dim parsedURL As Uri = Nothing
            If Uri.TryCreate(filmToProcess.URLAllocine, UriKind.Absolute, parsedURL) AndAlso _
               (parsedURL.Scheme = Uri.UriSchemeHttp OrElse parsedURL.Scheme = Uri.UriSchemeHttps) Then
                URLAllocine = WebUtility.HtmlEncode(filmToProcess.URLAllocine)
            End If
        End If

        ' Appending index to every id keeps the element ids unique across film blocks. The cover
        ' src Collections/UUID.png matches the file name that ExporterFilms writes for each film.
        html = "<div style=""position: absolute; width: 701px; height: 234px; z-index: 4; left: 12px; top: " & top & "px"" id=""Film" & index & """ class=""style5"">" & vbCrLf & _
               "  <div style=""position: absolute; width: 120px; height: 123px; z-index: 3; left: 9px; top: 10px"" id=""Jaquette" & index & """>" & vbCrLf & _
               "     <a href=""" & URLAllocine & """>" & vbCrLf & _
               "     <img alt=""Jaquette" & index & """ src=""Collections/" & filmToProcess.UUID & ".png"" width=""155"" height=""157""/></a></div>" & vbCrLf

        Dim title As String
        ' Prefers the title from the film database and falls back to the file name when that title
        ' is unknown.
        If filmToProcess.NomAllocine <> "inconnu" Then
            title = filmToProcess.NomAllocine
        Else
            title = filmToProcess.NomFichier
        End If

        ' Titles longer than 40 characters are cut to their first 40 characters plus "...". For
        ' example, a 55-character title becomes 43 characters. The genre is appended after the
        ' cut, so it is never truncated.
        If title.Length > 40 Then
            title = title.Remove(40, title.Length - 40) & "..."
        End If

        title &= " (" & filmToProcess.Genre & ")"

        ' The title is encoded only when written, after the length cut, so the 40-character limit
        ' counts raw characters and not entities.
        html &= "  <div style=""position: absolute; width: 511px; height: 23px; z-index: 2; left: 175px; top: 9px"" id=""TitreFilm" & index & """ class=""style3"">" & vbCrLf & _
                "  <strong>" & WebUtility.HtmlEncode(title) & "</strong></div>" & vbCrLf

        'Note film
        html &= "  <div style=""position: absolute; width: 139px; height: 23px; z-index: 2; left: 23px; top: 171px"" id=""Note" & index & """ class=""style4"">" & vbCrLf
        Dim note As Integer
        ' A non-zero user rating takes priority; a zero user rating means fall back to the
        ' database rating.
        If filmToProcess.NoteUser <> 0 Then
            note = filmToProcess.NoteUser
        Else
            note = filmToProcess.NoteAllocine
        End If
        ' For ratings 0 to 5, the case emits that many filled stars (Etoile.png) followed by empty
        ' stars (Etoile1.png), five images in all, and the last image closes the note div. A
        ' rating of 3 gives three Etoile.png then two Etoile1.png.
        Select Case note
            Case 0
                html &= "  <img alt="""" src=""Images/Etoile1.png"" width=""20"" height=""20"" />&nbsp;" & vbCrLf & _
                        "  <img alt="""" src=""Images/Etoile1.png"" width=""20"" height=""20"" />&nbsp;" & vbCrLf & _
                        "  <img alt="""" src=""Images/Etoile1.png"" width=""20"" height=""20"" />&nbsp;" & vbCrLf & _
                        "  <img alt="""" src=""Images/Etoile1.png"" width=""20"" height=""20"" />&nbsp;" & vbCrLf & _
                        "  <img alt="""" src=""Images/Etoile1.png"" width=""20"" height=""20"" /></div>" & vbCrLf
            Case 1
                html &= "  <img alt="""" src=""Images/Etoile.png"" width=""20"" height=""20"" />&nbsp;" & vbCrLf & _
                        "  <img alt="""" src=""Images/Etoile1.png"" width=""20"" height=""20"" />&nbsp;" & vbCrLf & _
                        "  <img alt="""" src=""Images/Etoile1.png"" width=""20"" height=""20"" />&nbsp;" & vbCrLf & _
                        "  <img alt="""" src=""Images/Etoile1.png"" width=""20"" height=""20"" />&nbsp;" & vbCrLf & _
                        "  <img alt="""" src=""Images/Etoile1.png"" width=""20"" height=""20"" /></div>" & vbCrLf
            Case 2
                html &= "  <img alt="""" src=""Images/Etoile.png"" width=""20"" height=""20"" />&nbsp;" & vbCrLf & _
                        "  <img alt="""" src=""Images/Etoile.png"" width=""20"" height=""20"" />&nbsp;" & vbCrLf & _
                        "  <img alt="""" src=""Images/Etoile1.png"" width=""20"" height=""20"" />&nbsp;" & vbCrLf & _
                        "  <img alt="""" src=""Images/Etoile1.png"" width=""20"" height=""20"" />&nbsp;" & vbCrLf & _
                        "  <img alt="""" src=""Images/Etoile1.png"" width=""20"" height=""20"" /></div>" & vbCrLf
            Case 3
                html &= "  <img alt="""" src=""Images/Etoile.png"" width=""20"" height=""20"" />&nbsp;" & vbCrLf & _
                        "  <img alt="""" src=""Images/Etoile.png"" width=""20"" height=""20"" />&nbsp;" & vbCrLf & _
                        "  <img alt="""" src=""Images/Etoile.png"" width=""20"" height=""20"" />&nbsp;" & vbCrLf & _
                        "  <img alt="""" src=""Images/Etoile1.png"" width=""20"" height=""20"" />&nbsp;" & vbCrLf & _
                        "  <img alt="""" src=""Images/Etoile1.png"" width=""20"" height=""20"" /></div>" & vbCrLf
            Case 4
                html &= "  <img alt="""" src=""Images/Etoile.png"" width=""20"" height=""20"" />&nbsp;" & vbCrLf & _
                        "  <img alt="""" src=""Images/Etoile.png"" width=""20"" height=""20"" />&nbsp;" & vbCrLf & _
                        "  <img alt="""" src=""Images/Etoile.png"" width=""20"" height=""20"" />&nbsp;" & vbCrLf & _
                        "  <img alt="""" src=""Images/Etoile.png"" width=""20"" height=""20"" />&nbsp;" & vbCrLf & _
                        "  <img alt="""" src=""Images/Etoile1.png"" width=""20"" height=""20"" /></div>" & vbCrLf
            Case 5
                html &= "  <img alt="""" src=""Images/Etoile.png"" width=""20"" height=""20"" />&nbsp;" & vbCrLf & _
                        "  <img alt="""" src=""Images/Etoile.png"" width=""20"" height=""20"" />&nbsp;" & vbCrLf & _
                        "  <img alt="""" src=""Images/Etoile.png"" width=""20"" height=""20"" />&nbsp;" & vbCrLf & _
                        "  <img alt="""" src=""Images/Etoile.png"" width=""20"" height=""20"" />&nbsp;" & vbCrLf & _
                        "  <img alt="""" src=""Images/Etoile.png"" width=""20"" height=""20"" /></div>" & vbCrLf
        End Select

        ' Unknown values are replaced by readable French placeholders before encoding, so the page
        ' never shows the raw "inconnu" marker.
        Dim synopsis As String = filmToProcess.GetSynopsis
        If synopsis = "inconnu" Then
            synopsis = "Synopsis inconnu"
        End If

        ' Synopses are capped at 600 characters plus "...", so a 750-character synopsis becomes
        ' 603 characters before HTML encoding.
        If synopsis.Length > 600 Then
            synopsis = synopsis.Remove(600, synopsis.Length - 600) & "..."
        End If

        Dim realisateur As String = filmToProcess.Realisateur
        If realisateur = "inconnu" Then
            realisateur = "Réalisateur inconnu"
        End If

        Dim acteurs As String = filmToProcess.Acteurs
        If acteurs = "inconnu" Then
            acteurs = "Acteurs inconnus"
        Else
            ' The "Avec: " prefix is added only to known actors; the unknown placeholder is
            ' written without it.
            acteurs = "Avec: " & acteurs
        End If

        Dim dateSortie As String = filmToProcess.DateDeSortie
        If dateSortie = "inconnu" Then dateSortie = "Année inconnue"

        html &= "  <div style=""position: absolute; width: 510px; height: 171px; z-index: 2; left: 175px; top: 66px"" id=""Synopsis" & index & """>" & vbCrLf & _
                "  " & WebUtility.HtmlEncode(synopsis) & "</div>" & vbCrLf
        ' Each part is encoded separately, and the literal separators ", " and parentheses are
        ' added around them.
        html &= "  <div style=""position: absolute; width: 509px; height: 23px; z-index: 2; left: 175px; top: 34px"" id=""RealisateurAnnee" & index & """ class=""style4"">" & vbCrLf & _
                "  " & WebUtility.HtmlEncode(realisateur) & ", " & WebUtility.HtmlEncode(dateSortie) & " (" & WebUtility.HtmlEncode(acteurs) & ")</div>" & vbCrLf

        Dim duree As String = filmToProcess.Duree
        If duree = "inconnu" Then
            duree = "Durée inconnue"
        Else
            duree = "Durée du film: " & duree
        End If

        ' The last line closes the outer style5 film div opened at the start of this method.
        html &= "<div style=""position: absolute; width: 149px; height: 23px; z-index: 2; left: 22px; top: 202px"" id=""DureeFilm" & index & """ class=""style4"">" & vbCrLf & _
                "  " & WebUtility.HtmlEncode(duree) & "</div>" & vbCrLf & _
                "</div>" & vbCrLf

        Return html
    End Function

    ''' <summary>
    ''' Affiche un message dans le formulaire informant l'utilisateur qu'aucun film n'a été trouvé (en fonction des paramètres).
    ''' </summary>
    Private Sub ShowMessage_NoFilmFound()
        Dim message As String = ""

        ' The warning text follows whichever export mode is checked, matching the branch that
        ' ExporterFilms used to gather the films.
        If Rb_ExporterFilmsToutesCollections.Checked Then
            message = "Aucun film n'a été trouvé dans DivX Manager !"
        ElseIf Rb_ExporterFilmsSelectionnes.Checked Then
            message = "Vous n'avez sélectionné aucun film dans DivX Manager."
        ElseIf Rb_ExporterFilmsCollectionsCochees.Checked Then
            message = "Aucun film n'a été trouvé dans les collections actives !"
        End If

        MessageBox.Show(message, " ", MessageBoxButtons.OK, MessageBoxIcon.Warning)
    End Sub

    ''' <summary>
    ''' Exporte la liste des films en HTML selon les paramètres de ce formulaire.
    ''' </summary>
    Private Sub ExporterFilms()
        Dim isAnError As Boolean = False
        Dim filmsCollection As New Collection(Of Film)
        Dim html As String = ""

        ' Proprietes du reperoire a cree
        Dim desktop As String = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
        ' The folder name embeds the current date and time, with spaces turned into " à " and "/"
        ' and ":" turned into "-" so the text is a valid folder name. Each export therefore gets
        ' its own folder. The user name is passed through RemoveUnauthorizedCharactersInName for
        ' the same reason.
        Dim nomRepertoire As String = desktop + _
                                      "\DivX Manager - Liste des films de " & _
                                      Film.RemoveUnauthorizedCharactersInName(Environment.UserName) & _
                                      " (" & Now.ToString.Replace(" ", " à ").Replace("/", "-").Replace(":", "-") & ")"
        Dim repertoireImages As String = nomRepertoire & "\Images"
        Dim repertoireCollections As String = nomRepertoire & "\Collections"
        ' The HTML file sits at the folder root, so the relative Images/ and Collections/ paths in
        ' the page resolve against it.
        Dim link As String = nomRepertoire & "\Liste des films de " & Film.RemoveUnauthorizedCharactersInName(Environment.UserName) & ".html"

        Try
            'On charge les films qu'on va traiter:
            If Rb_ExporterFilmsToutesCollections.Checked Then
                ' The all-collections and checked-collections modes call the same method and
                ' differ only in its second argument.
                For Each film As Film In DivXManager.CM.GetAllFilmsInDBForEveryCollections(False, False, True)
                    filmsCollection.Add(film)
                Next
            ElseIf Rb_ExporterFilmsCollectionsCochees.Checked Then
                For Each film As Film In DivXManager.CM.GetAllFilmsInDBForEveryCollections(False, True, True)
                    filmsCollection.Add(film)
                Next
            ElseIf Rb_ExporterFilmsSelectionnes.Checked Then
                ' Selected films come from the snapshot taken on the UI thread in the button
                ' handler, because the worker does not read the main window's list.
                For Each film As Film In filmSelectedInDivXManager
                    filmsCollection.Add(film)
                Next
            End If

            If filmsCollection.Count = 0 Then
                ' Polls every millisecond until the dialog shown by the UI thread has been
                ' created, so ForceClose is not called on a dialog that does not exist yet. The
                ' message is then shown through Invoke because MessageBox must run on the UI
                ' thread.
                While pd_wait Is Nothing Or Not pd_wait.Created : Threading.Thread.Sleep(1) : End While
                pd_wait.ForceClose()
                Me.Invoke(New MethodInvoker(AddressOf ShowMessage_NoFilmFound))
                Exit Sub
            End If

            ' The folders are created only after at least one film is found, so an empty export
            ' leaves nothing on the desktop.
            Directory.CreateDirectory(nomRepertoire)
            Directory.CreateDirectory(repertoireCollections)
            Directory.CreateDirectory(repertoireImages)

            ' The file names written here are the ones the header and star markup refer to. The
            ' backslashes used to build the path are converted to the platform's directory
            ' separator.
            My.Resources.DMLogoHTML.Save((repertoireImages & "\DMLogo.png").Replace("\", IO.Path.DirectorySeparatorChar))
            My.Resources.Etoile.Save((repertoireImages & "\Etoile.png").Replace("\", IO.Path.DirectorySeparatorChar))
            My.Resources.Etoile1.Save((repertoireImages & "\Etoile1.png").Replace("\", IO.Path.DirectorySeparatorChar))

            'On exporte la jaquette de chaque film:
            For Each film As Film In filmsCollection
                ' Each cover is saved under the film's UUID, which is also the src used in
                ' getFilmHTML. A failure on any cover aborts the whole export through the Catch
                ' block.
                film.GetJaquette.Save((repertoireCollections & "\" & film.UUID & ".png").Replace("\", IO.Path.DirectorySeparatorChar))
            Next

            'En-tete:
            html = getHTMLHeader(Environment.UserName, filmsCollection.Count)

            'Corps:
            For i As Integer = 0 To filmsCollection.Count - 1
                ' The loop index is passed as the film's position, which sets both its vertical
                ' offset and its element ids.
                html &= getFilmHTML(filmsCollection.Item(i), i)
            Next

            'Bas de page:
            html &= getFooter()

            'Enregistrement de la liste des films:
            File.WriteAllText(link, html)

            ' With compression on, the folder is zipped next to itself on the desktop and the
            ' uncompressed folder is removed, leaving only the .zip.
            If CB_CompresserLeDossier.Checked Then
                Zip.compression(nomRepertoire, nomRepertoire & ".zip")
                Directory.Delete(nomRepertoire, True)
            End If
        Catch ex As Exception
            ' Removes any partly written folder. If the failure happened before the folder
            ' existed, the delete error is ignored so that the original exception message is the
            ' one reported.
            Try
                Directory.Delete(nomRepertoire, True)
            Catch
            End Try
            isAnError = True
            ' Stored in a field because ShowMessage_ErrorHappens runs later on the UI thread
            ' through Invoke and takes no arguments.
            errorHappensMessage = ex.Message
        End Try

        ' The dialog must be closed in both the success and error cases before a message is shown;
        ' otherwise the modal dialog would stay open behind it.
        While pd_wait Is Nothing Or Not pd_wait.Created : Threading.Thread.Sleep(1) : End While
        pd_wait.ForceClose()
        If isAnError Then Me.Invoke(New MethodInvoker(AddressOf ShowMessage_ErrorHappens)) : Exit Sub

        Me.Invoke(New MethodInvoker(AddressOf ShowMessage_Success))
    End Sub

    ''' <summary>
    ''' Affiche un message informant l'utilisateur qu'une erreur est survenue.
    ''' </summary>
    Private Sub ShowMessage_ErrorHappens()
        ' Shows the exception message captured by the worker. Unlike the success path, the form
        ' stays open so the user can retry.
        MessageBox.Show("Impossible de générer la liste des films HTML:" & vbCrLf & errorHappensMessage, " ", MessageBoxButtons.OK, MessageBoxIcon.Warning)
    End Sub

    ''' <summary>
    ''' Informe l'utilisateur que la liste de ses films à bien été générée, puis ferme ce formulaire.
    ''' </summary>
    Private Sub ShowMessage_Success()
        MessageBox.Show("Votre liste des films à bien été généré !" & vbCrLf & _
                        "Le dossier se trouve sur votre bureau." & vbCrLf & vbCrLf & _
                        "Vous pouvez ouvrir le fichier HTML avec votre navigateur internet, puis l'imprimer avec lui. Vous pouvez également partager ce dossier avec vos amis !", " ", _
                        MessageBoxButtons.OK, MessageBoxIcon.Information)
        ' Closing happens only after the user has dismissed the success message.
        Me.Close()
    End Sub

#End Region

#Region "Buttons"

    ''' <summary>
    ''' The selection is copied here, on the UI thread, before the worker starts, and cleared first
    ''' so that earlier exports leave no films behind. The other modes do not need the snapshot.
    ''' </summary>
    Private Sub Bt_RechercherFilm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_RechercherFilm.Click
        If Rb_ExporterFilmsSelectionnes.Checked Then
            filmSelectedInDivXManager.Clear()
            For Each lvi As ListViewItem In DivXManager.LV_Films.SelectedItems
                filmSelectedInDivXManager.Add(DivXManager.GetFilmForListViewItem(lvi))
            Next
        End If

        ExporterFilms_thread()
    End Sub

#End Region

    Private Sub GenererListeFilmHTML_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

End Class
