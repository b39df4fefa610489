''' <summary>
''' A startup dialog offering either to keep launching the main window in safe mode or to back up
''' and then remove the databases. The removal runs DeleteDB on a worker thread while the UI thread
''' blocks in pd_wait.ShowDialog. The worker waits for that dialog to exist before force-closing it,
''' then hands its follow-up back to the UI thread through Invoke. closeDM decides in FormClosing
''' whether DivXManager closes as well, and each path that should keep the main window open clears
''' it before calling Close.
''' </summary>
Public Class SafeMode

    ''' <summary>
    ''' True by default, so closing this dialog by any other route also closes DivXManager.
    ''' </summary>
    Friend closeDM As Boolean = True
    Dim pd_wait As New ProgressDialog("")

    Private Sub Bt_ContinueDemarrage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_ContinueDemarrage.Click
        closeDM = False
        MessageBox.Show("DivX Manager va maintenant démarrer en mode sans echec." & vbCrLf & "Pour quitter ce mode, veuillez redémarrer DivX Manager." & vbCrLf & vbCrLf & "Pour me contacter: support@mail.example", " ", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Me.Close()
    End Sub

    Private Sub Bt_DeleteDB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_DeleteDB.Click
        Dim res As DialogResult = MessageBox.Show("DivX Manager va sauvegarder votre base de donnée sur votre bureau, puis va la supprimer. Vous pourrez par la suite réimporter votre base de donnée." & vbCrLf & vbCrLf & "Voulez-vous continuer ?", " ", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)

        If res = Windows.Forms.DialogResult.No Then Exit Sub

        DeleteDB_thread()

    End Sub

    Private Sub DeleteDB_thread()

        ' A fresh dialog is assigned before the thread starts, since the worker updates and closes
        ' this same field.
        pd_wait = New ProgressDialog("Sauvegarde de vos bases de données en cours...")

        Dim t As Threading.Thread = New Threading.Thread(AddressOf DeleteDB)
        t.Priority = Threading.ThreadPriority.Highest
        t.Start()

        pd_wait.ShowDialog()

    End Sub

    Private Sub DeleteDB()
        Dim sauvegardeOK As Boolean

        Dim x As New SauvegardeBaseDeDonne
        sauvegardeOK = x.sauvegardeDB

        ' When sauvegardeDB returns False, the collections are removed and safe mode is switched
        ' off; when it returns True, only the message from ShowMessage_UnableToSaveDB is shown.
        If sauvegardeOK = False Then

            ' A failure to update the message is ignored, so the removal still runs.
            Try
                pd_wait.SetMessage("Suppréssion des bases de données en cours...")
            Catch ex As Exception
            End Try

            DivXManager.CM.RemoveAllCollections(True)

        End If

        ' The worker can finish before ShowDialog has created the window, so it polls every
        ' millisecond until Created is true before calling ForceClose.
        While pd_wait Is Nothing Or pd_wait.Created = False
            Threading.Thread.Sleep(1)
        End While

        pd_wait.ForceClose()

        If sauvegardeOK = False Then

            ' This runs on the worker thread, so the main window and this form are reached through
            ' Invoke on the UI thread.
            Me.Invoke(New MethodInvoker(Sub() My.Forms.DivXManager.startInSafeMode = False))
            Me.closeDM = False
            Me.Invoke(New MethodInvoker(AddressOf Me.Close))

        Else
            Me.Invoke(New MethodInvoker(AddressOf Me.ShowMessage_UnableToSaveDB))
        End If
    End Sub

    Private Sub ShowMessage_UnableToSaveDB()
        MessageBox.Show("Impossible de sauvegarder vos bases de données." & vbCrLf & "L'opération a donc été annulée." & vbCrLf & vbCrLf & "Pour me contacter: support@mail.example", " ", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Sub

    Private Sub SafeMode_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If closeDM Then DivXManager.Close()
    End Sub
End Class
