Option Strict On

Imports System.Threading
Imports System.IO
Imports System.Net
Imports System.Text

Public Class MiseAJour

#Region "MAJ Search"
    ''' <summary>
    ''' Status codes for MiseAJourStatus: the search starts at SEARCHING (0) and ends at exactly one
    ''' of FOUND (1), NOT_FOUND (2) or ERROR (3), so anyone reading the field sees SEARCHING until
    ''' the check has finished.
    ''' </summary>
    Public Const MISE_A_JOUR_SEARCHING As Integer = 0
    Public Const MISE_A_JOUR_FOUND As Integer = 1
    Public Const MISE_A_JOUR_NOT_FOUND As Integer = 2
    Public Const MISE_A_JOUR_ERROR As Integer = 3

    ''' <summary>
    ''' Written by the search thread, and reset to SEARCHING by both the constructor and
    ''' SearchForMAJ before the result is known.
    ''' </summary>
    Public MiseAJourStatus As Integer = MISE_A_JOUR_SEARCHING

    ''' <summary>
    ''' Runs the check on its own thread so that the 20-second wait and the two downloads do not
    ''' block the constructor or the UI thread.
    ''' </summary>
    Private Sub SearchForMAJ_thread()
        Dim th_Search_MAJ As New Thread(AddressOf SearchForMAJ)
        th_Search_MAJ.Priority = ThreadPriority.Normal
        th_Search_MAJ.Start()
    End Sub
    ''' <summary>
    ''' Downloads the version text and the change notes with one WebClient and compares the version
    ''' with the built-in one. On a difference it fills the change list, sizes the form and shows it
    ''' modally. Any exception at any step leaves the status at ERROR and shows nothing.
    ''' </summary>
    Private Sub SearchForMAJ()
        Try
            MiseAJourStatus = MISE_A_JOUR_SEARCHING

            ' attendre 20 Seconde avant de commencer la recherche de la mise à jour. (On s'assure que le réseau est chargé)
            Thread.Sleep(20000)

            ' download du fichier version
            Dim wb_Version As New WebClient
            ' The whole response body is taken as the version, so any extra character, a trailing
            ' newline for instance, makes the comparison below see a new version.
            Dim stream_Version As Stream = wb_Version.OpenRead("http://downloads.example/Logiciels/DivX%20Manager/MAJ/Version.txt")
            ' Encoding.Default decodes with the system code page, so accented letters in both
            ' files depend on that setting.
            Dim Reader_Version As New StreamReader(stream_Version, Encoding.Default)
            Dim versionTXT As String = Reader_Version.ReadToEnd()
            Reader_Version.Close()

            ' download du fichier QuoiDeNeuf
            Dim stream_QuoiDeNeuf As Stream = wb_Version.OpenRead("http://downloads.example/Logiciels/DivX%20Manager/MAJ/QuoiDeNeuf.txt")
            Dim Reader_QuoiDeNeuf As New StreamReader(stream_QuoiDeNeuf, Encoding.Default)
            Dim QuoiDeNeuf As String = Reader_QuoiDeNeuf.ReadToEnd()

            wb_Version.Dispose()
            wb_Version = Nothing
            Reader_QuoiDeNeuf.Close()
            Reader_QuoiDeNeuf = Nothing
            stream_QuoiDeNeuf.Close()
            stream_QuoiDeNeuf = Nothing

            ' si version != Version Actuelle
            If versionTXT <> "5.0.1" Then
                MiseAJourStatus = MISE_A_JOUR_FOUND

                L_NouvelleVersionNumber.Text = versionTXT

                ' Each "- " becomes ">" before the split, so "Intro- a- b" gives "Intro", "a" and
                ' "b". A literal ">" in the notes also starts a new entry, and any entry holding
                ' the header text is dropped.
                For Each change As String In QuoiDeNeuf.Replace("- ", ">").Split(CChar(">"))
                    If Not change.Contains("Details de la nouvelle version") Then
                        TV_ChangeLog.Nodes.Add(change)
                    End If
                Next
                ' The height grows by one ItemHeight per entry over a 190 px base: 5 entries at 16
                ' px give 270. HidePanelInfoDownloadMAJ uses the same formula to return to this
                ' size.
                Me.Height = 190 + (TV_ChangeLog.Nodes.Count * TV_ChangeLog.ItemHeight)
                ' Invoke runs ShowDialog on the UI thread, which needs the handle created in the
                ' constructor. The search thread waits here until the dialog closes.
                Me.Invoke(New MethodInvoker(AddressOf ShowDialog))
            Else
                MiseAJourStatus = MISE_A_JOUR_NOT_FOUND
            End If
        Catch ex As Exception
            MiseAJourStatus = MISE_A_JOUR_ERROR
        End Try
    End Sub
