' Presents up to four AlloCine film URLs found for one film name, plus a "none" choice, and
' returns the user's pick. The constructor loads details for each URL into a new Film and writes a
' one-line summary into the matching radio button, preselecting the first result when there is
' one. Load sizes the window by result count. The Validate button maps the checked radio back to
' its URL and records the checkbox, and FormClosed sets isClosed, so callers read the public
' fields once the form has closed.
Imports System.Collections.ObjectModel

Public Class AskUserSeveralFilmsFound

    ''' <summary>
    ''' Window heights by number of results; any count of four or more uses HEIGHT_4_FILM.
    ''' </summary>
    Private HEIGHT_4_FILM As Integer = 379
    Private HEIGHT_3_FILM As Integer = 351
    Private HEIGHT_2_FILM As Integer = 324
    Private HEIGHT_1_FILM As Integer = 296
    Private HEIGHT_0_FILM As Integer = 270
    Dim allUrlsFilmAllocine As Collection(Of String) = New Collection(Of String)
    Public urlFilmAllocineSelected As String
    Public dontAskAgain As Boolean
    Public isClosed As Boolean

    Private Sub AskUserSeveralFilmsFound_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        'on met le focus sur le bouton sinon c'est sur checkbox avec le texte en couleur
        Bt_ValiderChoix.Focus()

        ' On retaille la fenetre
        If allUrlsFilmAllocine.Count = 0 Then
            Me.Height = HEIGHT_0_FILM
        ElseIf allUrlsFilmAllocine.Count = 1 Then
            Me.Height = HEIGHT_1_FILM
        ElseIf allUrlsFilmAllocine.Count = 2 Then
            Me.Height = HEIGHT_2_FILM
        ElseIf allUrlsFilmAllocine.Count = 3 Then
            Me.Height = HEIGHT_3_FILM
        Else
            Me.Height = HEIGHT_4_FILM
        End If

        CenterToScreen()
    End Sub


    Public Sub New(ByVal filmName As String, ByVal allUrlsFilmAllocineFound As Collection(Of String))

        InitializeComponent()

        Me.allUrlsFilmAllocine = allUrlsFilmAllocineFound

        Me.L_InfoFilmName.Text = "Résultats pour le film " & filmName

        Me.Rb_FilmAucun.Checked = True
        ' These defaults stand if the window is closed without pressing the button: empty URL and
        ' dontAskAgain False.
        urlFilmAllocineSelected = ""
        Me.dontAskAgain = False
        Me.isClosed = False

        Dim film As Film
        Dim numFilm As Integer

        For numFilm = 0 To allUrlsFilmAllocineFound.Count - 1

            film = New Film
            ' Each URL is looked up before the form is shown, so construction does up to four
            ' lookups.
            film.UpdateInformations_WithAlloCine(allUrlsFilmAllocineFound.Item(numFilm), False, Nothing)

            Select Case numFilm
                Case 0
                    Me.RB_Film1.Text = GetQuickInformationsAboutFilm(film)
                    Me.RB_Film1.Checked = True
                Case 1
                    Me.RB_Film2.Text = GetQuickInformationsAboutFilm(film)
                Case 2
                    Me.RB_Film3.Text = GetQuickInformationsAboutFilm(film)
                Case 3
                    Me.RB_Film4.Text = GetQuickInformationsAboutFilm(film)
                ' Reaching the fifth URL ends the constructor, so later URLs are never looked up
                ' or shown, though they stay in the collection.
                Case Else
                    Return
            End Select

        Next

    End Sub

    ''' <summary>
    ''' With this constructor the collection stays empty, so Load picks HEIGHT_0_FILM.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    Private Function GetQuickInformationsAboutFilm(ByVal f As Film) As String
        Return f.NomAllocine & " (réalisé par " & f.Realisateur & " en " & f.DateDeSortie & ". Avec " & f.Acteurs & ")"
    End Function

    'selon le radio bouton coché, on modifie urlFilmAllocineSelected
    Private Sub SetURLSelected()
        ' Radio order matches collection index, e.g. RB_Film3 checked gives Item(2).
        If RB_Film1.Checked Then
            urlFilmAllocineSelected = allUrlsFilmAllocine.Item(0)
        ElseIf RB_Film2.Checked Then
            urlFilmAllocineSelected = allUrlsFilmAllocine.Item(1)
        ElseIf RB_Film3.Checked Then
            urlFilmAllocineSelected = allUrlsFilmAllocine.Item(2)
        ElseIf RB_Film4.Checked Then
            urlFilmAllocineSelected = allUrlsFilmAllocine.Item(3)
        Else
            urlFilmAllocineSelected = ""
        End If
    End Sub

    Private Sub Bt_ValiderChoix_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Bt_ValiderChoix.Click

        SetURLSelected()
        dontAskAgain = CB_DontAskAgain.Checked
        Close()

    End Sub

    Private Sub AskUserSeveralFilmsFound_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Runs on every way of closing, including the close box.
        Me.isClosed = True
    End Sub
End Class
