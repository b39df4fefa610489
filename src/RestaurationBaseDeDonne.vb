''' <summary>
''' Restores the database in two stages. The user picks an archive, which is copied into the
''' document directory as a hidden marker file. On a later start, ProcessRestaurationBaseDeDonne
''' finds that marker, deletes the main database directory, unpacks the marker with
''' Zip.decompression, and then deletes it. Each stage does its file work on a worker thread while
''' the UI thread shows a modal progress dialog. The worker waits for that dialog to exist, closes
''' it, and then uses Invoke to show a result message and Close the form; pd_wait is the field both
''' threads share.
''' </summary>
Public Class RestaurationBaseDeDonne
    Dim pd_wait As New ProgressDialog("")

    Private Sub RestoreDonne_thread()
        Dim trestoredonne As New Threading.Thread(AddressOf RestoreDonne)
        trestoredonne.Start()
        ' The worker is already running, and its wait loop keeps re-reading pd_wait until it sees
        ' this dialog's handle. The never-shown placeholder from the field initializer does not
        ' satisfy that loop.
        pd_wait = New ProgressDialog("Restauration de vos bases de données en cours...")
        pd_wait.ShowDialog()
    End Sub

    Private Sub RestoreDonne()
        Dim erreur As Boolean = False
        Try
            ' The old directory is removed first so that no stale files survive the unpack. If
            ' anything fails before the marker is deleted, the marker stays and the restore runs
            ' again on the next call.
            If IO.Directory.Exists(Var.DIRECTORY_DB_MAIN) Then IO.Directory.Delete(Var.DIRECTORY_DB_MAIN, True)
            Zip.decompression(Var.DIRECTORY_DOCUMENT, Var.DIRECTORY_DOCUMENT & "\DM_RESTORE_DB_REQUIRED")
            ' SetAttr throws if the archive did not recreate DIRECTORY_DB_MAIN, and that case is
            ' reported as an error.
            SetAttr(Var.DIRECTORY_DB_MAIN, FileAttribute.Hidden)
            IO.File.Delete(Var.DIRECTORY_DOCUMENT & "\DM_RESTORE_DB_REQUIRED")
        Catch ex As Exception
            erreur = True
        End Try

        ' ForceClose must not run before ShowDialog has created the dialog, or the dialog would
        ' open afterwards and block forever.
        While pd_wait Is Nothing Or Not pd_wait.Created
            Threading.Thread.Sleep(1)
        End While
        pd_wait.ForceClose()

        If erreur Then
            Me.Invoke(New MethodInvoker(AddressOf ShowMessageUnableToRestore))
        Else
            Me.Invoke(New MethodInvoker(AddressOf ShowMessageSuccess2))
        End If
        ' Invoke blocks until the message box is dismissed, so the form closes only after the user
        ' has seen the result.
        Me.Invoke(New MethodInvoker(AddressOf Close))
    End Sub

    Private Sub PrepareRestoration_thread()
        Dim trestoredonne As New Threading.Thread(AddressOf PrepareRestoration)
        trestoredonne.Start()
        pd_wait = New ProgressDialog("Programmation de la restauration en cours...")
        pd_wait.ShowDialog()
    End Sub

    Private Sub PrepareRestoration()
        Dim erreur As Boolean = False

        Try
            If IO.File.Exists(Var.DIRECTORY_DOCUMENT & "\DM_RESTORE_DB_REQUIRED") Then IO.File.Delete(Var.DIRECTORY_DOCUMENT & "\DM_RESTORE_DB_REQUIRED")
            ' The copy overwrites the file, and the deletion above clears any earlier marker
            ' first.
            IO.File.Copy(OFD_SearchFile.FileName, Var.DIRECTORY_DOCUMENT & "\DM_RESTORE_DB_REQUIRED", True)
            SetAttr((Var.DIRECTORY_DOCUMENT & "\DM_RESTORE_DB_REQUIRED"), FileAttribute.Hidden)
        Catch ex As Exception
            erreur = True
        End Try

        While pd_wait Is Nothing Or Not pd_wait.Created
            Threading.Thread.Sleep(1)
        End While
        pd_wait.ForceClose()

        If erreur Then
            Me.Invoke(New MethodInvoker(AddressOf ShowMessageUnableToRestore))
        Else
            Me.Invoke(New MethodInvoker(AddressOf ShowMessageSuccess))
        End If
        Me.Invoke(New MethodInvoker(AddressOf Close))
    End Sub

    Private Sub ShowMessageSuccess()
        MessageBox.Show("La restauration de votre base de donnée est programmée." & vbCrLf & "Veuillez redémarrer DivX Manager pour commencer la restauration.", " ", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub ShowMessageSuccess2()
        MessageBox.Show("La restauration de votre base de donnée est terminé.", " ", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub


    Private Sub ShowMessageUnableToRestore()
        MessageBox.Show("Une erreur s'est produite lors de la restauration !" & vbCrLf & "Vérifiez vos droits, puis recommencez s'il vous plait.", " ", MessageBoxButtons.OK, MessageBoxIcon.Warning)
    End Sub

    Private Sub Bt_Sauvegarde_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Bt_Sauvegarde.Click
        Dim res As DialogResult
        res = OFD_SearchFile.ShowDialog()

        ' Cancelling either the file picker or the warning leaves any existing marker untouched.
        If res <> Windows.Forms.DialogResult.OK Then Exit Sub

        res = MessageBox.Show("Attention !" & vbCrLf & "En restaurant votre base de donnée avec celle-ci, vous perdrez votre base de donnée actuelle !" & vbCrLf & "La restauration de la base de donnée sera effective au prochain démarrage de DivX Manager." & vbCrLf & vbCrLf & "Voulez-vous continuer ?", " ", MessageBoxButtons.OKCancel, MessageBoxIcon.Warning)
        If res <> Windows.Forms.DialogResult.OK Then Exit Sub

        PrepareRestoration_thread()
    End Sub

    Private Sub RestaurationBaseDeDonne_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Returns False when no restore is scheduled, so the caller can continue a normal start.
    ''' </summary>
    Public Function ProcessRestaurationBaseDeDonne() As Boolean
        If IO.File.Exists(Var.DIRECTORY_DOCUMENT & "\DM_RESTORE_DB_REQUIRED") = False Then Return False
        ' Invoke needs a window handle, so the handle is created now while the form stays
        ' invisible.
        Me.Opacity = 0
        Me.CreateHandle()

        RestoreDonne_thread()
        ' ShowDialog keeps this thread pumping messages so the worker's Invoke calls can run; it
        ' returns once the worker invokes Close. That Close may be handled while the progress
        ' dialog still runs: the form is then closed (and disposed) before it is shown.
        If Not Me.IsDisposed Then Me.ShowDialog()
        Return True
    End Function

End Class
