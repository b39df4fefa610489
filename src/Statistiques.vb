Imports System.Collections.ObjectModel

Public Class Statistiques

    ''' <summary>
    ''' This one is never shown. Until GetStatistiques_thread replaces it, Created stays False and
    ''' the wait in GetStatistiques keeps looping.
    ''' </summary>
    Private pd_wait As New ProgressDialog("")
    Public UserWantToSearch_InformationManquantes As Boolean = False 'Pour savoir si l'utilisateur souhaite la liste des films ayant des infos manquantes.

    'Cette function va chercher l'état de lecture de tous les films, et les afficher de manière graphique.
    Public Sub GetEtatLecture()
        Dim Dessin As New Bitmap(220, 220)
        Dim DessinFond As New Bitmap(My.Resources.FondFromage, 220, 220) : DessinFond.MakeTransparent()
        Dim G_Dessin As Graphics
        Dim Xx As Integer
        Dim Yy As Integer
        Dim CentreX As Integer = 110
        Dim CentreY As Integer = 110
        Dim PenLigne As Pen
        Dim AngleActuel As Double
        ' Row 0 holds state 1, row 1 state 2, row 2 state 3, and row 3 state 0 and any other
        ' value. Column 1 is the count and column 0 the end angle in degrees.
        Dim EtatLecture_Array(4, 2) As Double
        Dim NbFilms As Integer = DivXManager.films.Count

        G_Dessin = Graphics.FromImage(Dessin)

        'Pour chaque film, on ajoute son état de lecture.
        For Each LeFilm As Film In DivXManager.films
            Select Case LeFilm.EtatLecture
                Case 1
                    EtatLecture_Array(0, 1) += 1
                Case 2
                    EtatLecture_Array(1, 1) += 1
                Case 3
                    EtatLecture_Array(2, 1) += 1
                Case 0
                    EtatLecture_Array(3, 1) += 1
                Case Else
                    EtatLecture_Array(3, 1) += 1
            End Select
        Next

        'Calcul des angles
        EtatLecture_Array(0, 0) = EtatLecture_Array(0, 1) / NbFilms * 360
        ' Angles are cumulative end points. With 10 films, 4 in row 0 and 3 in row 1, the slices
        ' end at 144 and 252 degrees. Every film falls in a row, so the last slice ends at 360.
        EtatLecture_Array(1, 0) = EtatLecture_Array(1, 1) / NbFilms * 360 + EtatLecture_Array(0, 0)
        EtatLecture_Array(2, 0) = EtatLecture_Array(2, 1) / NbFilms * 360 + EtatLecture_Array(1, 0)
        EtatLecture_Array(3, 0) = EtatLecture_Array(3, 1) / NbFilms * 360 + EtatLecture_Array(2, 0)

        AngleActuel = 0
        'Création du dessin.
        For Compteur = 0 To 3
            ' Pen colours match the legend dots in the designer: green, orange, gray, blue.
            Select Case Compteur
                Case 0
                    PenLigne = Pens.Green
                Case 1
                    PenLigne = Pens.Orange
                Case 2
                    PenLigne = Pens.DarkGray
                Case 3
                    PenLigne = Pens.RoyalBlue
                Case Else
                    PenLigne = Pens.Black
            End Select

            'calcule l'agle actuel. Rien n'est dit à cette endroit.
            If AngleActuel <> EtatLecture_Array(Compteur, 0) Then
                ' One radius is drawn every 0.005 degree, 72,000 lines for a full circle, so the
                ' slice fills without gaps at the rim.
                For Angle = AngleActuel To EtatLecture_Array(Compteur, 0) Step 0.005
                    ' 0.0174532925199433 is pi / 180. Angle 0 points right and grows clockwise,
                    ' since screen Y grows downward. The radius is 110 - 4 = 106 inside the 220
                    ' pixel bitmap.
                    Yy = CInt(((Math.Sin((Angle) * 0.0174532925199433)) * (CentreY - 4)) + CentreY)
                    Xx = CInt(((Math.Cos((Angle) * 0.0174532925199433)) * (CentreX - 4)) + CentreX)
                    G_Dessin.DrawLine(PenLigne, CentreX, CentreY, Xx, Yy)
                Next Angle
            End If
            AngleActuel = EtatLecture_Array(Compteur, 0)
        Next Compteur

        ' The overlay is drawn last so it sits over the slice edges.
        G_Dessin.DrawImage(DessinFond, -1, -1, DessinFond.Width, DessinFond.Height)
        G_Dessin.Dispose() : DessinFond.Dispose()
        ' The 220 pixel bitmap is zoomed down to fit the 143 pixel panel.
        P_Dessin.BackgroundImage = Dessin

        ' 360 degrees is 100 %, so a slice's width divided by 3.6 is its share: 144 / 3.6 = 40 %.
        L_NbDivXVert.Text = "Films déjà vus: " & EtatLecture_Array(0, 1) & " soit " & Math.Round((EtatLecture_Array(0, 0) / 3.6), 1) & "%"
        L_NbDivXOrange.Text = "Films commencés: " & EtatLecture_Array(1, 1) & " soit " & Math.Round(((EtatLecture_Array(1, 0) - EtatLecture_Array(0, 0)) / 3.6), 1) & "%"
        L_NbDivXRouge.Text = "Films jamais vus: " & EtatLecture_Array(2, 1) & " soit " & Math.Round(((EtatLecture_Array(2, 0) - EtatLecture_Array(1, 0)) / 3.6), 1) & "%"
        L_NbDivXBleu.Text = "Films à revoir absolument: " & EtatLecture_Array(3, 1) & " soit " & Math.Round(((EtatLecture_Array(3, 0) - EtatLecture_Array(2, 0)) / 3.6), 1) & "%"

    End Sub

    'Cette function va chercher l'état des informations de tous les films, et les afficher de manière graphique.
    Public Sub GetEtatRechercheInformations()
        Dim Dessin As New Bitmap(220, 220)
        Dim DessinFond As New Bitmap(My.Resources.FondFromage, 220, 220) : DessinFond.MakeTransparent()
        Dim G_Dessin As Graphics
        Dim Xx As Integer
        Dim Yy As Integer
        Dim CentreX As Integer = 110
        Dim CentreY As Integer = 110
        Dim PenLigne As Pen
        Dim AngleActuel As Double
        ' Unlike the reading chart, column 0 holds the count and column 1 the end angle. Status
        ' values other than 0, 1 and 2 are counted nowhere, so the slices can then end short of
        ' 360.
        Dim InformationStatus_Array(3, 2) As Double
        Dim NbFilms As Integer = DivXManager.films.Count

        G_Dessin = Graphics.FromImage(Dessin)

        'Pour chaque film, on ajoute l'état de ses informations.
        For Each LeFilm As Film In DivXManager.films
            Select Case LeFilm.GetInformationsStatus
                Case 0              'Le film a des informations complètes.
                    InformationStatus_Array(0, 0) += 1
                Case 1              'Certaines infos sont manquantes.
                    InformationStatus_Array(1, 0) += 1
                Case 2              'Le film n'a aucunes informations
                    InformationStatus_Array(2, 0) += 1
            End Select
        Next

        'Calcul des angles
        InformationStatus_Array(0, 1) = InformationStatus_Array(0, 0) / NbFilms * 360
        InformationStatus_Array(1, 1) = InformationStatus_Array(1, 0) / NbFilms * 360 + InformationStatus_Array(0, 1)
        InformationStatus_Array(2, 1) = InformationStatus_Array(2, 0) / NbFilms * 360 + InformationStatus_Array(1, 1)

        AngleActuel = 0
        'Création du dessin.
        For Compteur = 0 To 2
            Select Case Compteur
                Case 0
                    PenLigne = Pens.Green
                Case 1
                    PenLigne = Pens.Orange
                Case 2
                    PenLigne = Pens.Red
                Case Else
                    PenLigne = Pens.Black
            End Select

            'calcule l'agle actuel. Rien n'est dit à cette endroit.
            If AngleActuel <> InformationStatus_Array(Compteur, 1) Then
                For Angle = AngleActuel To InformationStatus_Array(Compteur, 1) Step 0.005
                    Yy = CInt(((Math.Sin((Angle) * 0.0174532925199433)) * (CentreY - 4)) + CentreY)
                    Xx = CInt(((Math.Cos((Angle) * 0.0174532925199433)) * (CentreX - 4)) + CentreX)
                    G_Dessin.DrawLine(PenLigne, CentreX, CentreY, Xx, Yy)
                Next Angle
            End If
            AngleActuel = InformationStatus_Array(Compteur, 1)
        Next Compteur

        G_Dessin.DrawImage(DessinFond, -1, -1, DessinFond.Width, DessinFond.Height)
        G_Dessin.Dispose() : DessinFond.Dispose()
        P_DessinInformation.BackgroundImage = Dessin


        L_InfoComplete.Text = "Films avec des informations complètes: " & InformationStatus_Array(0, 0) & " soit " & Math.Round((InformationStatus_Array(0, 1) / 3.6), 1) & "%"
        L_InfosManquante.Text = "Films avec des informations manquantes: " & InformationStatus_Array(1, 0) & " soit " & Math.Round(((InformationStatus_Array(1, 1) - InformationStatus_Array(0, 1)) / 3.6), 1) & "%"
        L_AucuneInfo.Text = "Films n'ayant aucune information: " & InformationStatus_Array(2, 0) & " soit " & Math.Round(((InformationStatus_Array(2, 1) - InformationStatus_Array(1, 1)) / 3.6), 1) & "%"

        'Si des informations manquent, on propose à l'utilisateur de les voir, et de compléter leur ces informations sur Internet.
        If InformationStatus_Array(1, 0) > 0 Or InformationStatus_Array(2, 0) > 0 Then
            ' The link appears only when at least one film lacks some or all of its information.
            P_AideRI.Visible = True : L_AideRI.Visible = True
        Else
            P_AideRI.Visible = False : L_AideRI.Visible = False
        End If

    End Sub

    'Récupère les centres d'intérêts
    Public Sub GetGouts()

        ' Each name list and its count list share indexes; every Add to one is paired with an Add
        ' to the other.
        Dim Array_Acteurs As New ArrayList
        Array_Acteurs.Clear()
        Dim Array_NbFilmsParActeurs As New ArrayList
        Array_NbFilmsParActeurs.Clear()
        Dim Array_Realisateurs As New ArrayList
        Array_Realisateurs.Clear()
        Dim Array_NbFilmsParRealisateur As New ArrayList
        Array_NbFilmsParRealisateur.Clear()

        Dim AnneeTotal As UInteger = 0
        Dim NoteTotal As UInteger = 0
        Dim NbAnnees As UInteger = 0
        Dim NbNote As UInteger = 0

        For Each LeFilm As Film In DivXManager.films

            'Récupère les acteurs préférés
            Dim Acteurs(2) As String
            Try
                Dim Ligne As String = LeFilm.Acteurs

                'On isole les trois premiers acteurs; le troisième garde la fin de la ligne.
                Acteurs = Ligne.Split(New String() {", "}, 3, StringSplitOptions.RemoveEmptyEntries)

                For Compteur As Integer = 0 To Acteurs.Length - 1
                    If Not Array_Acteurs.Contains(Acteurs(Compteur)) And Not Acteurs(Compteur).ToLower.Contains("inconnu") Then
                        Array_Acteurs.Add(Acteurs(Compteur))
                        Array_NbFilmsParActeurs.Add(1)
                    ElseIf Not Acteurs(Compteur).ToLower.Contains("inconnu") Then
                        ' A name containing "inconnu" is never added, so it is skipped here
                        ' and the other names of that film are still counted.
                        Array_NbFilmsParActeurs(Array_Acteurs.IndexOf(Acteurs(Compteur))) += 1
                    End If
                Next

            Catch ex As Exception

            End Try

            'Récupère les réalisateurs préférés.
            Try
                Dim Realisateur As String = LeFilm.Realisateur

                If Not Array_Realisateurs.Contains(Realisateur) And Not Realisateur.ToLower.Contains("inconnu") Then
                    Array_Realisateurs.Add(Realisateur)
                    Array_NbFilmsParRealisateur.Add(1)
                Else
                    Array_NbFilmsParRealisateur(Array_Realisateurs.IndexOf(Realisateur)) += 1
                End If

            Catch ex As Exception

            End Try

            'Pour chaque film, on incrémente l'année des films, for faire la moyenne par la suite
            Try
                ' A date that CUInt cannot convert throws before NbAnnees is counted, so that film
                ' stays out of both the sum and the count.
                AnneeTotal += CUInt(LeFilm.DateDeSortie)
                NbAnnees += 1
            Catch ex As Exception

            End Try

            'Note des films
            Try
                ' The user's own rating wins, and the site rating is used only when it is 0. A
                ' film with both at 0 is left out of the average.
                If LeFilm.NoteUser = 0 Then
                    If Not LeFilm.NoteAllocine = 0 Then
                        NoteTotal += LeFilm.NoteAllocine
                        NbNote += 1
                    End If
                Else
                    If Not LeFilm.NoteUser = 0 Then
                        NoteTotal += LeFilm.NoteUser
                        NbNote += 1
                    End If
                End If

            Catch ex As Exception

            End Try
        Next

        ' traitement des résultats
        If Array_Acteurs.Count > 0 Then
            Dim nb_films As Integer
            ' Each pass takes the highest count, lists that name, then sets its count to -1 so the
            ' next pass finds the next one. Ties go to the earliest name, a count of 1 is never
            ' listed, and 0 To 20 allows at most 21 names.
            For Compteur As Integer = 0 To 20      ' Normalement, 20 acteurs; pas plus
                ' Cherche l'acteur préféré (ayant tourné dans le plus de films)
                nb_films = (Array_NbFilmsParActeurs.ToArray).Max
                If nb_films <> -1 And nb_films > 1 Then      ' Si trouvé, on l'affiche.
                    CB_ActeursPreferer.Items.Add(Array_Acteurs(Array_NbFilmsParActeurs.IndexOf(nb_films)) & " (" & Array_NbFilmsParActeurs(Array_NbFilmsParActeurs.IndexOf(nb_films)) & " fois)")
                    Array_NbFilmsParActeurs(Array_NbFilmsParActeurs.IndexOf(nb_films)) = -1
                End If
            Next Compteur
        Else : CB_ActeursPreferer.Enabled = False           ' SINON, on désactive le combobox à acteurs
        End If

        If Array_Realisateurs.Count > 0 Then
            Dim nb_films As Integer
            ' Same selection as for actors, with at most 15 directors.
            For Compteur As Integer = 0 To 14      ' Normalement, 14 réalisateurs; pas plus
                ' Cherche le réalisateur préféré (ayant tourné dans le plus de films)
                nb_films = (Array_NbFilmsParRealisateur.ToArray).Max
                If nb_films <> -1 And nb_films > 1 Then      ' Si trouvé, on l'affiche.
                    CB_RealisateurPreferer.Items.Add(Array_Realisateurs(Array_NbFilmsParRealisateur.IndexOf(nb_films)) & " (" & Array_NbFilmsParRealisateur(Array_NbFilmsParRealisateur.IndexOf(nb_films)) & " fois)")
                    Array_NbFilmsParRealisateur(Array_NbFilmsParRealisateur.IndexOf(nb_films)) = -1
                End If
            Next Compteur
        Else : CB_RealisateurPreferer.Enabled = False
        End If

        'Rempli le label montrant l'année moyenne d'un film

        If Not AnneeTotal = 0 Then
            ' The text is appended to the designer caption, and the combo boxes are filled without
            ' clearing, so GetGouts must run once per form instance. Example: 1995 and 2005 give
            ' 2000.
            L_AnneMoyenne.Text &= Math.Round(AnneeTotal / NbAnnees, 0)
        Else : L_AnneMoyenne.Text &= "[Manque d'informations]"
        End If

        'Place les étoiles pour noter
        If Not NoteTotal = 0 Then
            ' Math.Round rounds halves to even: ratings 4 and 5 average 4.5 and give 4 stars.
            SetNotationPreferer(CInt(Math.Round(NoteTotal / NbNote, 0)))
        Else : SetNotationPreferer(0)
        End If

        'S'il n'y a pas d'acteur ou de réalisateur, on le signal à l'utilisateur.
        If CB_ActeursPreferer.Items.Count = 0 Then
            CB_ActeursPreferer.Items.Add("Aucun acteur préféré trouvé")
        End If
        CB_ActeursPreferer.SelectedIndex = 0
        If CB_RealisateurPreferer.Items.Count = 0 Then CB_RealisateurPreferer.Items.Add("Aucun réalisateur préféré trouvé")
        CB_RealisateurPreferer.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' All five stars are reset first. A Note of 1 to 5 fills that many, and any other value, 0
    ''' included, leaves none filled.
    ''' </summary>
    Public Sub SetNotationPreferer(ByVal Note As Integer)
        P_Note1.BackgroundImage = My.Resources.Etoile1
        P_Note2.BackgroundImage = My.Resources.Etoile1
        P_Note3.BackgroundImage = My.Resources.Etoile1
        P_Note4.BackgroundImage = My.Resources.Etoile1
        P_Note5.BackgroundImage = My.Resources.Etoile1
        Select Case Note - 1
            Case 0 : P_Note1.BackgroundImage = My.Resources.Etoile
            Case 1 : P_Note1.BackgroundImage = My.Resources.Etoile : P_Note2.BackgroundImage = My.Resources.Etoile
            Case 2 : P_Note1.BackgroundImage = My.Resources.Etoile : P_Note2.BackgroundImage = My.Resources.Etoile : P_Note3.BackgroundImage = My.Resources.Etoile
            Case 3 : P_Note1.BackgroundImage = My.Resources.Etoile : P_Note2.BackgroundImage = My.Resources.Etoile : P_Note3.BackgroundImage = My.Resources.Etoile : P_Note4.BackgroundImage = My.Resources.Etoile
            Case 4 : P_Note1.BackgroundImage = My.Resources.Etoile : P_Note2.BackgroundImage = My.Resources.Etoile : P_Note3.BackgroundImage = My.Resources.Etoile : P_Note4.BackgroundImage = My.Resources.Etoile : P_Note5.BackgroundImage = My.Resources.Etoile
        End Select
    End Sub
    Public Sub GetPlusGrosGenres()
        Dim DessinFond As New Bitmap(My.Resources.FondFromage, 220, 220) : DessinFond.MakeTransparent()
        Dim Dessin As New Bitmap(220, 220)
        Dim G_Dessin As Graphics = Graphics.FromImage(Dessin)
        Dim CentreX As Integer = 110
        Dim CentreY As Integer = 110
        Dim NbGenresInutiles As Integer
        Dim Yy As Integer
        Dim Xx As Integer
        Dim PenLigne As Pen
        Dim AngleActuel As Double
        ' Rows 0 to 3 are the four biggest genres and row 4 the rest. Column 1 is the count and
        ' column 0 the end angle.
        Dim GenresPref_Array(5, 2) As Double
        Dim NbFilms As Integer = DivXManager.films.Count
        Dim Array_LabelTexte As New Collection(Of Integer) ' Va permettre de savoir quel IndexOf correspond au Genre le plus regarder.
        Dim Array_LabelGenres As New Collection(Of String)
        Dim Compteur As Integer = 0 'Compteur dans la boucle pour les genres.


        'Reset des labels
        P_PlusGrosGenre1.Visible = False : P_PlusGrosGenre2.Visible = False : P_PlusGrosGenre3.Visible = False : P_PlusGrosGenre4.Visible = False : P_PlusGrosGenre5.Visible = False : L_PlusGrosGenre1.Visible = False : L_PlusGrosGenre2.Visible = False : L_PlusGrosGenre3.Visible = False : L_PlusGrosGenre4.Visible = False : L_PlusGrosGenre5.Visible = False

        'On parcoure chaque film. Si on trouve un nouveau genre, on l'ajoute.
        For Each LeFilm As Film In DivXManager.films
            If Not Array_LabelGenres.Contains(LeFilm.Genre) Then
                Array_LabelTexte.Add(1)
                Array_LabelGenres.Add(LeFilm.Genre)
            Else
                Array_LabelTexte.Item(Array_LabelGenres.IndexOf(LeFilm.Genre)) += 1
            End If
        Next

        ' on récupère les 4 genres les plus regardés.
        Dim ValeurMax As Integer = 0 'Va conténir la valeur du genre le plus préférer.
        Dim IndexMax As Integer = 0   'va continir l'indexof du genre le plus préférer.
        For C1 As Integer = 0 To 3
            ValeurMax = 0      ' on reset la valeure la plus grande
            IndexMax = 0
            ' on récupère le nb le plus grand
            For C2 As Integer = 0 To Array_LabelTexte.Count - 1
                ' Strictly greater keeps the first genre met when counts tie.
                If Array_LabelTexte(C2) > ValeurMax Then ValeurMax = Array_LabelTexte(C2) : IndexMax = C2
            Next
            ' With fewer than four genres the loop leaves early; the unused rows stay 0 and draw
            ' nothing.
            If ValeurMax = 0 Then Exit For      ' Si le nb le plus grand = 0 => on sort de la boucle
            ' on intègre le nb et le nom du genre à la légende
            Select Case C1
                Case 0
                    P_PlusGrosGenre1.Visible = True : L_PlusGrosGenre1.Visible = True
                    P_PlusGrosGenre1.BackgroundImage = My.Resources.BouttonGreen
                    L_PlusGrosGenre1.Text = Array_LabelGenres.Item(IndexMax) & " (" & ValeurMax & " films)"
                Case 1
                    P_PlusGrosGenre2.Visible = True : L_PlusGrosGenre2.Visible = True
                    P_PlusGrosGenre2.BackgroundImage = My.Resources.BouttonOrange
                    L_PlusGrosGenre2.Text = Array_LabelGenres.Item(IndexMax) & " (" & ValeurMax & " films)"
                Case 2
                    P_PlusGrosGenre3.Visible = True : L_PlusGrosGenre3.Visible = True
                    P_PlusGrosGenre3.BackgroundImage = My.Resources.BouttonRed
                    L_PlusGrosGenre3.Text = Array_LabelGenres.Item(IndexMax) & " (" & ValeurMax & " films)"
                Case 3
                    P_PlusGrosGenre4.Visible = True : L_PlusGrosGenre4.Visible = True
                    P_PlusGrosGenre4.BackgroundImage = My.Resources.BouttonBlue
                    L_PlusGrosGenre4.Text = Array_LabelGenres.Item(IndexMax) & " (" & ValeurMax & " films)"
            End Select
            GenresPref_Array(C1, 1) = ValeurMax      ' on met dans le tableau le nombre de films avec ce genre
            ' Zeroing the chosen count lets the next pass find the next biggest and keeps it out
            ' of the sum that follows.
            Array_LabelTexte.Item(IndexMax) = 0     ' - on reset ce nombre dans Array_LabelTexte
        Next
        ' What remains after the four passes is the films of every other genre.
        For Compte0 As Integer = 0 To Array_LabelTexte.Count - 1
            NbGenresInutiles += Array_LabelTexte.Item(Compte0)
        Next
        If NbGenresInutiles > 0 Then
            P_PlusGrosGenre5.Visible = True : L_PlusGrosGenre5.Visible = True
            P_PlusGrosGenre5.BackgroundImage = My.Resources.BouttonGray
            L_PlusGrosGenre5.Text = "Autre genres (" & NbGenresInutiles & " films)"
            GenresPref_Array(4, 1) = NbGenresInutiles
        End If

        ' Calcul des angles
        GenresPref_Array(0, 0) = (GenresPref_Array(0, 1) / NbFilms) * 360
        GenresPref_Array(1, 0) = (GenresPref_Array(1, 1) / NbFilms) * 360 + GenresPref_Array(0, 0)
        GenresPref_Array(2, 0) = (GenresPref_Array(2, 1) / NbFilms) * 360 + GenresPref_Array(1, 0)
        GenresPref_Array(3, 0) = (GenresPref_Array(3, 1) / NbFilms) * 360 + GenresPref_Array(2, 0)
        GenresPref_Array(4, 0) = (GenresPref_Array(4, 1) / NbFilms) * 360 + GenresPref_Array(3, 0)

        AngleActuel = 0

        'Place les couleurs avec la valeur de l'angle.
        For Compteur = 0 To 4
            Select Case Compteur
                Case 0 : PenLigne = Pens.Green
                Case 1 : PenLigne = Pens.Orange
                Case 2 : PenLigne = Pens.Red
                Case 3 : PenLigne = Pens.RoyalBlue
                Case 4 : PenLigne = Pens.DarkGray
                Case Else : PenLigne = Pens.Black
            End Select

            'calcule l'agle actuel. Rien n'est dit à cette endroit.
            If AngleActuel <> GenresPref_Array(Compteur, 0) Then
                For Angle = AngleActuel To GenresPref_Array(Compteur, 0) Step 0.005
                    ' Sine goes into Xx and cosine into Yy, but DrawLine reads them back as (Yy,
                    ' Xx). The end point is therefore still x = cos, y = sin, as in the other two
                    ' charts.
                    Xx = CInt(((Math.Sin((Angle) * 0.0174532925199433)) * (CentreY - 4)) + CentreY)
                    Yy = CInt(((Math.Cos((Angle) * 0.0174532925199433)) * (CentreX - 4)) + CentreX)
                    G_Dessin.DrawLine(PenLigne, CentreX, CentreY, Yy, Xx)
                Next Angle
            End If
            AngleActuel = GenresPref_Array(Compteur, 0)
        Next
        G_Dessin.DrawImage(DessinFond, -1, -1, DessinFond.Width, DessinFond.Height)
        G_Dessin.Dispose() : DessinFond.Dispose()
        P_DessinPlusGrosGenre.BackgroundImage = Dessin
    End Sub

    ''' <summary>
    ''' Runs on the worker thread. The four chart methods fill their controls, so they run on the
    ''' UI thread through the combo box's Invoke, which reaches that thread while Load waits in the
    ''' dialog (Mono runs the form's own Invoke on the calling thread until Load is over).
    ''' </summary>
    Private Sub GetStatistiques()
        CB_StatistiqueToDisplay.Invoke(New MethodInvoker(Sub()
                                                             GetEtatLecture()
                                                             GetEtatRechercheInformations()
                                                             GetGouts()
                                                             GetPlusGrosGenres()
                                                         End Sub))


        ' The worker starts before the real dialog replaces pd_wait and is shown. Waiting until it
        ' is Created means ForceClose is only called on the dialog that ShowDialog opened.
        While pd_wait Is Nothing Or Not pd_wait.Created
            Threading.Thread.Sleep(1)
        End While
        pd_wait.ForceClose()
    End Sub
    Private Sub GetStatistiques_thread()
        ' The thread starts first. ShowDialog then blocks Load until GetStatistiques closes the
        ' dialog, so the form opens with every chart already drawn.
        Dim th_GetListeRI As New Threading.Thread(AddressOf GetStatistiques)
        th_GetListeRI.Priority = Threading.ThreadPriority.Highest
        th_GetListeRI.Start()

        pd_wait = New ProgressDialog("Génération des statistiques en cours...")
        pd_wait.ShowDialog()
    End Sub
    ''' <summary>
    ''' CheckForIllegalCrossThreadCalls is Shared: turned off here, it stays off for every control
    ''' in the process.
    ''' </summary>
    Private Sub Statistiques_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Va permettre d'afficher l'avancement de l'actualisation des films
        Control.CheckForIllegalCrossThreadCalls = False
        CB_StatistiqueToDisplay.SelectedIndex = 0
        ' Reset on each load so the field is True only after the link was clicked.
        UserWantToSearch_InformationManquantes = False

        GetStatistiques_thread()
    End Sub
    Private Sub CB_StatistiqueToDisplay_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_StatistiqueToDisplay.SelectedIndexChanged
        ' Panel4 is never hidden. It sits at the same spot as the three containers and is added
        ' last, so it is behind them and is what shows when index 0 hides the others.
        P_EtatLecture.Visible = False
        P_ConteneurInformations.Visible = False
        P_ConteneurGouts.Visible = False
        P_ConteneurPlusGrosGenre.Visible = False
        Select Case CB_StatistiqueToDisplay.SelectedIndex
            Case 0 : P_EtatLecture.Visible = True
            Case 1 : P_ConteneurInformations.Visible = True
            Case 2 : P_ConteneurGouts.Visible = True
            Case 3 : P_ConteneurPlusGrosGenre.Visible = True
        End Select
    End Sub
    Private Sub L_AideRI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles L_AideRI.Click
        ' Set before Close so the field reads True once the form has closed.
        UserWantToSearch_InformationManquantes = True
        Me.Close()
    End Sub

End Class
