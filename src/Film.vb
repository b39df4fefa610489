''' <summary>
''' Represents one film of a collection and its stored record. The record is a line-per-field text
''' file at Var.DIRECTORY_DB_FILMS\&lt;collection UUID&gt;\&lt;film UUID&gt;.dll, and its images sit
''' in the image and jaquette directories under the same two UUIDs. The file constructor reads that
''' record by fixed line index, WriteInformationsInDB writes it back in the same order, and
''' CreateNewFilmDB seeds a new record with placeholder values, so all three must agree on the slot
''' layout. UpdateInformations_WithAlloCine fetches a film page and hands its HTML to a private
''' scraper, which fills fields section by section, each inside its own Try, then optionally saves
''' images and the record. The other members derive display text (rating, import age, summary), act
''' on the video file itself (hide, rename, delete) and clean file names into search queries.
''' </summary>
Public Class Film
	'Etats du film
    Public Const ETAT_LECTURE_A_REVOIR As Integer = 0
    Public Const ETAT_LECTURE_VU As Integer = 1
    Public Const ETAT_LECTURE_COMMENCE As Integer = 2
    Public Const ETAT_LECTURE_JAMAIS_VU As Integer = 3

    ''' <summary>
    ''' GetInformationsStatus returns the literals 0, 1 and 2 rather than these constants, so
    ''' changing a value here breaks comparisons such as the one in GetQuickInformations.
    ''' </summary>
    Public Const ETAT_INFORMATIONS_COMPLETE As Integer = 0
    Public Const ETAT_INFORMATIONS_INCOMPLETE As Integer = 1
    Public Const ETAT_INFORMATIONS_AUCUNE As Integer = 2

    ''' <summary>
    ''' Age buckets returned by GetDateImportation_HumanReadable; the comparisons are against these
    ''' exact strings, so renaming one changes what callers see and match.
    ''' </summary>
    Public Const DATE_IMPORTATION_AUJOURDHUI As String = "Aujourd'hui"
    Public Const DATE_IMPORTATION_HIER As String = "Hier"
    Public Const DATE_IMPORTATION_AVANT_HIER As String = "Avant hier"
    Public Const DATE_IMPORTATION_MOINS_CINQ_JOURS As String = "Moins de 5 jours"
    Public Const DATE_IMPORTATION_MOINS_UNE_SEMAINE As String = "Moins d'une semaine"
    Public Const DATE_IMPORTATION_MOINS_DEUX_SEMAINES As String = "Moins de 2 semaines"
    Public Const DATE_IMPORTATION_MOINS_TROIS_SEMAINES As String = "Moins de 3 semaines"
    Public Const DATE_IMPORTATION_MOINS_UN_MOIS As String = "Moins d'un mois"
    Public Const DATE_IMPORTATION_MOINS_DEUX_MOIS As String = "Moins de 2 mois"
    Public Const DATE_IMPORTATION_MOINS_QUATRE_MOIS As String = "Moins de 4 mois"
    Public Const DATE_IMPORTATION_MOINS_SIX_MOIS As String = "Moins de 6 mois"
    Public Const DATE_IMPORTATION_MOINS_UN_AN As String = "Moins d'un an"
    Public Const DATE_IMPORTATION_MOINS_DEUX_ANS As String = "Moins de 2 ans"
    Public Const DATE_IMPORTATION_MOINS_TROIS_ANS As String = "Moins de 3 ans"
    Public Const DATE_IMPORTATION_MOINS_QUATRE_ANS As String = "Moins de 4 ans"
    Public Const DATE_IMPORTATION_MOINS_CINQ_ANS As String = "Moins de 5 ans"
    Public Const DATE_IMPORTATION_PLUS_CINQ_ANS As String = "Plus de 5 ans"
    Public Const DATE_IMPORTATION_INCONNUE As String = "Date d'importation inconnue"

    ''' <summary>
    ''' Sentinel for any text field with no value; checks against it are exact, case-sensitive
    ''' string comparisons, except in the nationality scrape, which lowercases first.
    ''' </summary>
    Public Const VALUE_UNKNOWN As String = "inconnu"
    ''' <summary>
    ''' Genre vocabulary: the scraper keeps a scraped genre only if it matches an entry exactly.
    ''' "Films non triés" is the default for new records, "Genre inconnu" is set when the genre
    ''' scrape fails, and "Films inconnus" is set when the whole scrape yields nothing.
    ''' </summary>
    Public Shared ReadOnly AllGenreFilms() As String = New String() {"Films non triés", "Films à ne pas revoir", "Films à revoir absolument", "Films que j'aime sans plus", "Films que j'aime", "Films que je n'aime pas", "Films inconnus", "Action", "Animation", "Arts Martiaux", "Aventure", "Biopic", "Bollywood", "Classique", "Comédie", "Comédie dramatique", "Comédie musicale", "Concert", "Dessin animé", "Divers", "Documentaire", "Drame", "Epouvante-horreur", "Erotique", "Espionnage", "Famille", "Fantastique", "Genre inconnu", "Guerre", "Historique", "Humoriste", "Judiciaire", "Movie night", "Musical", "Opera", "Péplum", "Policier", "Romance", "Séries Américaines", "Série TV", "Série Françaises", "Série Policières", "Séries", "Science fiction", "Show", "Sport event", "Thriller", "Western"}

    ''' <summary>
    ''' UUID is taken from the record's file name up to its first dot, and UUID_CF from the name of
    ''' the folder holding it; together they locate every file belonging to this film.
    ''' </summary>
    Public UUID, UUID_CF As String 'Correspond au nom du fichier de la base de données. Il contient toutes les informations concernant ce film

    ''' <summary>
    ''' Path is the video file on disk (slot 0), and PathCollection is the collection folder (slot
    ''' 1).
    ''' </summary>
    Public Path, PathCollection As String
    Public EtatLecture As Integer

    ' ############################################################
    ' #### ICI ON COMMENCE LES INFORMATIONS DU FILM          #####
    Public NomAllocine, DateDeSortie As String
    Public Duree, Realisateur, Acteurs, Genre, Nationalite As String
    ''' <summary>
    ''' Zero means unknown; the scraper rounds and clamps any value it finds into 1..5.
    ''' </summary>
    Public NoteAllocine As Integer
    ''' <summary>
    ''' Zero means the user has not rated; any other value overrides NoteAllocine in
    ''' GetNotation_HumanReadable.
    ''' </summary>
    Public NoteUser As Integer

    ''' <summary>
    ''' Derived from Path on load and on rename; it is never written to the record.
    ''' </summary>
    Public NomFichier As String

    ''' <summary>
    ''' Kept in stored form, with line breaks encoded as the token "newline" and possibly HTML
    ''' entities and tags; read it through GetSynopsis so it is decoded.
    ''' </summary>
    Private Synopsis As String

    Public Recompense, DateDeSortieDVD, DateDeSortieBluRay As String
    ''' <summary>
    ''' Minimum age from the page's age notice; 0 means no restriction found.
    ''' </summary>
    Public PG As Integer
    ''' <summary>
    ''' Persisted flag only; HideInFolder sets the file attribute separately and does not touch this
    ''' field.
    ''' </summary>
    Public Hide As Boolean
    Public URLAllocine As String
    Public Favoris As Boolean

    ''' <summary>
    ''' Loads a record written by CreateNewFilmDB or WriteInformationsInDB. Slots 0 to 19 must
    ''' exist, and slots 2, 10, 11, 16 and 17 must parse with CInt/CBool; a missing file, a short
    ''' file or bad numeric text throws to the caller.
    ''' </summary>
    Public Sub New(ByVal pathFilmDB As String)
        Dim fichier As String = My.Computer.FileSystem.GetName(pathFilmDB)
        Dim reader() As String = System.IO.File.ReadAllLines(pathFilmDB)

        Me.UUID_CF = My.Computer.FileSystem.GetName(My.Computer.FileSystem.GetParentPath(pathFilmDB))
        ' Only the part before the first dot is kept, so "abc.dll" gives UUID "abc".
        Me.UUID = fichier.Split(".")(0)

        Me.Path = reader(0)
        Me.PathCollection = reader(1)
        EtatLecture = CInt(reader(2))


        Me.NomAllocine = reader(3)
        Me.DateDeSortie = reader(4)
        Me.Duree = reader(5)
        Me.Realisateur = reader(6)
        ' Actor names are stripped of markup on load, so the comma list used by GetActeur and
        ' GetQuickInformations holds plain names.
        Me.Acteurs = RemoveXMLTagsInString(reader(7))
        Me.Genre = reader(8)
        Me.Nationalite = reader(9)
        Me.NoteAllocine = CInt(reader(10))

        Me.NoteUser = CInt(reader(11))

        Me.Synopsis = reader(12)

        Me.Recompense = reader(13)
        Me.DateDeSortieDVD = reader(14)
        Me.DateDeSortieBluRay = reader(15)
        Me.PG = CInt(reader(16))
        Me.Hide = CBool(reader(17))

        Me.URLAllocine = reader(18)

        ' The display name comes from the video path; a trailing ".custom" suffix is cut off, so
        ' "Film.avi.custom" becomes "Film.avi".
        Me.NomFichier = My.Computer.FileSystem.GetName(Me.Path)
        If Me.NomFichier.EndsWith(".custom") Then
            Me.NomFichier = Me.NomFichier.Remove(Me.NomFichier.LastIndexOf(".custom"), Me.NomFichier.Length - Me.NomFichier.LastIndexOf(".custom"))
        End If

        ' Slot 19 must still exist, but its text is only parsed when isABoolean accepts it;
        ' anything else leaves Favoris False instead of throwing.
        If isABoolean(reader(19)) Then
            Me.Favoris = CBool(reader(19))
        Else
            Me.Favoris = False
        End If
    End Sub
    ''' <summary>
    ''' Builds an empty film with every text field at VALUE_UNKNOWN and every number at 0
    ''' (EtatLecture at -1), so GetInformationsStatus reports it as having no information (2).
    ''' </summary>
    Public Sub New()
        Me.UUID_CF = VALUE_UNKNOWN
        Me.UUID = VALUE_UNKNOWN
        Me.Path = VALUE_UNKNOWN
        Me.PathCollection = VALUE_UNKNOWN
        Me.EtatLecture = -1

        Me.NomAllocine = VALUE_UNKNOWN
        Me.DateDeSortie = VALUE_UNKNOWN
        Me.Duree = VALUE_UNKNOWN
        Me.Realisateur = VALUE_UNKNOWN
        Me.Acteurs = VALUE_UNKNOWN
        Me.Genre = VALUE_UNKNOWN
        Me.Nationalite = VALUE_UNKNOWN
        Me.NoteAllocine = 0
        Me.NoteUser = 0
        Me.Synopsis = VALUE_UNKNOWN

        Me.Recompense = VALUE_UNKNOWN
        Me.DateDeSortieDVD = VALUE_UNKNOWN
        Me.DateDeSortieBluRay = VALUE_UNKNOWN
        Me.PG = 0
        Me.Hide = False

        Me.URLAllocine = VALUE_UNKNOWN

        Me.Favoris = False
        Me.NomFichier = VALUE_UNKNOWN
    End Sub

    'On ecrit les informations du film dans la DB
    Public Shared Sub CreateNewFilmDB(ByVal pathFilm As String, ByVal CF As CollectionFilms)
        ' Slots 0 to 19 follow the layout the constructor reads; slots 20 to 30 stay unset and are
        ' ignored when loading.
        Dim Infos(30) As String

        Dim uuid_collection As String = CF.GetUUID

        Infos(0) = pathFilm
        Infos(1) = CF.GetPath
        ' The reading state is recovered from a legacy .dm file when one exists next to the video;
        ' otherwise it defaults to never seen.
        Infos(2) = TryToGetEtatLectureFromOldDivXManager(pathFilm)
        Infos(3) = VALUE_UNKNOWN
        Infos(4) = VALUE_UNKNOWN
        Infos(5) = VALUE_UNKNOWN
        Infos(6) = VALUE_UNKNOWN
        Infos(7) = VALUE_UNKNOWN
        ' New films start in the "unsorted" genre rather than VALUE_UNKNOWN, so they appear under
        ' that entry of AllGenreFilms.
        Infos(8) = "Films non triés"
        Infos(9) = VALUE_UNKNOWN
        Infos(10) = "0"
        Infos(11) = "0"
        Infos(12) = VALUE_UNKNOWN
        Infos(13) = VALUE_UNKNOWN
        Infos(14) = VALUE_UNKNOWN
        Infos(15) = VALUE_UNKNOWN
        Infos(16) = "0"
        Infos(17) = "False"
        Infos(18) = VALUE_UNKNOWN
        Infos(19) = "False"

        ' A fresh UUID is generated on every call, so calling this twice for the same video
        ' produces two separate records.
        Dim UUID_film As String = GenerateUUID()
        ' WriteAllLines does not create folders, so the collection's folder under
        ' Var.DIRECTORY_DB_FILMS must already exist.
        System.IO.File.WriteAllLines(Var.DIRECTORY_DB_FILMS & "\" & uuid_collection & "\" & UUID_film & ".dll", Infos)
    End Sub
    ''' <summary>
    ''' Writes the record back in exactly the slot order the file constructor reads. Each value goes
    ''' through removeNewLines so no field can spill onto a second line and shift every later index.
    ''' </summary>
    Public Sub WriteInformationsInDB()
        'Contient les informations du films
        Dim reader(30) As String

        reader(0) = Functions.removeNewLines(Me.Path)
        reader(1) = Functions.removeNewLines(Me.PathCollection)
        reader(2) = Functions.removeNewLines(Me.EtatLecture.ToString)
        reader(3) = Functions.removeNewLines(Me.NomAllocine)
        reader(4) = Functions.removeNewLines(Me.DateDeSortie)
        reader(5) = Functions.removeNewLines(Me.Duree)
        reader(6) = Functions.removeNewLines(Me.Realisateur)
        reader(7) = Functions.removeNewLines(Me.Acteurs)
        reader(8) = Functions.removeNewLines(Me.Genre)
        reader(9) = Functions.removeNewLines(Me.Nationalite)
        reader(10) = Functions.removeNewLines(Me.NoteAllocine.ToString)
        reader(11) = Functions.removeNewLines(Me.NoteUser.ToString)
        ' Line breaks in the synopsis become the token "newline" before newline stripping, so they
        ' survive storage; GetSynopsis turns the token back into line breaks.
        reader(12) = Functions.removeNewLines(Me.Synopsis.Replace(vbNewLine, "newline"))
        reader(13) = Functions.removeNewLines(Me.Recompense)
        reader(14) = Functions.removeNewLines(Me.DateDeSortieDVD)
        reader(15) = Functions.removeNewLines(Me.DateDeSortieBluRay)
        reader(16) = Functions.removeNewLines(Me.PG.ToString)
        reader(17) = Functions.removeNewLines(Me.Hide.ToString)
        reader(18) = Functions.removeNewLines(Me.URLAllocine)
        reader(19) = Functions.removeNewLines(Me.Favoris.ToString)

        ' Overwrites the whole record at the location derived from UUID_CF and UUID.
        System.IO.File.WriteAllLines(Var.DIRECTORY_DB_FILMS & "\" & Me.UUID_CF & "\" & Me.UUID & ".dll", reader)
    End Sub
    ''' <summary>
    ''' Looks at eight descriptive fields; Genre, awards and ratings other than NoteAllocine are
    ''' ignored. If all eight are unknown the result is 2, if all are known it is 0, and any mix
    ''' gives 1. For example, a film whose only known field is Duree returns 1.
    ''' </summary>
    Public Function GetInformationsStatus() As Integer
        If Me.NomAllocine = VALUE_UNKNOWN And Me.DateDeSortie = VALUE_UNKNOWN And Me.Duree = VALUE_UNKNOWN And Me.Realisateur = VALUE_UNKNOWN And Me.Acteurs = VALUE_UNKNOWN And Me.Nationalite = VALUE_UNKNOWN And Me.NoteAllocine = 0 And Me.Synopsis = VALUE_UNKNOWN Then
            'Générale
            Return 2
        ElseIf Me.NomAllocine <> VALUE_UNKNOWN And Me.DateDeSortie <> VALUE_UNKNOWN And Me.Duree <> VALUE_UNKNOWN And Me.Realisateur <> VALUE_UNKNOWN And Me.Acteurs <> VALUE_UNKNOWN And Me.Nationalite <> VALUE_UNKNOWN And Me.NoteAllocine <> 0 And Me.Synopsis <> VALUE_UNKNOWN Then
            Return 0
        Else
            'J'ai qu'une partie des infos
            Return 1
        End If
    End Function

    'Ceci est un pré-traitement. Permet de récupérer l'état lecture via une ancienne version de DivX Manager. 
    'S'il ne trouve rien, par défault, il met "film jamais vu"
    Public Shared Function TryToGetEtatLectureFromOldDivXManager(ByVal pathFilm As String) As Integer
        ' The function's return variable starts as never seen, so every path that finds nothing
        ' usable returns that state.
        TryToGetEtatLectureFromOldDivXManager = Film.ETAT_LECTURE_JAMAIS_VU

        Dim pathCF As String = My.Computer.FileSystem.GetParentPath(pathFilm)
        Dim nameFilm As String = My.Computer.FileSystem.GetName(pathFilm)

        'On cherche dans l'ancien "DivX Manager" 
        Try
            ' Looks for <video folder>\Collections DM3\<video file name>.dm; absence leaves the
            ' default.
            If System.IO.File.Exists(pathCF & "\Collections DM3\" & nameFilm & ".dm") = True Then
                Dim reader() As String = System.IO.File.ReadAllLines(pathCF & "\Collections DM3\" & nameFilm & ".dm")
                Select Case CInt(reader(1))
                    Case 0
                        TryToGetEtatLectureFromOldDivXManager = Film.ETAT_LECTURE_VU
                    Case 1
                        TryToGetEtatLectureFromOldDivXManager = Film.ETAT_LECTURE_COMMENCE
                    Case 2
                        TryToGetEtatLectureFromOldDivXManager = Film.ETAT_LECTURE_JAMAIS_VU
                    Case 3
                        TryToGetEtatLectureFromOldDivXManager = Film.ETAT_LECTURE_A_REVOIR
                End Select
            End If
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Decodes entities first, then strips tags, then restores line breaks, so the vbNewLine
    ''' inserted last cannot be affected by the earlier steps.
    ''' </summary>
    Public Function GetSynopsis() As String
        Dim synop As String = Me.Synopsis
        synop = ReplaceHTMLCharacters(synop)
        synop = RemoveXMLTagsInString(synop)

        synop = synop.Replace("newline", vbNewLine)
        Return synop
    End Function
    ''' <summary>
    ''' Stores the text as given, so callers should pass the encoded form (line breaks as "newline")
    ''' if the value will be written with WriteInformationsInDB.
    ''' </summary>
    Public Sub SetSynopsis(ByVal synop As String)
        Me.Synopsis = synop
    End Sub
    ''' <summary>
    ''' SetAttr replaces the file's whole attribute set with either hidden or normal, so other
    ''' attributes such as read-only are cleared too. Any failure returns False instead of throwing.
    ''' </summary>
    Public Function HideInFolder(ByVal hide As Boolean) As Boolean
        Try
            If hide = True Then 'On le cache
                SetAttr(Me.Path, vbHidden)
            Else 'annuler
                SetAttr(Me.Path, vbNormal)
            End If
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Returns the creation time as ticks, usable as a sort key, or -1 when the file cannot be read
    ''' so such films sort first.
    ''' </summary>
    Function GetDateImportation_Tick() As Long
        Try
            Return My.Computer.FileSystem.GetFileInfo(Me.Path).CreationTime.Ticks
        Catch ex As Exception
            Return -1
        End Try
    End Function

    ''' <summary>
    ''' The user's rating wins whenever it is non-zero; otherwise the scraped rating is used. For
    ''' example, NoteUser 0 and NoteAllocine 3 give "3 étoiles", and both at 0 give "Note inconnue".
    ''' </summary>
    Public Function GetNotation_HumanReadable() As String
        If Me.NoteUser = 0 Then
            If Me.NoteAllocine = 0 Then
                Return "Note inconnue"
            ElseIf Me.NoteAllocine = 1 Then
                Return "1 étoile"
            Else
                Return Me.NoteAllocine & " étoiles"
            End If
        Else
            If Me.NoteUser = 1 Then
                Return "1 étoile"
            Else
                Return Me.NoteUser & " étoiles"
            End If
        End If
    End Function
    ''' <summary>
    ''' Buckets the video file's creation age into one of the DATE_IMPORTATION labels; any error
    ''' reading the file returns the unknown label.
    ''' </summary>
    Public Function GetDateImportation_HumanReadable() As String
        Try
            Dim dateCreation As Date = My.Computer.FileSystem.GetFileInfo(Me.Path).CreationTime

            ' The DayOfYear interval makes DateDiff count whole days between the two dates.
            Dim diff As Long = DateDiff(DateInterval.DayOfYear, dateCreation, Now)

            ' More than 10000 days is treated as a meaningless creation date rather than a real
            ' age.
            If diff > 10000 Then
                Return DATE_IMPORTATION_INCONNUE
            ElseIf diff = 0 Then
                Return DATE_IMPORTATION_AUJOURDHUI
            ElseIf diff = 1 Then
                Return DATE_IMPORTATION_HIER
            ElseIf diff = 2 Then
                Return DATE_IMPORTATION_AVANT_HIER
            ElseIf diff < 5 Then
                Return DATE_IMPORTATION_MOINS_CINQ_JOURS
            ElseIf diff < 7 Then
                Return DATE_IMPORTATION_MOINS_UNE_SEMAINE
            ElseIf diff < 14 Then
                Return DATE_IMPORTATION_MOINS_DEUX_SEMAINES
            ElseIf diff < 21 Then
                Return DATE_IMPORTATION_MOINS_TROIS_SEMAINES
            ElseIf diff < 30 Then
                Return DATE_IMPORTATION_MOINS_UN_MOIS
            ElseIf diff < 60 Then
                Return DATE_IMPORTATION_MOINS_DEUX_MOIS
            ElseIf diff < 120 Then
                Return DATE_IMPORTATION_MOINS_QUATRE_MOIS
            ElseIf diff < 180 Then
                Return DATE_IMPORTATION_MOINS_SIX_MOIS
            ElseIf diff < 365 Then
                Return DATE_IMPORTATION_MOINS_UN_AN
            ElseIf diff < 730 Then
                Return DATE_IMPORTATION_MOINS_DEUX_ANS
            ElseIf diff < 1095 Then
                Return DATE_IMPORTATION_MOINS_TROIS_ANS
            ElseIf diff < 1460 Then
                Return DATE_IMPORTATION_MOINS_QUATRE_ANS
            ElseIf diff < 1825 Then
                Return DATE_IMPORTATION_MOINS_CINQ_ANS
            Else
                Return DATE_IMPORTATION_PLUS_CINQ_ANS
            End If
        Catch ex As Exception
            Return DATE_IMPORTATION_INCONNUE
        End Try
    End Function

    ''' <summary>
    ''' Always returns three bitmaps: a missing photo file gets the placeholder actor resource. Any
    ''' exception replaces all three with the placeholder, even ones already loaded.
    ''' </summary>
    Function GetPhotosActeurs() As System.Drawing.Bitmap()
        Dim photosActeurs(2) As System.Drawing.Bitmap

        Try
            Dim pathActeur1 As String = Var.DIRECTORY_DB_IMAGES & "\" & Me.UUID_CF & "\" & Me.UUID & ".acteur1.png"
            Dim pathActeur2 As String = Var.DIRECTORY_DB_IMAGES & "\" & Me.UUID_CF & "\" & Me.UUID & ".acteur2.png"
            Dim pathActeur3 As String = Var.DIRECTORY_DB_IMAGES & "\" & Me.UUID_CF & "\" & Me.UUID & ".acteur3.png"

            If System.IO.File.Exists(pathActeur1) = True Then
                Dim img As System.Drawing.Image = Functions.GetImageFromFile(pathActeur1)
                photosActeurs(0) = New System.Drawing.Bitmap(img)
            Else
                photosActeurs(0) = New System.Drawing.Bitmap(My.Resources.actor)
            End If

            If System.IO.File.Exists(pathActeur2) = True Then
                Dim img As System.Drawing.Image = Functions.GetImageFromFile(pathActeur2)
                photosActeurs(1) = New System.Drawing.Bitmap(img)
            Else
                photosActeurs(1) = New System.Drawing.Bitmap(My.Resources.actor)
            End If

            If System.IO.File.Exists(pathActeur3) = True Then
                Dim img As System.Drawing.Image = Functions.GetImageFromFile(pathActeur3)
                photosActeurs(2) = New System.Drawing.Bitmap(img)
            Else
                photosActeurs(2) = New System.Drawing.Bitmap(My.Resources.actor)
            End If
        Catch ex As Exception
            photosActeurs(0) = New System.Drawing.Bitmap(My.Resources.actor)
            photosActeurs(1) = New System.Drawing.Bitmap(My.Resources.actor)
            photosActeurs(2) = New System.Drawing.Bitmap(My.Resources.actor)
        End Try

        Return photosActeurs
    End Function
    ''' <summary>
    ''' Expects an array of at least three; a Nothing slot is skipped, so the photo already on disk
    ''' for that position is kept. Any save error is swallowed silently.
    ''' </summary>
    Sub WritePhotosActeurs(ByVal photosActeurs() As System.Drawing.Bitmap)
        Dim pathActeur1 As String = Var.DIRECTORY_DB_IMAGES & "\" & Me.UUID_CF & "\" & Me.UUID & ".acteur1.png"
        Dim pathActeur2 As String = Var.DIRECTORY_DB_IMAGES & "\" & Me.UUID_CF & "\" & Me.UUID & ".acteur2.png"
        Dim pathActeur3 As String = Var.DIRECTORY_DB_IMAGES & "\" & Me.UUID_CF & "\" & Me.UUID & ".acteur3.png"

        Try
            ' Paths are built with backslashes and converted to the platform's separator just
            ' before saving.
            If photosActeurs(0) IsNot Nothing Then photosActeurs(0).Save(pathActeur1.Replace("\", IO.Path.DirectorySeparatorChar))
            If photosActeurs(1) IsNot Nothing Then photosActeurs(1).Save(pathActeur2.Replace("\", IO.Path.DirectorySeparatorChar))
            If photosActeurs(2) IsNot Nothing Then photosActeurs(2).Save(pathActeur3.Replace("\", IO.Path.DirectorySeparatorChar))
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Saves the backdrop image; a Nothing argument is a no-op and save errors are swallowed.
    ''' </summary>
    Sub WriteAfficheFilm(ByVal afficheFilm As System.Drawing.Bitmap)
        Dim pathAffiche As String = Var.DIRECTORY_DB_IMAGES & "\" & Me.UUID_CF & "\" & Me.UUID & ".affiche.png"

        Try
            If afficheFilm IsNot Nothing Then afficheFilm.Save(pathAffiche.Replace("\", IO.Path.DirectorySeparatorChar))
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Unlike GetJaquette, this returns Nothing when no backdrop is stored or loading fails, so
    ''' callers must handle Nothing.
    ''' </summary>
    Function GetAfficheFilm() As System.Drawing.Bitmap
        Try
            Dim pathAffiche As String = Var.DIRECTORY_DB_IMAGES & "\" & Me.UUID_CF & "\" & Me.UUID & ".affiche.png"
            If System.IO.File.Exists(pathAffiche) = True Then
                Dim img As System.Drawing.Image = Functions.GetImageFromFile(pathAffiche)
                Return New System.Drawing.Bitmap(img)
            Else
                Return Nothing
            End If
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Falls back to the Pelicule resource when no cover is stored or loading fails, so the result
    ''' is never Nothing.
    ''' </summary>
    Public Function GetJaquette() As System.Drawing.Bitmap
        Dim imgJaquette As System.Drawing.Image

        Dim pathPochette As String = Var.DIRECTORY_DB_JAQUETTES & "\" & Me.UUID_CF & "\" & Me.UUID & ".png"
        Try
            If System.IO.File.Exists(pathPochette) = True Then
                imgJaquette = Functions.GetImageFromFile(pathPochette)
            Else
                imgJaquette = My.Resources.Pelicule
            End If
        Catch ex As Exception
            imgJaquette = My.Resources.Pelicule
        End Try

        Return New System.Drawing.Bitmap(imgJaquette)
    End Function

    ''' <summary>
    ''' Has no error handling, so a Nothing argument or an I/O failure throws to the caller; the
    ''' scraper calls it inside a Try.
    ''' </summary>
    Sub WriteJaquette(ByVal jaquette As System.Drawing.Bitmap)
        Dim pathPochette As String = Var.DIRECTORY_DB_JAQUETTES & "\" & Me.UUID_CF & "\" & Me.UUID & ".png"
        jaquette.Save(pathPochette.Replace("\", IO.Path.DirectorySeparatorChar))
    End Sub

    ''' <summary>
    ''' Takes the new name without extension and keeps the current extension. On success it updates
    ''' NomFichier and Path and rewrites the record; on failure it shows a message and returns
    ''' False.
    ''' </summary>
    Public Function Rename(ByVal name As String) As Boolean
        Try
            Dim ext As String = Functions.GetFileExtension(Me.Path, False)
            Dim pathFolder As String = Functions.GetParentPath(Me.Path) & "\"

            Dim newName As String = name & ext

            ' Renaming to the current name is treated as success, without touching the disk or the
            ' record.
            If newName = Me.NomFichier Then
                Return True
            End If

            ' A change that differs only in letter case goes through a temporary "_TMPDM4RENAME"
            ' name in two moves, for example "film.avi" to "Film.avi". Every other change uses a
            ' single RenameFile.
            If newName <> Me.NomFichier And newName.ToLower = Me.NomFichier.ToLower Then
                My.Computer.FileSystem.MoveFile(Me.Path, pathFolder & newName & "_TMPDM4RENAME")
                My.Computer.FileSystem.MoveFile(pathFolder & newName & "_TMPDM4RENAME", pathFolder & newName)
            Else
                My.Computer.FileSystem.RenameFile(Me.Path, newName)
            End If

            ' Fields are updated only after the moves succeed, then the record is rewritten so
            ' that slot 0 points at the renamed file when the film is next loaded.
            Me.NomFichier = newName
            Me.Path = Functions.GetParentPath(Me.Path) & "\" & Me.NomFichier ' Pour mettre à jour la propriété "PATH"
            Me.WriteInformationsInDB()

            Return True
        Catch ex As Exception
            MessageBox.Show("DivX Manager n'arrive pas à renommer ce film:" & vbNewLine & Me.NomFichier & vbNewLine & vbNewLine & ex.Message, " ", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Sends the video to the recycle bin, showing only error dialogs; a user cancel throws and is
    ''' reported like any other failure. The stored record and images are removed only after the
    ''' video deletion succeeds.
    ''' </summary>
    Public Function Remove() As Boolean
        Try
            My.Computer.FileSystem.DeleteFile(Me.Path, Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.SendToRecycleBin, Microsoft.VisualBasic.FileIO.UICancelOption.ThrowException)
            Me.RemoveDB()
            Return True
        Catch ex As Exception
            MessageBox.Show("DivX Manager n'arrive pas à supprimer ce film:" & vbNewLine & Me.NomFichier & vbNewLine & vbNewLine & ex.Message, " ", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Deletes the cover, the three actor photos and the backdrop, then the record last.
    ''' File.Delete does not fail on a missing file, so films without images still return True; the
    ''' first exception stops the sequence and returns False.
    ''' </summary>
    Public Function RemoveDB() As Boolean
        Try
            System.IO.File.Delete(Var.DIRECTORY_DB_JAQUETTES & "\" & Me.UUID_CF & "\" & Me.UUID & ".png")
            System.IO.File.Delete(Var.DIRECTORY_DB_IMAGES & "\" & Me.UUID_CF & "\" & Me.UUID & ".acteur1.png")
            System.IO.File.Delete(Var.DIRECTORY_DB_IMAGES & "\" & Me.UUID_CF & "\" & Me.UUID & ".acteur2.png")
            System.IO.File.Delete(Var.DIRECTORY_DB_IMAGES & "\" & Me.UUID_CF & "\" & Me.UUID & ".acteur3.png")
            System.IO.File.Delete(Var.DIRECTORY_DB_IMAGES & "\" & Me.UUID_CF & "\" & Me.UUID & ".affiche.png")

            System.IO.File.Delete(Var.DIRECTORY_DB_FILMS & "\" & Me.UUID_CF & "\" & Me.UUID & ".dll")

            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Builds a short French description from whichever fields are known. Sentences end with ". ",
    ''' which the final step turns into line breaks. A film with no information gets a prompt to
    ''' search instead.
    ''' </summary>
    Public Function GetQuickInformations() As String
        Dim infos As String = ""

        If Me.GetInformationsStatus = Film.ETAT_INFORMATIONS_AUCUNE Then
            infos = "Je ne connais pas le film " & Functions.RemoveExtensionOfFileName(Me.NomFichier) & vbNewLine & vbNewLine & _
                    "Avez-vous recherché les informations sur celui-ci ?" & vbNewLine & _
                    "C'est automatique, pourquoi s'en priver."

        Else

            If Me.NomAllocine <> VALUE_UNKNOWN Then
                ' The scraped title is preferred; otherwise the file name without extension stands
                ' in as the subject.
                infos = infos & Me.NomAllocine & " est un film du genre " & Me.Genre.ToLower
            Else
                infos = infos & Functions.RemoveExtensionOfFileName(Me.NomFichier) & " est un film du genre " & Me.Genre.ToLower
            End If

            If Me.Realisateur <> VALUE_UNKNOWN Then
                infos = infos & " réalisé par " & Me.Realisateur
            End If

            If Me.DateDeSortie <> VALUE_UNKNOWN Then
                ' The wording changes depending on whether a director clause precedes it, for
                ' example "réalisé par Y en 2001. " versus ", réalisé en 2001. ".
                If Me.Realisateur <> VALUE_UNKNOWN Then
                    infos = infos & " en " & Me.DateDeSortie & ". "
                Else
                    infos = infos & ", réalisé en " & Me.DateDeSortie & ". "
                End If

            End If

            ' Joins the comma list with "et" before the last name: "A, B, C" gives dernier " et C"
            ' and temp "A, B", then "A, B et C". With a single name there is no comma, so
            ' Remove(-1, ...) throws and the Catch restores the plain name.
            If Me.Acteurs <> VALUE_UNKNOWN Then
                Dim temp As String = Me.Acteurs
                Dim dernier As String
                Try
                    dernier = " et" & temp.Remove(0, temp.LastIndexOf(",") + 1)
                    temp = temp.Remove(temp.LastIndexOf(","), temp.Length - temp.LastIndexOf(","))
                    temp = temp & dernier
                Catch ex As Exception
                    temp = Me.Acteurs
                End Try

                infos = infos & "On y retrouve les acteurs " & temp
            End If

            infos = infos & "."

            If Me.Duree <> VALUE_UNKNOWN Then
                infos = infos & " Il dure environ " & Me.Duree

            End If
        End If

        ' Every ". " becomes a period followed by a line break, so each clause shows on its own
        ' line.
        infos = infos.Replace(". ", "." & vbNewLine)

        ' Guarantees the text ends with a period, for example after the duration, which is
        ' appended without one.
        If infos.EndsWith(".") = False Then
            infos = infos & "."
        End If
        Return infos
    End Function

    ''' <summary>
    ''' Scrapes one film page. Each section cuts the HTML between known markers inside its own Try,
    ''' so a changed or missing section leaves that field as it was (genre excepted) and does not
    ''' stop the others. Images are fetched only when they will be used, and the record is written
    ''' at the end when writeInfoInDB is True.
    ''' </summary>
    Private Sub UpdateInformationsFilm_AllocineByWebSite(ByVal SourceAllocine As String, ByVal writeInfoInDB As Boolean, Optional ByRef jaquetteFilm As System.Drawing.Bitmap = Nothing)
        ' Normalizes single-quoted attributes to double quotes and " />" to "/>", so the
        ' double-quoted markers searched below match either form.
        SourceAllocine = SourceAllocine.Replace("'>", """>").Replace("<'", "<""").Replace("='", "=""").Replace(""" />", """/>")


        ' Stays True unless at least one section succeeds; used at the end to tag films for which
        ' nothing could be scraped.
        Dim DecapageImparfait As Boolean = True

        Try
            Dim temp As String

            temp = SourceAllocine
            ' Takes the text of the first span after the title block, up to the next tag;
            ' whitespace-only results are rejected.
            If temp.Contains("<div id=""title""") = False Then Throw New Exception()
            temp = temp.Remove(0, temp.IndexOf("<div id=""title""") + "<div id=""title""".Length)
            temp = temp.Remove(0, temp.IndexOf("<span") + "<span".Length)
            temp = temp.Remove(0, temp.IndexOf(">") + ">".Length)
            temp = temp.Remove(temp.IndexOf("<"), temp.Length - temp.IndexOf("<"))
            temp = Functions.removeNewLines(temp)

            If temp.Replace(" ", "") = "" Then Throw New Exception()

            NomAllocine = temp
            DecapageImparfait = False
        Catch ex As Exception
        End Try

        'Gérer la reconnaissance du genre du film
        Try
            Dim temp As String

            temp = SourceAllocine
            ' Only the first genre span is read. Its encoded é is decoded, so "Com&#233;die"
            ' becomes "Comédie" and can match AllGenreFilms.
            If temp.Contains("<span itemprop=""genre"">") = False Then Throw New Exception()

            temp = temp.Remove(0, temp.IndexOf("<span itemprop=""genre"">") + "<span itemprop=""genre"">".Length)
            temp = temp.Remove(temp.IndexOf("<"), temp.Length - temp.IndexOf("<"))
            temp = temp.Replace("&#233;", "é")


            temp = Functions.removeNewLines(temp)
            If temp.Replace(" ", "") = "" Then Throw New Exception()

            ' A genre outside the list leaves Genre unchanged but still counts as a successful
            ' section.
            If AllGenreFilms.Contains(temp) Then
                Genre = temp
            End If

            DecapageImparfait = False
        Catch ex As Exception
            ' Unlike other sections, a failure here overwrites the field, with "Genre inconnu".
            Genre = "Genre inconnu"
        End Try

        Try
            Dim temp As String

            temp = SourceAllocine
            ' The presence check uses the datePublished span, but cutting starts at the "Date de
            ' sortie" label and is limited to the enclosing div.
            If temp.Contains("<span itemprop=""datePublished""") = False Then Throw New Exception()
            temp = temp.Remove(0, temp.IndexOf("Date de sortie") + "Date de sortie".Length)
            temp = temp.Remove(temp.IndexOf("</div>"), temp.Length - temp.IndexOf("</div>"))

            If temp.Contains("<span itemprop=""datePublished""") = True Then
                temp = temp.Remove(0, temp.IndexOf("<span itemprop=""datePublished""") + "<span itemprop=""datePublished""".Length)
            Else
                temp = temp.Remove(0, temp.IndexOf("<span") + "<span".Length)
                temp = temp.Remove(0, temp.IndexOf(">") + ">".Length)
            End If

            temp = temp.Remove(0, temp.IndexOf(">") + ">".Length)
            temp = temp.Remove(temp.IndexOf("<"), temp.Length - temp.IndexOf("<"))

            ' Keeps only the last space-separated word, so "12 mars 2003" gives "2003". CInt then
            ' throws on non-numeric text, which leaves DateDeSortie unchanged.
            temp = temp.Split(" ")(temp.Split(" ").Count - 1).Replace(" ", "").Replace(vbCrLf, "")
            If temp.Replace(" ", "") = "" Then Throw New Exception()

            Me.DateDeSortie = CInt(temp).ToString
            DecapageImparfait = False
        Catch ex As Exception
        End Try

        Try
            'Gérer la reconnaissance du synopsis
            Dim temp As String

            temp = SourceAllocine
            ' Reads the description paragraph. br tags become the "newline" token used in storage,
            ' tabs and all slashes and backslashes are dropped, and a few entities and tags are
            ' cleaned before general tag removal.
            If temp.Contains("<p itemprop=""description"">") = False Then Throw New Exception()
            temp = temp.Remove(0, temp.IndexOf("<p itemprop=""description"">") + "<p itemprop=""description"">".Length)
            temp = temp.Remove(temp.IndexOf("</p>"), temp.Length - temp.IndexOf("</p>"))
            temp = temp.Replace("<br />", "newline").Replace("<br/>", "newline")
            temp = temp.Replace(vbTab, "").Replace("/", "").Replace("\", "")
            temp = temp.Replace("<i>", "").Replace("<b>", "").Replace("<u>", "").Replace("&quot;", """").Replace("amp;", "&")
            temp = RemoveXMLTagsInString(temp)

            temp = Functions.removeNewLines(temp)
            If temp.Replace(" ", "") = "" Then Throw New Exception()

            Synopsis = temp
            DecapageImparfait = False
        Catch ex As Exception
        End Try

        Try
            Dim temp As String

            temp = SourceAllocine

            ' The user setting selects which rating block is read: the first "note" span when
            ' press ratings are wanted, otherwise the second.
            If DivXManager.PM.searchFilm_NotePresse = True Then
                temp = temp.Remove(0, temp.IndexOf("<span class=""note""") + "<span class=""note""".Length)
                temp = temp.Remove(0, temp.IndexOf("<span class") + "<span class".Length)
                temp = temp.Remove(0, temp.IndexOf(">") + ">".Length)
                temp = temp.Remove(temp.IndexOf("<"), temp.Length - temp.IndexOf("<"))
            Else
                temp = temp.Remove(0, temp.IndexOf("<span class=""note""") + "<span class=""note""".Length)
                temp = temp.Remove(0, temp.IndexOf("<span class=""note""") + "<span class=""note""".Length)
                temp = temp.Remove(0, temp.IndexOf("<span class") + "<span class".Length)
                temp = temp.Remove(0, temp.IndexOf(">") + ">".Length)
                temp = temp.Remove(temp.IndexOf("<"), temp.Length - temp.IndexOf("<"))
            End If

            temp = Functions.removeNewLines(temp)
            ' The decimal point becomes a comma before CDbl, as CDbl expects under a comma-decimal
            ' culture. Math.Round rounds halves to even, so "3.6" gives 4 and "2.5" gives 2;
            ' results are then clamped to 1..5.
            temp = temp.Replace(".", ",")


            If temp.Replace(" ", "") = "" Then Throw New Exception()
            Dim doub As Double = CDbl(temp)
            doub = Math.Round(doub, 0)
            If doub > 5 Then doub = 5
            If doub < 1 Then doub = 1
            Dim int As Integer = CInt(doub)
            NoteAllocine = int
            DecapageImparfait = False
        Catch ex As Exception
        End Try
        Try
            Dim temp As String

            temp = SourceAllocine

            ' Accepts either a director span or a "Créée par" label, as series pages use; with
            ' both absent the section fails and Realisateur is untouched.
            If temp.Contains("<span itemprop=""director""") = False And temp.Contains(">Créée par<") = False Then Throw New Exception()

            If temp.Contains("<span itemprop=""director""") Then
                temp = temp.Remove(0, temp.IndexOf("<span itemprop=""director""") + "<span itemprop=""director""".Length)
            ElseIf temp.Contains(">Créée par<") Then
                temp = temp.Remove(0, temp.IndexOf(">Créée par<") + ">Créée par<".Length)
            End If

            temp = temp.Remove(0, temp.IndexOf("<span itemprop=""name"">") + "<span itemprop=""name"">".Length)
            temp = temp.Remove(temp.IndexOf("<"), temp.Length - temp.IndexOf("<"))
            temp = Functions.removeNewLines(temp)

            If temp.Replace(" ", "") = "" Then Throw New Exception()

            ' Only the first of several comma-separated names is kept.
            If temp.Contains(",") Then
                temp = temp.Split(",")(0)
            End If

            Realisateur = temp

            DecapageImparfait = False
        Catch ex As Exception
        End Try

        Try
            Dim temp, listeActeurs As String

            temp = SourceAllocine
            ' Newlines are removed up front, so the markers and names below are matched on a
            ' single line.
            temp = Functions.removeNewLines(temp)

            If temp.Contains("<span itemprop=""actors""") = False And temp.Contains(">Avec<") = False Then Throw New Exception()
            listeActeurs = ""

            If temp.Contains("<span itemprop=""actors""") Then
                Dim backTemp As String = temp
                ' Each pass moves backTemp past the next actor marker, so the three passes read
                ' three successive names rather than the first one three times.
                For i As Integer = 0 To 2
                    temp = backTemp.Remove(0, backTemp.IndexOf("<span itemprop=""actors""") + "<span itemprop=""actors""".Length)
                    backTemp = temp
                    temp = temp.Remove(0, temp.IndexOf("<span itemprop=""name"">") + "<span itemprop=""name"">".Length)
                    temp = temp.Remove(temp.IndexOf("</"), temp.Length - temp.IndexOf("</"))
                    Dim temp2 As String = temp.TrimStart(" ").TrimEnd(" ")
                    listeActeurs = listeActeurs & temp2 & ", "
                Next
            Else
                ' Fallback layout: names follow the "Avec" label inside spans carrying a title
                ' attribute.
                temp = temp.Remove(0, temp.IndexOf(">Avec<") + ">Avec<".Length)
                Dim backTemp As String = temp
                For i As Integer = 0 To 2
                    temp = backTemp.Remove(0, backTemp.IndexOf("<span title=") + "<span title=".Length)
                    backTemp = temp
                    temp = temp.Remove(0, temp.IndexOf(">") + ">".Length)
                    temp = temp.Remove(temp.IndexOf("<"), temp.Length - temp.IndexOf("<"))
                    Dim temp2 As String = temp.TrimStart(" ").TrimEnd(" ")
                    listeActeurs = listeActeurs & temp2 & ", "
                Next
            End If


            ' Drops the trailing ", " so "A, B, C, " becomes "A, B, C", the format GetActeur and
            ' GetQuickInformations split on.
            Acteurs = listeActeurs.Remove(listeActeurs.Length - 2, 2)
            Acteurs = RemoveXMLTagsInString(Acteurs)
            DecapageImparfait = False
        Catch ex As Exception
        End Try

        Try
            Dim temp As String

            temp = SourceAllocine
            ' Reads either a duration span or a "Format" label, then normalizes to "<h>h<mm>".
            If temp.Contains("<span itemprop=""duration""") = False And temp.Contains(">Format<") = False Then Throw New Exception()

            If temp.Contains("<span itemprop=""duration""") Then
                temp = temp.Remove(0, temp.IndexOf("<span itemprop=""duration""") + "<span itemprop=""duration""".Length)
            Else
                temp = temp.Remove(0, temp.IndexOf(">Format<") + ">Format<".Length)
            End If

            temp = temp.Remove(0, temp.IndexOf(">") + ">".Length)
            temp = temp.Remove(temp.IndexOf("<"), temp.Length - temp.IndexOf("<"))
            ' Lowercases and removes spaces and minute words, so "1h 5min" becomes "1h5" and "95
            ' min" becomes "95".
            temp = temp.ToLower.Replace(" ", "").Replace("minutes", "").Replace("min", "")

            Dim hour, minutes As Integer

            temp = Functions.removeNewLines(temp)
            If temp.Contains("h") Then
                hour = CInt(temp.Split("h")(0))
                minutes = CInt(temp.Split("h")(1))
            Else

                hour = 0
                minutes = CInt(temp)
            End If

            ' Minutes below 10 get a leading zero: "1h5" gives hour 1 and minutes 5, stored as
            ' "1h05".
            If minutes < 10 Then
                Duree = hour & "h0" & minutes
            Else
                Duree = hour & "h" & minutes
            End If
            DecapageImparfait = False
        Catch ex As Exception
        End Try

        Try
            ' The poster is downloaded only if it will be written or returned to the caller.
            If writeInfoInDB = False And jaquetteFilm Is Nothing Then Exit Try
            Dim temp As String
            temp = SourceAllocine
            If temp.Contains("<div class=""poster"">") = False And temp.Contains("rel=""image_src""") = False Then Throw New Exception()

            If temp.Contains("<div class=""poster"">") Then
                temp = temp.Remove(0, temp.IndexOf("<div class=""poster"">") + "<div class=""poster"">".Length)
                temp = temp.Remove(0, temp.IndexOf("<img src=""") + "<img src=""".Length)
            Else
                temp = temp.Remove(0, temp.IndexOf("rel=""image_src""") + "rel=""image_src""".Length)
                temp = temp.Remove(0, temp.IndexOf("href=""") + "href=""".Length)
            End If

            ' The image URL is cut at its first ".jpg" and the extension is re-added, which drops
            ' any query text after it.
            temp = temp.Remove(temp.IndexOf(".jpg"), temp.Length - temp.IndexOf(".jpg"))
            temp = temp & ".jpg"

            temp = Functions.removeNewLines(temp)

            ' A URL containing "emptymedia" is treated as no poster, and the section fails.
            If temp.Replace(" ", "") = "" Or temp.Contains("emptymedia") Then
                'Cela signifie qu'il n'y a pas d'affiche.... Pourquoi ? C'est le tout premier chose affiché sur un site de films !!!
                Throw New Exception()
            End If

            Dim imgJaquetteLoad As Drawing.Image = Functions.GetImageOnInternet(temp)
            ' The poster is resized to 97x133 and drawn onto the Pelicule resource at offset 32,6
            ' to form the cover image.
            Dim imgJaquette As New Drawing.Bitmap(imgJaquetteLoad, 97, 133)

            imgJaquetteLoad = Functions.SuperposeImage(My.Resources.Pelicule, imgJaquette, 32, 6)

            ' The ByRef bitmap is replaced only when the caller passed a non-Nothing bitmap, so a
            ' caller must pass a placeholder to receive the cover.
            If jaquetteFilm IsNot Nothing Then
                jaquetteFilm = New Drawing.Bitmap(imgJaquetteLoad)
            End If

            If writeInfoInDB = True Then WriteJaquette(New Drawing.Bitmap(imgJaquetteLoad))
            DecapageImparfait = False
        Catch ex As Exception

        End Try

        Try
            Dim temp As String

            temp = SourceAllocine

            'Faire la conversion "a partir de x" vers "Interdit aux moins de x"
            Dim a As Integer
            ' Rewrites "A partir de N ans" for N = 10, 12, 14, 16, 18 into the "Interdit aux moins
            ' de" form, so one parser handles both wordings.
            For a = 10 To 18 Step 2
                temp = temp.Replace("A partir de " & a & " ans", "Interdit aux moins de " & a & " ans")
            Next

            ' With no age notice, PG is reset to 0. This section never clears DecapageImparfait,
            ' so it does not count as a success.
            If temp.Contains("Interdit aux moins de ") = False Then
                PG = 0
            Else
                temp = temp.Remove(0, temp.IndexOf("Interdit aux moins de ") + "Interdit aux moins de ".Length)
                temp = temp.Remove(temp.IndexOf(" ans"), temp.Length - temp.IndexOf(" ans"))
                temp = Functions.removeNewLines(temp)

                If temp.Replace(" ", "") = "" Then Throw New Exception()

                PG = CInt(temp)
            End If
        Catch ex As Exception
        End Try


        Try
            Dim temp As String

            temp = SourceAllocine
            ' Reads the first span after the "Nationalité" label. A value containing "inconnu" is
            ' ignored, and known country names are turned into adjectives, for example "France"
            ' gives "Français".
            If temp.Contains("Nationalité") = False Then Throw New Exception()
            temp = temp.Remove(0, temp.IndexOf("Nationalité") + "Nationalité".Length)
            temp = temp.Remove(0, temp.IndexOf("<span") + "<span".Length)
            temp = temp.Remove(0, temp.IndexOf(">") + ">".Length)
            temp = temp.Remove(temp.IndexOf("<"), temp.Length - temp.IndexOf("<"))

            temp = Functions.removeNewLines(temp)
            If temp.Replace(" ", "") = "" Then Throw New Exception()

            If temp.ToLower.Contains(Film.VALUE_UNKNOWN) = False Then
                Nationalite = temp.Replace("U.S.A.", "Américain").Replace("France", "Français").Replace("Canada", "Canadien")
            End If
            DecapageImparfait = False
        Catch ex As Exception
        End Try

        Try
            Dim temp As String

            temp = SourceAllocine
            ' Keeps the lowercased text of the first link after "Récompenses" only if it mentions
            ' "prix" or "nomination". Like the PG section, it does not affect DecapageImparfait.
            If temp.Contains("Récompenses") = False Then Throw New Exception()
            temp = temp.Remove(0, temp.IndexOf("Récompenses") + "Récompenses".Length)
            temp = temp.Remove(0, temp.IndexOf("<a") + "<a".Length)
            temp = temp.Remove(0, temp.IndexOf(">") + ">".Length)
            temp = temp.Remove(temp.IndexOf("<"), temp.Length - temp.IndexOf("<"))
            temp = temp.ToLower
            temp = Functions.removeNewLines(temp)

            If temp.Contains("prix") Or temp.Contains("nomination") Then
                Recompense = temp
            End If
        Catch ex As Exception
        End Try

        Try
            ' Actor photos are downloaded only when the record is being written.
            If writeInfoInDB = False Then Exit Try
            Dim temp As String

            temp = SourceAllocine

            If temp.Contains(">Actrices et acteurs<") = False And temp.Contains(">Casting<") = False Then Throw New Exception()

            If temp.Contains(">Actrices et acteurs<") Then
                temp = temp.Remove(0, temp.IndexOf(">Actrices et acteurs<") + ">Actrices et acteurs<".Length)
            Else
                ' For the "Casting" label the last occurrence is used, not the first.
                temp = temp.Remove(0, temp.LastIndexOf(">Casting<") + ">Casting<".Length)
            End If

            Dim imgActeurs(2) As Drawing.Bitmap

            Dim backTemp As String = temp

            For i As Integer = 0 To 2
                ' backTemp advances past each img tag, so the three passes take three successive
                ' images.
                backTemp = backTemp.Remove(0, backTemp.IndexOf("<img src=""") + "<img src=""".Length)
                temp = backTemp.Remove(backTemp.IndexOf(".jpg"), backTemp.Length - backTemp.IndexOf(".jpg"))

                temp = temp & ".jpg"

                ' Non-http or placeholder images are skipped, leaving that slot Nothing;
                ' WritePhotosActeurs then keeps any existing file for that position.
                If temp.StartsWith("http://") = False Or temp.EndsWith(".jpg") = False Then Continue For

                If temp.ToLower.Contains("emptymedia") Or temp.ToLower.Contains("affichetteallocine") Then Continue For

                Dim imgActeurLoad As Drawing.Image = Functions.GetImageOnInternet(temp)
                Dim imgActeur As New Drawing.Bitmap(imgActeurLoad, 97, 133)

                imgActeurLoad = Functions.SuperposeImage(My.Resources.Pelicule, imgActeur, 32, 6)
                imgActeurs(i) = New Drawing.Bitmap(imgActeurLoad)
            Next

            If writeInfoInDB = True Then WritePhotosActeurs(imgActeurs)

            DecapageImparfait = False
        Catch ex As Exception
        End Try

        Try
            If writeInfoInDB = False Then Exit Try
            Dim temp As String
            temp = SourceAllocine
            ' Backdrop source: when the page has no inline background style, the film's photos
            ' page is fetched as a second request and its first carousel image is used; otherwise
            ' the URL inside the background style is taken.
            If temp.Contains("id=""title-photos") = False And temp.Contains("<div style=""background:url") = False Then Throw New Exception()

            If temp.Contains("id=""title-photos") = True And temp.Contains("<div style=""background") = False Then
                'On va chercher l'affiche sur la page des photos du film
                temp = temp.Remove(0, temp.IndexOf("id=""title-photos") + "id=""title-photos".Length)
                temp = temp.Remove(0, temp.IndexOf(">Photos<") + ">Photos<".Length)
                temp = temp.Remove(0, temp.IndexOf("<a href=""") + "<a href=""".Length)
                temp = temp.Remove(temp.IndexOf("""" & ">"), temp.Length - temp.IndexOf("""" & ">"))

                temp = Functions.removeNewLines(temp)
                temp = "http://www.allocine.fr" & temp

                temp = Functions.GetHTMLSource(temp)

                ' The second page gets the same quote normalization as the first, so the same
                ' double-quoted markers apply.
                temp = temp.Replace("'>", """>").Replace("<'", "<""").Replace("='", "=""").Replace(""" />", """/>")

                temp = temp.Remove(0, temp.IndexOf("<div class=""carousel") + "<div class=""carousel".Length)
                temp = temp.Remove(0, temp.IndexOf("<img src=""") + "<img src=""".Length)
            Else
                temp = temp.Remove(0, temp.IndexOf("<div style=""background") + "<div style=""background".Length)
                temp = temp.Replace("('", "(""").Replace("')", """)")
                temp = temp.Remove(0, temp.IndexOf("(""") + "(""".Length)
            End If

            temp = Functions.removeNewLines(temp)
            temp = temp.Remove(temp.IndexOf(".jpg"), temp.Length - temp.IndexOf(".jpg"))
            temp = temp & ".jpg"

            If temp.StartsWith("http://") = False Or temp.EndsWith(".jpg") = False Then Throw New Exception()

            ' The downloaded image is made partly transparent (level 85) before saving.
            Dim imgAfficheFilm As New Drawing.Bitmap(Functions.SetTransparenceImage(Functions.GetImageOnInternet(temp), 85, True))
            If writeInfoInDB = True Then WriteAfficheFilm(imgAfficheFilm)
            DecapageImparfait = False


        Catch ex As Exception

        End Try

        ' Only when no section succeeded and the eight core fields are all still unknown is the
        ' film moved to "Films inconnus". The record is then written whether or not scraping
        ' worked, when writeInfoInDB is True.
        If DecapageImparfait = True And Me.GetInformationsStatus = Film.ETAT_INFORMATIONS_AUCUNE Then Me.Genre = "Films inconnus"
        'Il y a eu un problème de décapage. On se dit que les identifiants ont changés DANS TOUS LES CAS (sauf pour les jaquettes et photos des acteurs qui sont "max gérable")
        If writeInfoInDB = True Then WriteInformationsInDB()
    End Sub

    ''' <summary>
    ''' An empty URL returns with nothing changed. Otherwise URLAllocine is set before the fetch, so
    ''' it is kept even if scraping finds nothing, and the fetched page text goes to the scraper.
    ''' </summary>
    Public Sub UpdateInformations_WithAlloCine(ByVal URLFilmAllocine As String, ByVal writeInfoInDB As Boolean, Optional ByRef jaquetteFilm As System.Drawing.Bitmap = Nothing)
        'La fonction marchera dans tous les cas. Les sites peuvent changés, le plugin AlloCine peut changer, etc... 
        'C'est une abstraction nécessaire pour connaitre ce qu'il se passe réellement

        If URLFilmAllocine = "" Then Exit Sub 'On a pas trouvé de film lors de recherches sur internet

        URLAllocine = URLFilmAllocine
        UpdateInformationsFilm_AllocineByWebSite(InfoFilmAPI.AllocineWebSite.GetInformationsOfFilm(URLFilmAllocine), writeInfoInDB, jaquetteFilm)
    End Sub

    ''' <summary>
    ''' Returns the film titles listed on one page of a ranking for a genre; an empty download gives
    ''' an empty collection.
    ''' </summary>
    Public Shared Function GetMeilleursFilmsOnInternet(ByVal GenreToSearch As String, ByVal NumeroPage As Integer) As System.Collections.ObjectModel.Collection(Of String)
        Dim url As String = "http://www.cinetrafic.fr/" & GenreToSearch & "/" & NumeroPage

        Dim sourcehtml As String = Functions.GetHTMLSource(url)
        Dim returnCollection As New System.Collections.ObjectModel.Collection(Of String)

        If sourcehtml = "" Then Return New System.Collections.ObjectModel.Collection(Of String)

        ' The loop runs once per "titre" marker. Each pass starts from the full source and skips i
        ' markers, so pass i reads the i-th title.
        For i As Integer = 1 To Functions.CountThisChar(sourcehtml, "class=""titre""", False)
            Dim temp As String = sourcehtml

            Try
                For a As Integer = 1 To i
                    temp = temp.Remove(0, temp.IndexOf("class=""titre""") + "class=""titre""".Length)
                Next
                temp = temp.Remove(0, temp.IndexOf("<strong>") + "<strong>".Length)
                temp = temp.Remove(temp.IndexOf("</strong>"), temp.Length - temp.IndexOf("</strong>"))
                ' Decodes the apostrophe entity in titles.
                temp = temp.Replace("&#039;", "'")
            Catch ex As Exception
                ' A parse failure stops the loop, and the titles already collected are returned.
                Exit For
            End Try

            returnCollection.Add(temp)
        Next
        Return returnCollection
    End Function

    ''' <summary>
    ''' Removes the characters that cannot appear in Windows file names; "a:b?" becomes "ab".
    ''' </summary>
    Public Shared Function RemoveUnauthorizedCharactersInName(ByVal badName As String) As String
        Dim carac As String = "\/:*?""<>|"
        For Each car As Char In carac
            badName = badName.Replace(car, "")
        Next
        Return badName
    End Function

    ''' <summary>
    ''' Turns a video file name into a search query. It drops the extension and lowercases, removes
    ''' disc markers, turns separators into spaces and removes brackets and known format words, then
    ''' cuts everything from the first release tag onward.
    ''' </summary>
    Public Shared Function CleanName(ByVal badName As String) As String
        Dim newName As String = badName

        newName = Functions.RemoveExtensionOfFileName(newName)
        newName = newName.ToLower

        ' Disc markers from 0 to 10 are removed in several spellings, such as "cd01", "cd 1" and
        ' "cd-1".
        For i As Integer = 0 To 10
            newName = newName.Replace("cd0" & i, "")
            newName = newName.Replace("cd" & i, "")
            newName = newName.Replace("cd " & i, "")
            newName = newName.Replace("cd_" & i, "")
            newName = newName.Replace("cd-" & i, "")
            newName = newName.Replace("cd n°" & i, "")
        Next


        newName = newName.Replace(".", " ")
        newName = newName.Replace("_", " ")
        newName = newName.Replace("-", " ")
        newName = newName.Replace("[", "")
        newName = newName.Replace("]", "")
        newName = newName.Replace("(", "")
        newName = newName.Replace(")", "")
        newName = newName.Replace("&", "et")

        newName = newName.Replace("mkv", "")
        newName = newName.Replace("mp3", "")
        newName = newName.Replace("mp4", "")
        newName = newName.Replace(" stv ", " ")
        newName = newName.Replace(" nfo ", " ")
        newName = newName.Replace(" ts ", " ")
        newName = newName.Replace(" r5 ", " ")
        newName = newName.Replace(" vf ", " ")
        newName = newName.Replace("walt disney", "")
        newName = newName.Replace("tv", "")
        newName = newName.Replace("aymo", "")
        newName = newName.Replace("720p", "")
        newName = newName.Replace("1080p", "")
        newName = newName.Replace("extended", "")

        Dim badPlace = {"truefrench", "french", "bluray", "blueray", "dvdrip", "dvd rip", _
                "repack", "dvdscr", " scr ", "xvid", "bdrip", "hdtv", "divx", "up by ", "readnfo", " subforced ", "vostfr", " unrated", "multi", "brrip", "h264"}

        ' Each tag found truncates the name from its position to the end; for example "le film
        ' 2010 french dvdrip" becomes "le film 2010 " at "french".
        For Each place In badPlace
            If newName.Contains(place) Then newName = newName.Remove(newName.IndexOf(place), newName.Length - newName.IndexOf(place))
        Next

        ' A single pass collapses double spaces, then outer spaces are trimmed.
        newName = newName.Replace("  ", " ")
        newName = newName.Trim(" ")

        Return newName
    End Function

    ''' <summary>
    ''' Returns "" instead of throwing when the parent path cannot be computed.
    ''' </summary>
    Public Function GetParentDirectoryPath() As String
        Try
            Return Functions.GetParentPath(Me.Path)
        Catch ex As Exception
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Searches the whole lowercased path, folder names included, after removing separators and
    ''' "n°" and turning "cd0" into "cd". So "CD 02" becomes "cd2" and gives "CD n°2"; with no
    ''' marker the result is VALUE_UNKNOWN.
    ''' </summary>
    Public Function GetMultipartCDNumber() As String
        Dim name As String = Me.Path
        name = name.ToLower.Replace("_", "").Replace("-", "").Replace(" ", "").Replace("n°", "").Replace("cd0", "cd")

        For i As Integer = 0 To 10
            If name.Contains("cd" & i) Then
                Return "CD n°" & i
            End If
        Next

        Return VALUE_UNKNOWN
    End Function

    ''' <summary>
    ''' Takes a 1-based index into the comma list: with "A, B, C", GetActeur(2) returns "B". Zero or
    ''' an index past the end throws inside the Try, and VALUE_UNKNOWN is returned.
    ''' </summary>
    Public Function GetActeur(ByVal acteurNumber As Integer) As String
        Try
            Return Me.Acteurs.Replace(", ", "@").Split("@")(acteurNumber - 1)
        Catch ex As Exception
            Return VALUE_UNKNOWN
        End Try
    End Function
End Class
