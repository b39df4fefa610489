' Recommends unwatched films from the shared film collection by learning preferences from the
' watched ones. On load the window shrinks to a small progress size and starts GetGouts on a
' separate thread. GetGouts tallies genres, directors, actors and release dates across watched
' films and turns each tally into a percentage of its category's top count. It then scores each
' unwatched film in a counted genre against those percentages, adjusts for favourites and ratings,
' and passes the resulting rows to the UI thread through Invoke. Each row carries its film path in
' the tooltip, so GetFilmForListViewItem can map it back to a Film for the hover preview and for
' the checked selection copied into searchFilmsResults on closing.
Imports System.Threading

Public Class DivXMentalist

    ''' <summary>
    ''' Refers to the DivXManager.films collection as it is when the form is built; GetGouts reads
    ''' it on the worker thread and GetFilmForListViewItem reads it on the UI thread.
    ''' </summary>
    Private allFilms As Collections.ObjectModel.Collection(Of Film) = DivXManager.films
    ''' <summary>
    ''' Filled only in FormClosing when the user answers Yes, with one entry per checked row in list
    ''' order; it is public so code outside the form can read the selection.
    ''' </summary>
    Public searchFilmsResults As New Collections.ObjectModel.Collection(Of Film)

    ''' <summary>
    ''' Set in FormClosed; each ShowMessage method checks it so that a message the worker queues
    ''' through Invoke does not appear once the window is gone.
    ''' </summary>
    Private isClosed As Boolean = False

