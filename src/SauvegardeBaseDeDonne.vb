Public Class SauvegardeBaseDeDonne

    Private pd_wait As New ProgressDialog("")

    ''' <summary>
    ''' Lance un thread de sauvegarde des données
    ''' </summary>
    Private Sub sauvegardeDonnee_thread()

        ' The backup thread starts before the dialog opens, and ShowDialog blocks here until the
        ' worker calls ForceClose.
        Dim th As New Threading.Thread(AddressOf Me.sauvegardeDonnee)
        th.Start()

        pd_wait = New ProgressDialog("Sauvegarde de vos bases de données en cours...")
        pd_wait.ShowDialog()

    End Sub

    ''' <summary>
    ''' Sauvegarde la base de données principale
    ''' </summary>
    Function sauvegardeDB() As Boolean

        ' Returns True when compression throws and False on success, so the caller reads True as
        ' an error.
        Dim retour As Boolean = False

        Try

            Dim d_formatted = GetFormattedDate(Now)
            ' The archive goes to the current user's desktop, named after the current date, with
            ' the .dmdb extension.
            Zip.compression(DIRECTORY_DB_MAIN, Environment.GetFolderPath(Environment.SpecialFolder.Desktop) + "\DivXManager_BaseDeDonnees_" + d_formatted + ".dmdb")

        Catch ex As Exception
            retour = True
        End Try

        Return retour

    End Function

    ''' <summary>
    ''' Fonction appelée par le thread qui effectue la sauvegarde des bases
    ''' </summary>
    Private Sub sauvegardeDonnee()

        Dim isError As Boolean

        isError = sauvegardeDB()

        ' The backup can finish before ShowDialog has created the dialog, so the worker waits for
        ' it before closing it.
        While pd_wait Is Nothing Or Not pd_wait.Created
            Threading.Thread.Sleep(1)
        End While

        pd_wait.ForceClose()

        If isError Then
            Me.Invoke(New MethodInvoker(AddressOf Me.ShowMessageUnableToSave))
        Else
            Me.Invoke(New MethodInvoker(AddressOf Me.ShowMessageSuccess))
        End If

        ' Invoke blocks until the message box is dismissed, so the form closes only afterwards.
        Me.Invoke(New MethodInvoker(AddressOf Me.Close))

    End Sub

    ''' <summary>
    ''' Lance une boite de dialogue disant que la sauvegarde a réussi et disant ou on peut trouver le fichier de sauvegarde
    ''' </summary>
    Private Sub ShowMessageSuccess()

        MessageBox.Show("Sauvegarde de vos bases de données réussite !" + vbCrLf + _
                        "Le fichier est placé sur votre bureau: sauvegardez-le !", " ", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Information)

    End Sub

    ''' <summary>
    ''' Affiche un message indiquant qu'on a pas pu sauvegarder
    ''' </summary>
    Private Sub ShowMessageUnableToSave()
        MessageBox.Show("Une erreur s'est produite lors de la sauvegarde !" + vbCrLf + _
                        "Vérifiez vos droits, puis recommencez s'il vous plait.", " ", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Warning)
    End Sub

    ''' <summary>
    ''' Bouton lançant la sauvegarde
    ''' </summary>
    Private Sub Bt_Sauvegarde_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Bt_Sauvegarde.Click

        sauvegardeDonnee_thread()

    End Sub

    Private Sub SauvegardeBaseDeDonne_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
