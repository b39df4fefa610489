' Shows the detailed properties of one film in a list view. When the form loads, it sets up the
' row icon and starts a worker thread. While the worker runs, the UI thread blocks on a modal
' progress dialog. The worker reads the video properties with MovieInfos and the file dates, and
' adds each row through AddItemInListView, which moves the call onto the UI thread. pd_wait is
' shared between the two threads: the worker waits until the dialog has been created, then calls
' ForceClose on it.
Imports System.Threading
Public Class InformationDetaillesFilm

    ' *************************************************************
    '  Description : Affiche des informations détaillés du films
    ' *************************************************************


    '-- Variables globales ---------

    Dim pd_wait As New ProgressDialog("")
    ''' <summary>
    ''' Set once in the constructor and read afterwards by the worker thread.
    ''' </summary>
    Dim filmToDisplay As Film
    
    '-------------------------------


    '******************************************************************
    ' -- Fonction : Constructeur de la class
    '******************************************************************
    Public Sub New(ByVal filmToDisplay As Film)
        InitializeComponent()
        Me.filmToDisplay = filmToDisplay
        P_Jaquette.BackgroundImage = New Bitmap(filmToDisplay.GetJaquette)


    End Sub
    '******************************************************************
    '******************************************************************


    Private Sub GetInformationsFilm_thread()
        ' Recherche les informations du films

        Dim t As New Thread(AddressOf GetInformationsFilm)
        ' The thread starts before the dialog exists. ShowDialog then blocks the UI thread until
        ' the worker closes the dialog, so the worker must wait for pd_wait to be created.
        t.Priority = ThreadPriority.Highest
        t.Start()
        pd_wait = New ProgressDialog("Recherche des informations en cours...")
        pd_wait.ShowDialog()
    End Sub

    Private Sub AddItemInListView(ByVal InformationName As String, ByVal Value As String)
        ' Ajoute un item formatté dans la listview
        If LV_InfosFilm.InvokeRequired Then
            ' When called from the worker thread, this re-enters the same method on the UI thread
            ' and returns, so the list view is only touched on its own thread.
            LV_InfosFilm.Invoke(New Action(Of String, String)(AddressOf AddItemInListView), InformationName, Value)
            Return
        End If
        ' A Static local keeps its value between calls, so rows alternate between the default
        ' colour and Lavender.
        Static sw As Boolean = False

        Dim lvi As New ListViewItem
        lvi.Text = InformationName
        lvi.SubItems.Add(Value)
        ' Index 0 is the single image added to the list in the Load handler.
        lvi.ImageIndex = 0
        If sw = True Then
            lvi.BackColor = Color.Lavender
        End If
        LV_InfosFilm.Items.Add(lvi)
        sw = Not (sw)

    End Sub

    Private Function GetImageFormat(ByVal height As Integer, ByVal width As Integer) As String
        Dim ratio As Double
        ' The ratio is width divided by height. A zero height becomes -1, which falls through to
        ' "NC". For example, 1920 x 1080 gives 1.78, which is "16:9", and 1920 x 800 gives 2.4,
        ' which is "47:20".
        If height <> 0 Then
            ratio = width / height

        Else
            ratio = -1
        End If
        If ratio > -1 And ratio < 1.75 Then
            Return "4:3"
        ElseIf ratio >= 1.75 And ratio < 1.8 Then
            Return "16:9"
        ElseIf ratio >= 1.8 And ratio < 2.1 Then
            Return "37:20"
        ElseIf ratio >= 2.1 And ratio < 2.32 Then
            Return "11:5"
        ElseIf ratio >= 2.32 Then
            Return "47:20"
        Else
            Return "NC"
        End If


    End Function ' Retourne la chaine du format à partir de la hauter et de la largeur

    Private Function GetFileType(ByVal fileType As String) As String
        Try
            ' A string that is empty or only spaces gives "NC". A Nothing value makes Replace
            ' throw, which the Catch also turns into "NC".
            If fileType.Replace(" ", "") = "" Then
                Return "NC"

            Else
                Return MajusculeDebut(fileType)

            End If
        Catch ex As Exception
            Return "NC"

        End Try
    End Function ' Formatte la chaine du type du fichier

    Private Function GetImagePerSeconds(ByVal rate As Integer, ByVal scale As Integer) As String

        If rate = 0 Or scale = 0 Then
            Return "NC"

        Else
            ' For example, 30000 / 1001 = 29.97, which becomes "30 Images/s". Math.Round with zero
            ' digits rounds exact halves to the even number.
            Return Math.Round((rate / scale), 0) & " Images/s"

        End If


    End Function ' Retourne la chaine de nombre d'images par secondes à partir de dwRate et dwScale

    Private Function GetFormattedDate(ByVal d As Date) As String
        Try

            ' Day and month names come from the current culture, and the first letter is
            ' capitalised.
            Return MajusculeDebut(d.ToString("dddd dd MMMM yyyy")) & " à " & d.ToString("HH:mm:ss")

        Catch ex As Exception
            Return "NC"

        End Try
    End Function

    Private Sub GetInformationsFilm()
        ' Récupère les informations du films

        Try

            Dim MovieInformations As New MovieInfos.MInformations

            MovieInformations = MovieInfos.GetMovieInformations(filmToDisplay.Path)

            AddItemInListView("Nom du fichier", filmToDisplay.NomFichier)
            AddItemInListView("Chemin", filmToDisplay.Path)
            AddItemInListView("Collection", filmToDisplay.PathCollection)
            ' 1048576 is 1024 × 1024 bytes, so 734003200 bytes shows as "700 Mo".
            AddItemInListView("Taille", Math.Round(FileLen(filmToDisplay.Path) / 1048576, 0) & " Mo")
            AddItemInListView("Résolution", MovieInformations.dwWidth & " x " & MovieInformations.dwHeight & " pixels")
            AddItemInListView("Nombre d'images par secondes", GetImagePerSeconds(MovieInformations.dwRate, MovieInformations.dwScale))
            AddItemInListView("Type de fichier", GetFileType(MovieInformations.szFileType))
            AddItemInListView("Format de la vidéo", GetImageFormat(MovieInformations.dwHeight, MovieInformations.dwWidth))
            AddItemInListView("Nombre de flux vidéo/audio", MovieInformations.dwStreams & " flux")
            AddItemInListView("Date de création", GetFormattedDate(My.Computer.FileSystem.GetFileInfo(filmToDisplay.Path).CreationTime))
            AddItemInListView("Date de modification", GetFormattedDate(My.Computer.FileSystem.GetFileInfo(filmToDisplay.Path).LastWriteTime))
            AddItemInListView("Date de dernier accès", GetFormattedDate(My.Computer.FileSystem.GetFileInfo(filmToDisplay.Path).LastAccessTime))

        Catch ex As Exception

        End Try
        ' The empty Catch above stops adding rows on any error but still reaches this point. The
        ' loop polls until ShowDialog has created the dialog, so the worker never closes it before
        ' it is shown.
        Do While pd_wait Is Nothing Or pd_wait.Created = False
            Thread.Sleep(1)
        Loop
        pd_wait.ForceClose()
    End Sub

    Private Sub InformationDetaillesFilm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load

        ' Configure la liste view

        Dim il1 As New ImageList()
        il1.Images.Add(My.Resources.Boutton)

        il1.ColorDepth = ColorDepth.Depth32Bit
        ' The icon keeps its resource size, so the list view rows are sized to it.
        il1.ImageSize = My.Resources.Boutton.Size

        LV_InfosFilm.SmallImageList = il1
        LV_InfosFilm.LargeImageList = il1

        ' Recherche les informations
        GetInformationsFilm_thread()

    End Sub
End Class
