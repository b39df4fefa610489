' Shows how much disk space each database folder uses and deletes image and cover files that no
' film in the database still refers to. Each action starts a worker thread and then blocks the UI
' thread in a modal progress dialog. The worker waits until that dialog exists, closes it, and
' routes label updates and result messages back to the UI thread through Invoke. The cleanup
' counters are shared fields that the completion message reads afterwards.
Imports System.Threading

Public Class GestionnaireBaseDeDonnee

    ''' <summary>
    ''' Shared by the UI thread, which replaces and shows it, and the worker thread, which waits on
    ''' it and closes it.
    ''' </summary>
    Dim pd_wait As New ProgressDialog("")
    Dim NbFilesCleanedUP As Integer
    Dim SizeOfCleanUP As Integer
    Private Sub UpdateInfoBaseDeDonnees_thread()
        ' The worker starts before the new dialog is assigned, and its wait loop reads pd_wait
        ' again on every pass.
        Dim trd As New Thread(New ThreadStart(AddressOf UpdateInfoBaseDeDonnees))
        trd.Start()
        pd_wait = New ProgressDialog("Récupération des informations de la base de données...")
        pd_wait.ShowDialog()
    End Sub
    Private Sub NettoyerBaseDeDonnees_thread()
        Dim trd As New Thread(New ThreadStart(AddressOf NettoyerBaseDeDonnees))
        trd.Start()
        pd_wait = New ProgressDialog("Nettoyage de la base de données en cours...")
        pd_wait.ShowDialog()
    End Sub

    Private Sub UpdateInfoBaseDeDonnees()
        GetAllBaseDeDonneesSize()
        ' Waiting until the dialog has been created means ForceClose acts on the dialog the UI
        ' thread has shown, so ShowDialog can return.
        Do While pd_wait Is Nothing Or pd_wait.Created = False
            System.Threading.Thread.Sleep(1)
        Loop
        pd_wait.ForceClose()
    End Sub
    Private Sub NettoyerBaseDeDonnees()
        CleanBaseDeDonnees()
        GetAllBaseDeDonneesSize()
        Do While pd_wait Is Nothing Or pd_wait.Created = False
            System.Threading.Thread.Sleep(1)
        Loop
        pd_wait.ForceClose()
        ' The counters were just set by CleanBaseDeDonnees on this thread, and the message boxes
        ' are raised on the UI thread.
        If NbFilesCleanedUP > 0 Then
            Invoke(New MethodInvoker(AddressOf ShowMessage_CleanUpDone))
        Else
            Invoke(New MethodInvoker(AddressOf ShowMessage_CleanUpNothing))
        End If
    End Sub

    Private Sub ShowMessage_CleanUpDone()
        MessageBox.Show("DivX Manager a nettoyé " & NbFilesCleanedUP & " fichiers non utilisé, soit " & SizeOfCleanUP & " Mo.", " ", _
            MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub
    Private Sub ShowMessage_CleanUpNothing()
        MessageBox.Show("Votre base de données est déjà propre.", "", _
            MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Collects the UUIDs of films in every collection and lists all files under the images and
    ''' covers folders, including subfolders. It then deletes each file whose name contains none of
    ''' those UUIDs.
    ''' </summary>
    Private Sub CleanBaseDeDonnees()
        Dim AllFilesInDBWithoutUUID As New Collections.ObjectModel.Collection(Of String)
        Dim AllFilesWithExtersion As New Collections.ObjectModel.Collection(Of String)
        NbFilesCleanedUP = 0
        SizeOfCleanUP = 0
        Dim SizeOfCleanUPInOctets As Long
        For Each m As Film In DivXManager.CM.GetAllFilmsInDBForEveryCollections(False, False, False)
            AllFilesInDBWithoutUUID.Add(m.UUID)
        Next
        Dim di As New IO.DirectoryInfo(Var.DIRECTORY_DB_IMAGES)
        For Each fs As IO.FileInfo In di.GetFiles("*.*", IO.SearchOption.AllDirectories)
            AllFilesWithExtersion.Add(fs.FullName)
        Next
        di = New IO.DirectoryInfo(Var.DIRECTORY_DB_JAQUETTES)
        For Each fs As IO.FileInfo In di.GetFiles("*.*", IO.SearchOption.AllDirectories)
            AllFilesWithExtersion.Add(fs.FullName)
        Next
        For Each s As String In AllFilesWithExtersion
            Dim fi As New IO.FileInfo(s)
            Dim mName As String = fi.Name
            Dim stillExist As Boolean = False
            For Each u As String In AllFilesInDBWithoutUUID
                ' This is a substring match, so with UUID "1234" both "1234.jpg" and
                ' "x1234_back.png" are kept. With no films in the database, every listed file is
                ' deleted.
                If mName.Contains(u) Then
                    stillExist = True
                    Exit For
                End If
            Next
            If stillExist = False Then
                ' A file that fails to delete is skipped silently and is not counted in the
                ' totals.
                Try
                    Dim fileSize As Long = fi.Length
                    fi.Delete()
                    NbFilesCleanedUP += 1
                    SizeOfCleanUPInOctets += fileSize
                Catch : End Try
            End If
        Next
        ' Converts bytes to whole megabytes, rounding down. For example, 3,500,000 bytes gives
        ' about 3.34, which is shown as 3 Mo, so cleanups under 1 MB report 0.
        SizeOfCleanUP = CInt(Math.Floor(SizeOfCleanUPInOctets / 1024 / 1024))
    End Sub

    Private Sub GetAllBaseDeDonneesSize()
        ' When called from the worker thread, the method runs itself again on the UI thread
        ' because it writes to labels.
        If InvokeRequired Then
            Invoke(New MethodInvoker(AddressOf GetAllBaseDeDonneesSize))
            Return
        End If
        Dim sz As Integer = Functions.GetSizeOfFolderInMB(Var.DIRECTORY_DB_MAIN)
        ' A result of -1 is shown as "Inconnue" rather than as a size.
        If sz = -1 Then
            L_TailleBaseDeDonneesMain.Text = "Inconnue"
        Else
            L_TailleBaseDeDonneesMain.Text = sz & " Mo"
        End If
        sz = Functions.GetSizeOfFolderInMB(Var.DIRECTORY_DB_JAQUETTES)
        If sz = -1 Then
            L_TailleBaseDeDonneesJaquettes.Text = "Inconnue"
        Else
            L_TailleBaseDeDonneesJaquettes.Text = sz & " Mo"
        End If
        sz = Functions.GetSizeOfFolderInMB(Var.DIRECTORY_DB_IMAGES)
        If sz = -1 Then
            L_TailleBaseDeDonneesImages.Text = "Inconnue"
        Else
            L_TailleBaseDeDonneesImages.Text = sz & " Mo"
        End If
        sz = Functions.GetSizeOfFolderInMB(Var.DIRECTORY_DB_FILMS)
        If sz = -1 Then
            L_TailleBaseDeDonneesFilms.Text = "Inconnue"
        Else
            L_TailleBaseDeDonneesFilms.Text = sz & " Mo"
        End If
        sz = Functions.GetSizeOfFolderInMB(Var.DIRECTORY_DB_PREFERENCES)
        If sz = -1 Then
            L_TailleBaseDeDonneesPreferences.Text = "Inconnue"
        Else
            L_TailleBaseDeDonneesPreferences.Text = sz & " Mo"
        End If
    End Sub

    ''' <summary>
    ''' The folder sizes are computed while the progress dialog blocks the form.
    ''' </summary>
    Private Sub GestionnaireBaseDeDonnee_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        UpdateInfoBaseDeDonnees_thread()
    End Sub

    Private Sub Bt_SauvegarderBaseDeDonnees_Click(sender As System.Object, e As System.EventArgs) Handles Bt_SauvegarderBaseDeDonnees.Click
        Dim s As New SauvegardeBaseDeDonne
        s.ShowDialog()
    End Sub

    Private Sub Bt_RestaurerBaseDeDonnees_Click(sender As System.Object, e As System.EventArgs) Handles Bt_RestaurerBaseDeDonnees.Click
        Dim s As New RestaurationBaseDeDonne
        s.ShowDialog()
    End Sub

    ''' <summary>
    ''' The sizes are recomputed after cleaning, so the labels reflect the deleted files.
    ''' </summary>
    Private Sub Bt_NettoyerBaseDeDonnee_Click(sender As System.Object, e As System.EventArgs) Handles Bt_NettoyerBaseDeDonnee.Click
        NettoyerBaseDeDonnees_thread()
    End Sub
End Class