#End Region


#Region "MAJ Download"

    ''' <summary>
    ''' Gives the change-list nodes the Indicator image in 32-bit colour, then starts with the
    ''' download panel hidden.
    ''' </summary>
    Private Sub MiseAJour_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Control.CheckForIllegalCrossThreadCalls = False
        Dim imagelist As New ImageList
        imagelist.ImageSize = My.Resources.Indicator.Size
        imagelist.ColorDepth = ColorDepth.Depth32Bit
        imagelist.Images.Add(My.Resources.Indicator)
        TV_ChangeLog.ImageList = imagelist
        HidePanelInfoDownloadMAJ()
    End Sub

    ''' <summary>
    ''' CreateHandle must run before SearchForMAJ_thread, because the search thread calls Me.Invoke,
    ''' which needs a window handle.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        MiseAJourStatus = MISE_A_JOUR_SEARCHING
        CreateHandle()
        operationInProgress = False

        ' Effacer le fichier de la mise à jour s'il y en a une de déjà telecharger et vieille
        Try
            ' Removes any installer left by an earlier run. A failure to delete is ignored so that
            ' the search still starts.
            If File.Exists(pathWhereDownload) Then File.Delete(pathWhereDownload)
        Catch ex As Exception
        End Try
        SearchForMAJ_thread()
    End Sub

    Private Sub Bt_Annuler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_Annuler.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Starts the download on its own thread so that the ping and the setup do not freeze the form.
    ''' </summary>
    Private Sub Bt_Telecharger_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_Telecharger.Click
        DowloadMAJ_thread()
    End Sub


    ''' <summary>
    ''' Sets operationInProgress on every progress event so that FormClosing refuses to close during
    ''' the transfer. Errors while updating the controls are ignored.
    ''' </summary>
    Private Sub DownloadProgressChangedEventHandler(ByVal sender As Object, ByVal e As DownloadProgressChangedEventArgs)
        Try
            operationInProgress = True
            L_InformationMessage.Text = "Téléchargement de la mise à jour en cours (" & CStr(e.ProgressPercentage) & "%)..."
            PB_Progress.Value = e.ProgressPercentage
        Catch ex As Exception
        End Try
    End Sub

    Private Sub DownloadFileCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
        ' A download that failed, was cut off or cancelled comes with its error: it installs
        ' nothing and is reported as in DownloadMAJ.
        If e.Error IsNot Nothing Then
            operationInProgress = False
            errorMessageDuringDownloadMAJ = e.Error.Message
            Me.Invoke(New MethodInvoker(AddressOf HidePanelInfoDownloadMAJ))
            Me.Invoke(New MethodInvoker(AddressOf ShowMessage_unableToDownloadMAJ))
            Exit Sub
        End If
        ' On success the bar is forced to its maximum in case the last progress event reported
        ' less. The message box holds this handler until the user confirms, and only then does
        ' installation start.
        L_InformationMessage.Text = "Téléchargement de la mise à jour terminé."
        L_InformationMessage.ForeColor = Color.Green
        PB_Progress.Value = PB_Progress.Maximum
        MessageBox.Show("La mise à jour va maintenant être installée.", " ", MessageBoxButtons.OK, MessageBoxIcon.Information)
        InstallMAJ_thread()
    End Sub

