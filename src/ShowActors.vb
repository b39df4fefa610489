''' <summary>
''' Shows three actor photos taken from a film in a small window that follows the mouse cursor. When
''' shown, it places itself 20 pixels below and beside the cursor, starts a thread that repeats that
''' placement about every 10 ms through Invoke, and fades in. On closing it fades out, then sets
''' isExited so the tracking thread stops, and disposes the photos.
''' </summary>
Public Class ShowActors

    ''' <summary>
    ''' Written on the UI thread and polled by the tracking thread, which runs until it turns true.
    ''' </summary>
    Private isExited As Boolean

    Sub New(ByVal filmToShow As Film)

        InitializeComponent()

        Dim images As Bitmap()

        If Not P_Actor1.BackgroundImage Is Nothing Then P_Actor1.BackgroundImage.Dispose()
        If Not P_Actor2.BackgroundImage Is Nothing Then P_Actor2.BackgroundImage.Dispose()
        If Not P_Actor3.BackgroundImage Is Nothing Then P_Actor3.BackgroundImage.Dispose()

        ' At least three images are needed, or the indexing below throws.
        images = filmToShow.GetPhotosActeurs
        P_Actor1.BackgroundImage = New Bitmap(images(0))
        P_Actor2.BackgroundImage = New Bitmap(images(1))
        P_Actor3.BackgroundImage = New Bitmap(images(2))

    End Sub

    Private Sub ShowActors_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown


        Try
            isExited = False

            Top = Cursor.Position.Y + 20
            ' Example with a 1920-pixel-wide working area: cursor X 1800 and width 300 gives 2120
            ' > 1920, so Left = 1520 and the window sits left of the cursor.
            If (Cursor.Position.X + 20 + Width) > Windows.Forms.Screen.PrimaryScreen.WorkingArea.Width Then
                Left = Cursor.Position.X + 20 - Width
            Else
                Left = Cursor.Position.X + 20
            End If


            Dim th As New System.Threading.Thread(AddressOf Me.AutoMoveWindow)
            th.Start()

            Dim nb As Single = 0
            ' The loop runs about 51 steps of 0.02; DoEvents lets the tracking Invoke calls run
            ' during the fade.
            Do
                Opacity = nb
                Wait(5)
                Application.DoEvents()
                nb = nb + 0.02F
            Loop Until nb > 1
            Opacity = 1

        Catch ex As Exception

        End Try

    End Sub

    Private Sub AutoMoveWindow()

        Dim w As Integer = Windows.Forms.Screen.PrimaryScreen.WorkingArea.Width
        While Not isExited

            Try
                ' Invoke is needed because only the UI thread may move the form; once the form is
                ' gone it throws and the loop ends.
                Invoke(New Action(Of Integer)(AddressOf MoveToCursor), w)
            Catch ex As Exception
                Exit While
            End Try

            System.Threading.Thread.Sleep(10)

        End While

    End Sub

    Private Sub MoveToCursor(ByVal w As Integer)
        Top = Cursor.Position.Y + 20
        If (Cursor.Position.X + 20 + Width) > w Then
            Left = Cursor.Position.X + 20 - Width
        Else
            Left = Cursor.Position.X + 20
        End If
    End Sub

    Protected Overrides ReadOnly Property ShowWithoutActivation() As Boolean
        Get
            Return True
        End Get
    End Property

    Private Sub ShowActors_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        Try
            Dim nb As Single = 1
            Do
                Opacity = nb
                Wait(5)
                nb = nb - 0.02F
            Loop Until nb < 0
            Opacity = 0

            ' Set only after the fade, so the window keeps following the cursor while fading out.
            isExited = True

            If Not P_Actor1.BackgroundImage Is Nothing Then P_Actor1.BackgroundImage.Dispose()
            If Not P_Actor2.BackgroundImage Is Nothing Then P_Actor2.BackgroundImage.Dispose()
            If Not P_Actor3.BackgroundImage Is Nothing Then P_Actor3.BackgroundImage.Dispose()

        Catch ex As Exception

        End Try

    End Sub

    Private Sub ShowActors_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        Try
            CreateHandle()
        Catch ex As Exception
        End Try

        Refresh()

    End Sub

    Private Sub P_Actor3_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles P_Actor3.Paint

    End Sub
End Class