#Region "Thread getGouts"

    ''' <summary>
    ''' Runs GetGouts off the UI thread so the form can show its progress panel while the scoring
    ''' runs; Load calls this once.
    ''' </summary>
    Private Sub GetGouts_thread()
        Dim t As New Thread(AddressOf GetGouts)
        t.Priority = ThreadPriority.Highest
        t.Start()
    End Sub

    ''' <summary>
    ''' Genre filter shared by every pass in GetGouts: a film with one of these genre texts is not
    ''' counted as watched or unwatched, feeds no preference and is never scored. The match is on
    ''' the exact text.
    ''' </summary>
    Private Function IsGenreValid(ByVal mFilm As Film) As Boolean
        Return mFilm.Genre <> "Films non triés" And _
        mFilm.Genre <> "Films à ne pas revoir" And _
        mFilm.Genre <> "Films que je n'aime pas" And _
        mFilm.Genre <> "Films inconnus" And _
        mFilm.Genre <> "Films inconnus" And _
        mFilm.Genre <> "Genre inconnu"
    End Function

    ''' <summary>
    ''' Linear search comparing the row's tooltip, which GetGouts sets to the film path, with each
    ''' film's Path; the first match wins, and Nothing is returned when no path matches.
    ''' </summary>
    Public Function GetFilmForListViewItem(ByVal itemFilm As ListViewItem) As Film
        For Each f In allFilms
            If f.Path = itemFilm.ToolTipText Then Return f
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Each preference category is built in the same three passes: collect distinct values from
    ''' watched films, count them in an array parallel to that value list, then store
    ''' "value|percent" strings where percent is measured against the category's largest count.
    ''' </summary>
    Private Sub GetGouts()
        'système de pourcentage
        Dim genresArray As New Collections.ObjectModel.Collection(Of String)
        Dim acteurArray As New Collections.ObjectModel.Collection(Of String)
        Dim dateArray As New Collections.ObjectModel.Collection(Of String)
        Dim realisateurArray As New Collections.ObjectModel.Collection(Of String)

        Dim genresPourcentageArray As New Collections.ObjectModel.Collection(Of String)
        Dim actorsPourcentageArray As New Collections.ObjectModel.Collection(Of String)
        Dim datePourcentageArray As New Collections.ObjectModel.Collection(Of String)
        Dim realisateurPourcentageArray As New Collections.ObjectModel.Collection(Of String)


        Dim filmVuCount As Integer = 0
        Dim filmNonVUCount As Integer = 0
        ' The items found are added to the list on the UI thread, with the results panel.
        Dim itemsTrouves As New List(Of ListViewItem)

        Try
            ' The delay grows with the collection: 200 films wait 1000 + 200 × 9 = 2800 ms before
            ' any work starts; an interrupted sleep is swallowed and the work goes on.
            Thread.Sleep(1000 + allFilms.Count * 9)
        Catch ex As Exception

        End Try
        ' Only films passing the genre filter are counted, so both totals ignore the excluded
        ' genres; filmVuCount also drives the under-50 warning at the end.
        For Each f As Film In allFilms
            If Not IsGenreValid(f) Then Continue For
            If f.EtatLecture = Film.ETAT_LECTURE_VU Then
                filmVuCount = filmVuCount + 1
            Else
                filmNonVUCount = filmNonVUCount + 1
            End If
        Next


        ' Both exits happen before any row exists, so the Close inside the message methods raises
        ' FormClosing with no checked items and no prompt.
        If filmVuCount = 0 Then 'aucun film vu
            Try
                Me.Invoke(New MethodInvoker(AddressOf ShowMessageNoFilmVuFound))
            Catch ex As Exception
            End Try

            Exit Sub
        ElseIf filmNonVUCount = 0 Then
            'all films are marked vu
            Try
                Me.Invoke(New MethodInvoker(AddressOf ShowMessageAllFilmsVu))
            Catch ex As Exception
            End Try

            Exit Sub
        End If

        For Each f As Film In allFilms

            If Not IsGenreValid(f) Then Continue For
            If f.EtatLecture <> Film.ETAT_LECTURE_VU Then Continue For


            ' Distinct genres are kept in first-seen order; each position here is the index of its
            ' counter in outilsvaleur.
            If Not genresArray.Contains(f.Genre) Then
                genresArray.Add(f.Genre)
            End If
        Next

        ' Reaching this line means filmVuCount > 0, so at least one genre exists and
        ' outilsvaleur.Max has a value to return.
        Dim outilsvaleur(genresArray.Count - 1) As Integer
        For Each f As Film In allFilms
            If Not IsGenreValid(f) Then Continue For
            If f.EtatLecture <> Film.ETAT_LECTURE_VU Then Continue For

            ' Every genre met here was added in the previous pass under the same filters, so
            ' IndexOf always finds it.
            outilsvaleur(Array.IndexOf(genresArray.ToArray, f.Genre)) = outilsvaleur(Array.IndexOf(genresArray.ToArray, f.Genre)) + 1
        Next

        ' Percent is relative to the most-watched genre, not to the total: counts 6 and 3 become
        ' 100 and 50. Math.Round rounds halves to even, so a count of 1 against a max of 8 gives
        ' 12.5, stored as 12.
        Dim maxGenre As Integer = outilsvaleur.Max
        For s As Integer = 0 To outilsvaleur.Count - 1 Step 1
            Dim i As Integer = outilsvaleur(s)
            'calculons maintenant le pourcentage:
            'x     ->  100%
            'maxActeur   ->     x    = maxActeur*100/100 = x

            'x     ->  y%
            'maxActeur ->  i   = i*y/maxActeur%

            Dim y As Double = Math.Round(i / maxGenre * 100, 0)
            ' Stored as "genre|percent"; the scoring loop finds an entry by a substring test and
            ' reads the number after the bar.
            genresPourcentageArray.Add(genresArray(s) & "|" & y)

        Next

        For Each f As Film In allFilms
            If Not IsGenreValid(f) Then Continue For
            If f.EtatLecture <> Film.ETAT_LECTURE_VU Then Continue For
            ' Directors recorded as "inconnu" are skipped in both the collecting and counting
            ' passes, which keeps the value list and counter array aligned.
            If f.Realisateur = "inconnu" Then Continue For
            If realisateurArray.Contains(f.Realisateur) Then Continue For
            realisateurArray.Add(f.Realisateur)
        Next

        Dim enoaRealisateur(realisateurArray.Count - 1) As Integer
        For Each f As Film In allFilms
            If Not IsGenreValid(f) Then Continue For
            If f.EtatLecture <> Film.ETAT_LECTURE_VU Then Continue For
            If f.Realisateur = "inconnu" Then Continue For

            enoaRealisateur(Array.IndexOf(realisateurArray.ToArray, f.Realisateur)) = enoaRealisateur(Array.IndexOf(realisateurArray.ToArray, f.Realisateur)) + 1
        Next


        ' Every watched film may have an unknown director, leaving the array empty; the maximum
        ' then falls back to 0 and the loop below does not run, so nothing is divided by zero.
        Dim maxRealisateur As Integer = If(enoaRealisateur.Length > 0, enoaRealisateur.Max, 0)
        For s As Integer = 0 To enoaRealisateur.Count - 1 Step 1
            Dim i As Integer = enoaRealisateur(s)
            'calculons maintenant le pourcentage:
            'x     ->  100%
            'maxActeur   ->     x    = maxActeur*100/100 = x

            'x     ->  y%
            'maxActeur ->  i   = i*y/maxActeur%

            Dim y As Double = Math.Round(i / maxRealisateur * 100, 0)
            realisateurPourcentageArray.Add(realisateurArray(s) & "|" & y)

        Next

        For Each f As Film In allFilms
            If Not IsGenreValid(f) Then Continue For
            If f.EtatLecture <> Film.ETAT_LECTURE_VU Then Continue For
            If f.Acteurs = "inconnu" Then Continue For

            ' Actors come from a comma-separated field; each piece is used exactly as split,
            ' spaces included, both here and in the counting and scoring passes.
            For Each a As String In f.Acteurs.Split(","c)
                If acteurArray.Contains(a) Then Continue For
                acteurArray.Add(a)
            Next
        Next


        Dim enoaActeur(acteurArray.Count - 1) As Integer
        For Each f As Film In allFilms
            If Not IsGenreValid(f) Then Continue For
            If f.EtatLecture <> Film.ETAT_LECTURE_VU Then Continue For
            If f.Acteurs = "inconnu" Then Continue For

            For Each a As String In f.Acteurs.Split(","c)
                ' A name listed twice in one film's field is counted twice for that film.
                enoaActeur(Array.IndexOf(acteurArray.ToArray, a)) = enoaActeur(Array.IndexOf(acteurArray.ToArray, a)) + 1
            Next
        Next

        Dim max As Integer = If(enoaActeur.Length > 0, enoaActeur.Max, 0)
        For s As Integer = 0 To enoaActeur.Count - 1 Step 1
            Dim i As Integer = enoaActeur(s)
            'calculons maintenant le pourcentage:
            'x     ->  100%
            'maxActeur   ->     x    = maxActeur*100/100 = x

            'x     ->  y%
            'maxActeur ->  i   = i*y/maxActeur%

            Dim y As Double = Math.Round(i / max * 100, 0)
            actorsPourcentageArray.Add(acteurArray(s) & "|" & y)

        Next
        'find all dates possible:
        For Each f As Film In allFilms
            If Not IsGenreValid(f) Then Continue For
            If f.EtatLecture <> Film.ETAT_LECTURE_VU Then Continue For
            ' Release dates are grouped by their exact text and go through the same collect, count
            ' and percent passes as directors.
            If f.DateDeSortie = "inconnu" Then Continue For
            If dateArray.Contains(f.DateDeSortie) Then Continue For
            dateArray.Add(f.DateDeSortie)
        Next

        Dim en As Integer() = New Integer(dateArray.Count - 1) {}

        'find value for date
        For Each f As Film In allFilms
            If Not IsGenreValid(f) Then Continue For
            If f.EtatLecture <> Film.ETAT_LECTURE_VU Then Continue For
            If f.DateDeSortie = "inconnu" Then Continue For

            en(Array.IndexOf(dateArray.ToArray, f.DateDeSortie)) = en(Array.IndexOf(dateArray.ToArray, f.DateDeSortie)) + 1
        Next

        ' Same empty-array fallback as for directors: when all watched dates are unknown the loop
        ' below never runs.
        Dim MAXDATE As Integer = If(en.Length > 0, en.Max, 0)
        For s As Integer = 0 To en.Count - 1 Step 1
            Dim i As Integer = en(s)
            'calculons maintenant le pourcentage:
            'x     ->  100%
            'maxActeur   ->     x    = maxActeur*100/100 = x

            'x     ->  y%
            'maxActeur ->  i   = i*y/maxActeur%

            Dim y As Double = Math.Round(i / MAXDATE * 100, 0)
            datePourcentageArray.Add(dateArray(s) & "|" & y)

        Next


        'conclusions des résultats des préférences apprises des films
        For Each f As Film In allFilms
            ' Scoring pass over unwatched films only. The genre can add up to 80 points, each
            ' matching actor up to 80, the director up to 40 and the date up to 50, with a flat 90
            ' for a favourite.
            If Not IsGenreValid(f) Then Continue For
            If f.EtatLecture = Film.ETAT_LECTURE_VU Then Continue For

            Dim raisonJaiAime As String = ""
            Dim totalPoint As Double = 0

            'verify genre
            For Each s As String In genresPourcentageArray
                ' Contains is a substring test against the whole "value|percent" entry, and the
                ' first entry that passes supplies the points.
                If Not s.Contains(f.Genre) Then Continue For
                Dim points As Double = CDbl(s.Split("|"c)(1))
                ' A genre at 50 percent adds Math.Round(80 × 0.5) = 40 points.
                totalPoint = totalPoint + Math.Round(80 * (points / 100))
                raisonJaiAime = raisonJaiAime & "genre, "
                Exit For
            Next

            'verify actor
            For Each a As String In f.Acteurs.Split(","c)
                For Each s As String In actorsPourcentageArray
                    If Not s.Contains(a) Then Continue For
                    Dim points As Double = CDbl(s.Split("|"c)(1))
                    totalPoint = totalPoint + Math.Round(80 * (points / 100))
                    raisonJaiAime = raisonJaiAime & "acteur, "
                    Exit For
                Next
            Next
            ' The longest run is replaced first: four matches become "3 acteurs, 1 acteur, ", and
            ' the plural "acteurs, " does not contain "acteur, ", so the later replacements leave
            ' it alone.
            raisonJaiAime = raisonJaiAime.Replace("acteur, acteur, acteur, ", "3 acteurs, ")
            raisonJaiAime = raisonJaiAime.Replace("acteur, acteur, ", "2 acteurs, ")
            raisonJaiAime = raisonJaiAime.Replace("acteur, ", "1 acteur, ")

            'verify director
            For Each r As String In realisateurPourcentageArray
                If Not r.Contains(f.Realisateur) Then Continue For
                Dim points As Double = CDbl(r.Split("|"c)(1))
                totalPoint = totalPoint + Math.Round(40 * (points / 100))
                raisonJaiAime = raisonJaiAime & "réalisateur, "
                Exit For
            Next

            'verify date
            For Each d As String In datePourcentageArray
                If Not d.Contains(f.DateDeSortie) Then Continue For
                Dim points As Double = CDbl(d.Split("|"c)(1))
                totalPoint = totalPoint + Math.Round(50 * (points / 100))
                raisonJaiAime = raisonJaiAime & "date, "
                Exit For
            Next
            If f.Favoris Then
                totalPoint = totalPoint + 90
                raisonJaiAime = raisonJaiAime & "favoris, "
            End If

            ' A film that matched nothing and is not a favourite stops here; the cap of 99 is
            ' applied before the rating adjustment and again after it.
            If totalPoint <= 0 Then Continue For
            totalPoint = Math.Round(totalPoint, 0)
            If totalPoint > 99 Then totalPoint = 99

            If totalPoint > 0 Then
                Dim note As Integer
                ' A user note of 0 falls back to NoteAllocine; a note outside 1 to 5 changes
                ' neither the score nor the reason text.
                If f.NoteUser = 0 Then
                    note = f.NoteAllocine
                Else
                    note = f.NoteUser
                End If

                ' Example: a total capped at 99 with note 1 drops to 59; 40 points with note 2
                ' becomes 20; 80 points with note 5 becomes 120 and is capped to 99 below.
                Select Case note

                    Case 1
                        totalPoint = totalPoint - 40
                        raisonJaiAime = raisonJaiAime & "mais très mauvaise note"
                    Case 2
                        totalPoint = totalPoint - 20
                        raisonJaiAime = raisonJaiAime & "mais mauvaise note"
                    Case 3
                        raisonJaiAime = raisonJaiAime & "bonne note"
                    Case 4
                        totalPoint = totalPoint + 20
                        raisonJaiAime = raisonJaiAime & "très bonne note"
                    Case 5
                        totalPoint = totalPoint + 40
                        raisonJaiAime = raisonJaiAime & "excellente note"
                End Select
            End If

            ' The penalties can bring a film to zero or below, which drops it from the results.
            If totalPoint <= 0 Then Continue For
            totalPoint = Math.Round(totalPoint, 0)
            If totalPoint > 99 Then totalPoint = 99

            raisonJaiAime = Functions.MajusculeDebut(raisonJaiAime)

            'ajout dans la listView:
            Dim Item As New Windows.Forms.ListViewItem

            Dim nomDuFilm As String
            If f.NomAllocine <> "inconnu" Then
                nomDuFilm = f.NomAllocine
            Else
                nomDuFilm = f.NomFichier
            End If
            ' Scores under 10 get a leading zero, so 7 shows as "  07%" next to "  42%", and the
            ' text column always shows two digits.
            If totalPoint < 10 Then
                Item.Text = "  0" & Math.Round(totalPoint, 0) & "%"
            Else
                Item.Text = "  " & Math.Round(totalPoint, 0) & "%"
            End If
            ' Index 0 is the only image Load puts in the list.
            Item.ImageIndex = 0
            ' The path is the link from this row back to its Film for GetFilmForListViewItem; the
            ' hover preview and the closing selection both depend on it.
            Item.ToolTipText = f.Path
            Item.SubItems.Add(nomDuFilm)
            Item.SubItems.Add(raisonJaiAime)

            ' Five colour bands run from red up to green; only scores above 45 start checked, and
            ' checked rows are what FormClosing offers to show.
            If totalPoint <= 15 Then
                Item.ForeColor = Color.FromArgb(225, 0, 25)
                Item.Checked = False
            ElseIf totalPoint > 15 And totalPoint <= 30 Then
                Item.ForeColor = Color.FromArgb(244, 79, 25)
                Item.Checked = False
            ElseIf totalPoint > 30 And totalPoint <= 45 Then
                Item.ForeColor = Color.FromArgb(232, 142, 0)
                Item.Checked = False
            ElseIf totalPoint > 45 And totalPoint <= 60 Then
                Item.ForeColor = Color.FromArgb(114, 135, 26)
                Item.Checked = True
            ElseIf totalPoint > 60 Then
                Item.ForeColor = Color.FromArgb(3, 96, 27)
                Item.Checked = True
            End If

            itemsTrouves.Add(Item)
        Next

        ' No row here means every unwatched film in a counted genre scored zero or below.
        If itemsTrouves.Count = 0 Then
            'aucun film trouvé par DivX Mentalist

            Try
                Me.Invoke(New MethodInvoker(AddressOf ShowMessageNoFilmFound))
            Catch ex As Exception

            End Try

            Exit Sub
        End If


        ' la barre de progression disparait et la listview prend la place
        Try
            ' The rows are added in a single AddRange on the UI thread, then the window grows from
            ' the 260 set in Load to 547 and is recentred. An exception from Invoke, for example
            ' once the window no longer exists, is discarded.
            Me.Invoke(New MethodInvoker(Sub()
                                            LV_FilmsPourcentage.Items.AddRange(itemsTrouves.ToArray())
                                            P_SearchInProgress.Visible = False
                                            Me.Height = 547
                                            'je suis obligé de recentrer la form
                                            CenterToScreen()
                                        End Sub))
        Catch ex As Exception
        End Try

        ' This warning comes after the results are shown, and ShowMessageNotEnoughFilmVu leaves
        ' the form open.
        If filmVuCount < 50 Then
            'pas asser de film vu --> selection non representative
            Try
                Me.Invoke(New MethodInvoker(AddressOf ShowMessageNotEnoughFilmVu))
            Catch ex As Exception

            End Try
        End If
    End Sub

    Private Sub ShowMessageNotEnoughFilmVu()
        If isClosed Then Exit Sub
        MessageBox.Show("Attention: vous avez regardé moins de 50 films." & vbNewLine &
                        "Les résultats de DivX Mentalist ne sont pas représentatif.", " ", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub ShowMessageAllFilmsVu()
        If isClosed Then Exit Sub

        ' The form is made invisible while the message box is up and then closed; no row exists
        ' yet, so FormClosing asks nothing.
        Me.Opacity = 0

        MessageBox.Show("DivX Mentalist ne peut pas vous proposez de films:" & vbNewLine &
                        "Vous avez regardé tous vos films !",
                        " ", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Me.Close()
    End Sub
    Private Sub ShowMessageNoFilmFound()
        If isClosed Then Exit Sub

        Me.Opacity = 0
        MessageBox.Show("DivX Mentalist n'a trouvé aucun film que vous aimeriez voir !", " ", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Me.Close()
    End Sub

    Private Sub ShowMessageNoFilmVuFound()
        If isClosed Then Exit Sub

        Me.Opacity = 0

        MessageBox.Show("DivX Mentalist ne peut pas trouver vos goûts:" & vbNewLine &
                        "Vous n'avez regardé aucun film connu !",
                        " ", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Me.Close()
    End Sub

#End Region

    ''' <summary>
    ''' The form starts at its small progress height and is centred before the worker starts, so the
    ''' list area stays hidden until results arrive.
    ''' </summary>
    Private Sub DivXMentalist_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' GetGouts, running on its own thread, changes LV_FilmsPourcentage through Invoke; the
        ' check stays off, as in the other windows.
        Windows.Forms.Control.CheckForIllegalCrossThreadCalls = False

        ' CREATION LISTE IMAGE:
        Dim listImages As New Windows.Forms.ImageList
        listImages.Images.Add(My.Resources.infoBig)

        listImages.ColorDepth = ColorDepth.Depth32Bit
        listImages.ImageSize = New Size(18, 18)

        LV_FilmsPourcentage.SmallImageList = listImages
        LV_FilmsPourcentage.LargeImageList = listImages
        Me.Height = 260
        CenterToScreen()
        GetGouts_thread()
    End Sub


    ''' <summary>
    ''' Cancel keeps the form open, Yes copies each checked row's film into searchFilmsResults, and
    ''' No closes without copying; with no checked row the form closes without asking.
    ''' </summary>
    Private Sub DivXMentalist_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If LV_FilmsPourcentage.CheckedItems.Count = 0 Then
            'nothing
        Else
            Dim x As DialogResult = MessageBox.Show("Voulez-vous afficher les films cochés dans DivX Manager ?",
                                                    " ", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question,
                                                    MessageBoxDefaultButton.Button1)
            If x = Windows.Forms.DialogResult.Cancel Then
                e.Cancel = True
            ElseIf x = Windows.Forms.DialogResult.Yes Then
                For Each item As ListViewItem In LV_FilmsPourcentage.CheckedItems
                    Dim f As Film = GetFilmForListViewItem(item)
                    searchFilmsResults.Add(f)
                Next
            End If
        End If

    End Sub

    Private Sub DivXMentalist_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        isClosed = True
    End Sub

    Private Sub LV_FilmsPourcentage_ItemMouseHover(ByVal sender As Object, ByVal e As System.Windows.Forms.ListViewItemMouseHoverEventArgs) Handles LV_FilmsPourcentage.ItemMouseHover
        ' Each hover event opens a new InformationRapideFilm window for the film behind the row.
        Dim i As New InformationRapideFilm(GetFilmForListViewItem(e.Item))
        i.Show()
    End Sub

End Class
