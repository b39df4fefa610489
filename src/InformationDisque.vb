' Shows a small popup near the mouse with disk information for a collection path: a drive-type
' icon, the volume name, free and total space, a usage bar and an estimated number of films that
' still fit. When the form is shown, two threads start. One fades the form in and fills the panel
' through Invoke. The other waits until the cursor leaves a small box around its starting point,
' then fades the form out and closes it. The cursor position and the image list are set in Load,
' and the path is set in the constructor, before either thread reads them.
Imports System.Threading

Public Class InformationDisque

    ''' <summary>
    ''' Cursor position captured in Load; the closing thread compares the live cursor against it
    ''' with a 10-pixel margin.
    ''' </summary>
    Private MouseItem As Point
    Private PathCollection As String

    ''' <summary>
    ''' The index from Functions.FindIndexTypeDisque is used directly on this list, so the order of
    ''' the Add calls in Load decides which icon each drive type gets.
    ''' </summary>
    Dim imageListLarge As New ImageList

    ''' <summary>
    ''' Returns False only when the directory does not exist; GetInformations uses the result to
    ''' choose the panel offset (-224 or -112).
    ''' </summary>
    Private Function GetInfoOnDisque() As Boolean

        If Not IO.Directory.Exists(PathCollection) Then Return False

        Try
            Dim TypeDisque As String = Functions.GetTypeDisque(PathCollection)
            P_Disque.BackgroundImage = imageListLarge.Images.Item(Functions.FindIndexTypeDisque(TypeDisque))


        Catch ex As Exception
            ' Any exception while detecting the type or fetching the icon falls back to the
            ' internal-disk image.
            P_Disque.BackgroundImage = New Bitmap(My.Resources.hdd_interne)
        End Try

        Try
            ' DriveInfo does not accept UNC paths, so network paths only show the server name.
            If PathCollection.StartsWith("\\") = False Then
                Dim dd As New IO.DriveInfo(PathCollection)

                Dim Libre As Long
                Dim Taille As Long
                Libre = dd.TotalFreeSpace
                Taille = dd.TotalSize


                L_NomDD.Text = dd.VolumeLabel & " (" & dd.RootDirectory.Root.ToString.Replace("\", "") & ")"
                ' 1073741824 bytes is one Go; for example, 53687091200 free bytes displays as 50
                ' Go.
                L_EspaceLibre.Text = (Math.Round(Libre / 1073741824, 0)).ToString & " Go libres sur " & (Math.Round(Taille / 1073741824, 0)).ToString & " Go"
                ' Percentage used: with Taille 500 Go and Libre 50 Go, (450 / 500) * 100 gives 90.
                PB_EspaceUtiliser.Value = (Math.Round(((Taille - Libre) / Taille * 100), 0))
                ' Counts 700 Mo per film: 50 Go free is 51200 Mo, and 51200 / 700 rounds to 73.
                L_InfosNbFilmsEspaceRestant.Text = "Encore assez d'espace disque pour environ " & (Math.Round((Libre / 1048576) / 700, 0)) & " films"
            Else
                ' Splitting "\\server\share" on "\" gives "", "", "server", ..., so index 2 is the
                ' server name.
                L_NomDD.Text = "\\" & PathCollection.Split("\")(2)

                L_EspaceLibre.Text = "Impossible d'obtenir l'espace disponible."
                PB_EspaceUtiliser.Value = 0
                L_InfosNbFilmsEspaceRestant.Text = ""
            End If


        Catch ex As Exception
            L_NomDD.Text = PathCollection
            L_EspaceLibre.Text = "Impossible d'obtenir l'espace disque"
            L_InfosNbFilmsEspaceRestant.Text = ""
            PB_EspaceUtiliser.Value = 0

        End Try

        Return True

    End Function

    Private Sub GetInformations_thread()
        Dim th As New Thread(AddressOf GetInformations)
        th.Priority = ThreadPriority.Highest
        th.Start()
    End Sub
    Private Sub GetInformations()
        Try
            Me.Invoke(New MethodInvoker(Sub()
                                            P_ContainerInfo.Top = 0
                                            Me.Refresh()
                                        End Sub))

            ' Single steps of 0.02 may not land exactly on 1, so Opacity is forced to 1
            ' afterwards.
            For op As Single = 0 To 1 Step 0.02
                Functions.Wait(5)
                Me.Invoke(New MethodInvoker(Sub() Opacity = op))
            Next


            Me.Invoke(New MethodInvoker(Sub()
                                            Opacity = 1

                                            If GetInfoOnDisque() = True Then
                                                P_ContainerInfo.Top = -224
                                            Else
                                                P_ContainerInfo.Top = -112
                                            End If
                                        End Sub))
        Catch ex As Exception

        End Try

    End Sub

    Private Sub CloseWhenMouseMove_thread()
        Dim th As New Thread(AddressOf CloseWhenMouseMove)
        th.Start()
    End Sub

    Private Sub CloseWhenMouseMove()
        Try
            ' Polls every 100 ms while the cursor stays within 10 px on both axes; from (500,300),
            ' moving to x=511 ends the wait.
            Do While Windows.Forms.Control.MousePosition.X >= MouseItem.X - 10 And Windows.Forms.Control.MousePosition.X <= MouseItem.X + 10 And Windows.Forms.Control.MousePosition.Y >= MouseItem.Y - 10 And Windows.Forms.Control.MousePosition.Y <= MouseItem.Y + 10
                Thread.Sleep(100)
            Loop

            ' Starts from the current opacity, so closing during the fade-in continues from a
            ' partial value.
            For op As Single = CSng(Me.Opacity) To 0 Step -0.02
                Functions.Wait(5)
                Me.Invoke(New MethodInvoker(Sub() Opacity = op))
            Next

            Me.Invoke(New MethodInvoker(Sub()
                                            Opacity = 0
                                            Fermer()
                                        End Sub))
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Closes the form. Mono refuses a Close while a modal window, such as the collections manager
    ''' that opened this one, is active: the form is then disposed instead.
    ''' </summary>
    Private Sub Fermer()
        Me.Close()
        If Not Me.IsDisposed Then Me.Dispose()
    End Sub

    Private Sub InformationDisque_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The worker threads below change Opacity and the labels and close the form through Invoke, on
        ' the UI thread.
        Control.CheckForIllegalCrossThreadCalls = False

        ' The height is set first because the vertical placement below uses it.
        Me.Height = 126


        ' With the cursor at Y 900 and a working area 1040 high: 900 + 45 + 126 = 1071 does not
        ' fit, so Top becomes 900 - 45 - 126 = 729.
        If Windows.Forms.Cursor.Position.Y + 45 + Me.Height < Screen.PrimaryScreen.WorkingArea.Height Then
            Me.Top = Windows.Forms.Cursor.Position.Y + 45

        Else
            Me.Top = Windows.Forms.Cursor.Position.Y - 45 - Me.Height


        End If

        Me.Left = Windows.Forms.Cursor.Position.X
        MouseItem = Windows.Forms.Cursor.Position

        imageListLarge.ColorDepth = ColorDepth.Depth32Bit
        imageListLarge.ImageSize = My.Resources.hdd_cd.Size
        imageListLarge.Images.Add(My.Resources.hdd_externe)
        imageListLarge.Images.Add(My.Resources.hdd_cd)
        imageListLarge.Images.Add(My.Resources.hdd_reseau)
        imageListLarge.Images.Add(My.Resources.hdd_interne)


    End Sub

    Sub New(ByVal PathCollection As String)


        ' Cet appel est requis par le concepteur.
        InitializeComponent()

        ' Ajoutez une initialisation quelconque après l'appel InitializeComponent().
        Me.PathCollection = PathCollection

    End Sub

    ''' <summary>
    ''' The threads start on Shown, once the window handle exists for Invoke.
    ''' </summary>
    Private Sub InformationDisque_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        GetInformations_thread()
        CloseWhenMouseMove_thread()

    End Sub

    ''' <summary>
    ''' The popup appears without taking focus from the window under the cursor.
    ''' </summary>
    Protected Overrides ReadOnly Property ShowWithoutActivation() As Boolean
        Get
            Return True
        End Get
    End Property
End Class