#Region "Install file download"
    Private Sub InstallMAJ_thread()
        Dim th_InstallMAJ As New Thread(AddressOf InstallMAJ)
        th_InstallMAJ.Start()
    End Sub

    ''' <summary>
    ''' Launches the downloaded installer, deletes the startup file, then closes the main form and
    ''' ends the process. If the launch throws, the panel is hidden and the failure is reported
    ''' instead.
    ''' </summary>
    Private Sub InstallMAJ()
        ' The label update has its own Try so that a failure there does not stop the install.
        Try
            L_InformationMessage.Text = "Installation en cours..."
        Catch ex As Exception
        End Try

        Try
            Process.Start(pathWhereDownload)
            Try
                File.Delete(Var.FILE_STARTUP)
            Catch ex As Exception
            End Try
            ' The flag must be cleared before closing, or FormClosing would cancel the close.
            operationInProgress = False
            My.Forms.DivXManager.Close()
            Environment.Exit(0)
            Application.Exit()
        Catch ex As Exception
            operationInProgress = False
            Me.Invoke(New MethodInvoker(AddressOf HidePanelInfoDownloadMAJ))
            Me.Invoke(New MethodInvoker(AddressOf ShowMessage_UnableToInstallMAJ))
        End Try
    End Sub

    Private Sub ShowMessage_UnableToInstallMAJ()
        MessageBox.Show("Impossible d'installer la mise à jour." & Chr(13) & Chr(10) & "Essayez de la télécharger sur: http://downloads.example", " ", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Sub
#End Region

#Region "Download File"
    Private webClt As New WebClient
    ''' <summary>
    ''' Carries the failure text to ShowMessage_unableToDownloadMAJ, which takes no arguments, so it
    ''' must be set before that method is invoked.
    ''' </summary>
    Private errorMessageDuringDownloadMAJ As String
    Private Sub DowloadMAJ_thread()
        Dim th_DownloadMAJ As New Thread(AddressOf DownloadMAJ)
        th_DownloadMAJ.Start()
    End Sub

    Private adresseDownload As New Uri("http://downloads.example/Logiciels/DivX%20Manager/Telecharger/DivX%20Manager%20-%20Installation.exe")
    ''' <summary>
    ''' The same path is deleted in the constructor, written by the download and launched by
    ''' InstallMAJ.
    ''' </summary>
    Private pathWhereDownload As String = Var.DIRECTORY_DB_MAIN & "\DM_MAJ.exe"
    ''' <summary>
    ''' Shows the panel, checks connectivity, then starts an asynchronous download whose events
    ''' report progress and completion. Any exception during this setup clears the flag and reports
    ''' its message.
    ''' </summary>
    Private Sub DownloadMAJ()
        operationInProgress = True
        Me.Invoke(New MethodInvoker(AddressOf ShowPanelInfoDownloadMAJ))
        Try
            ' A failed ping becomes an exception whose message the user sees, and exceptions
            ' thrown by Ping itself end in the same catch.
            If Not My.Computer.Network.Ping("www.google.fr") Then Throw New Exception("Vous n'êtes pas connecté à internet.")
            AddHandler webClt.DownloadProgressChanged, AddressOf DownloadProgressChangedEventHandler
            AddHandler webClt.DownloadFileCompleted, AddressOf DownloadFileCompletedEventHandler
            webClt.DownloadFileAsync(adresseDownload, pathWhereDownload)
            webClt.Dispose()
        Catch ex As Exception
            operationInProgress = False
            errorMessageDuringDownloadMAJ = ex.Message
            Me.Invoke(New MethodInvoker(AddressOf HidePanelInfoDownloadMAJ))
            Me.Invoke(New MethodInvoker(AddressOf ShowMessage_unableToDownloadMAJ))
        End Try
    End Sub

    Private Sub ShowMessage_unableToDownloadMAJ()
        MessageBox.Show("Impossible de télécharger la mise à jour:" & Chr(13) & Chr(10) & errorMessageDuringDownloadMAJ & Chr(13) & Chr(10) & Chr(13) & Chr(10) & "Essayez de la télécharger sur: http://downloads.example", " ", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Sub

    ''' <summary>
    ''' A fixed height of 210 makes room for the panel, whatever the size of the change list.
    ''' </summary>
    Private Sub ShowPanelInfoDownloadMAJ()
        L_InformationMessage.Text = "Initialisation en cours..."
        L_InformationMessage.ForeColor = Color.FromArgb(64, 64, 64)
        Me.Height = 210
        P_InfoDownloadMAJ.Visible = True
    End Sub
    Private Sub HidePanelInfoDownloadMAJ()
        Me.Height = 190 + (TV_ChangeLog.Nodes.Count * TV_ChangeLog.ItemHeight)
        P_InfoDownloadMAJ.Visible = False
    End Sub

    Private operationInProgress As Boolean
    ''' <summary>
    ''' Cancels every close while operationInProgress is set, including the one requested by
    ''' Bt_Annuler.
    ''' </summary>
    Private Sub MiseAJour_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        If operationInProgress Then
            MessageBox.Show("Merci d'attendre la fin de l'opération est en cours avant de quitter.", " ", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            e.Cancel = True
        End If
    End Sub
#End Region

#End Region

End Class
