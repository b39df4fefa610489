''' <summary>
''' Runs a four-panel setup wizard that shows one panel at a time (welcome, then steps 1 to 3) and
''' resizes and recenters the form for each. Each "next" handler hides all the panels except the
''' next one and calls SetHeight with that step's height. Step 1 cannot be passed until a password
''' is set, and step 2 asks for confirmation when no collection has been imported. The last step
''' saves the chosen display mode, sets canExit and closes the form. FormClosing checks canExit so
''' that a close before the end asks for confirmation.
''' </summary>
Public Class Wizard

#Region "Properties"

    ' ----- Empêche l'utilisateur de quitter sans l'avoir termine
    Private canExit As Boolean
    ' ----- Hauteurs des différentes étapes
    Private HEIGHT_BIENVENUE As Integer = 350
    Private HEIGHT_ETAPE1 As Integer = 319
    Private HEIGHT_ETAPE2 As Integer = 281
    Private HEIGHT_ETAPE3 As Integer = 313

#End Region

#Region "Methods"

    Private Sub Wizard_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' ----- Si on veut quitter sans avoir terminer
        If (canExit = False) Then
            ' The default button is No, so pressing Enter keeps the wizard open; answering No
            ' cancels the close.
            Dim dr As DialogResult = MessageBox.Show("Êtes-vous certain de vouloir quitter l'assistant ?", " ", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)
            If dr = System.Windows.Forms.DialogResult.No Then
                e.Cancel = True
            End If
        End If

    End Sub

    Private Sub SetHeight(ByVal heigthToSet As Integer)
        ' The form is recentered after the height change, so the centering uses the new height.
        Me.Height = heigthToSet
        Me.CenterToScreen()
    End Sub

    Public Sub New()

        ' Cet appel est exige par le concepteur.
        InitializeComponent()

        ' Ajoutez une initialisation quelconque apres l'appel InitializeComponent().
        canExit = False

    End Sub

    Private Sub Wizard_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        ' A preference of 0 selects the cover radio button, and any other value selects the
        ' playback-state one.
        If (DivXManager.PM.display_ModeAffichageOfFilmByDefault = 0) Then
            Me.RB_ModeAffichageDivXCover.Checked = True
            Me.RB_ModeAffichageEtatLecture.Checked = False
        Else
            Me.RB_ModeAffichageDivXCover.Checked = False
            Me.RB_ModeAffichageEtatLecture.Checked = True
        End If

        ' The wizard always opens on the welcome panel, whatever step was reached before.
        Me.P_Bienvenue.Visible = True
        Me.P_Etape1.Visible = False
        Me.P_Etape2.Visible = False
        Me.P_Etape3.Visible = False

        SetHeight(HEIGHT_BIENVENUE)

    End Sub

    Private Sub Bt_SuivantBienvenue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_SuivantBienvenue.Click
        Me.P_Bienvenue.Visible = False
        Me.P_Etape1.Visible = True
        Me.P_Etape2.Visible = False
        Me.P_Etape3.Visible = False

        SetHeight(HEIGHT_ETAPE1)
    End Sub

    Private Sub Bt_SuivantEtape1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_SuivantEtape1.Click

        ' The check runs again on every click, so setting the password through Bt_DefinirPassword
        ' and then clicking again lets the user move on.
        If (DivXManager.SM.IsPasswordSet() = False) Then
            MessageBox.Show("Vous n'avez pas définit votre mot de passe.", " ", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Else

            Me.P_Bienvenue.Visible = False
            Me.P_Etape1.Visible = False
            Me.P_Etape2.Visible = True
            Me.P_Etape3.Visible = False

            SetHeight(HEIGHT_ETAPE2)

        End If

        
    End Sub

    Private Sub Bt_SuivantEtape2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_SuivantEtape2.Click

        ' With zero imported collections, the step is skipped only on an explicit Yes; No or
        ' closing the message box keeps the user on step 2.
        If (DivXManager.CM.GetNumberOfCollectionImported() = 0) Then
            Dim dr As DialogResult = MessageBox.Show("Vous n'avez pas importé de collection de films !" & vbCrLf & "Voulez-vous vraiment passer cette étape ?", " ", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)
            If dr <> System.Windows.Forms.DialogResult.Yes Then
                Exit Sub
            End If
        End If

        Me.P_Bienvenue.Visible = False
        Me.P_Etape1.Visible = False
        Me.P_Etape2.Visible = False
        Me.P_Etape3.Visible = True

        SetHeight(HEIGHT_ETAPE3)
    End Sub

    Private Sub Bt_SuivantEtape3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_SuivantEtape3.Click

        Try
            If (Me.RB_ModeAffichageDivXCover.Checked) Then
                ' Only 0 or 1 is written. If neither radio button is checked, the loaded value is
                ' kept but is still written to the database.
                DivXManager.PM.display_ModeAffichageOfFilmByDefault = 0
            ElseIf (Me.RB_ModeAffichageEtatLecture.Checked) Then
                DivXManager.PM.display_ModeAffichageOfFilmByDefault = 1
            End If

            DivXManager.PM.WritePreferencesInDB()
        Catch ex As Exception

        End Try

        ' canExit is set even when saving threw, so the Close below never shows the confirmation
        ' prompt.
        canExit = True

        Me.Close()
    End Sub

    Private Sub Bt_ImporterCollection_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_ImporterCollection.Click
        Dim f As New GestionnaireCollections()
        ' ShowDialog blocks until the dialog closes, so the next click's checks see what the user
        ' did in it.
        f.ShowDialog()
    End Sub

    Private Sub Bt_DefinirPassword_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_DefinirPassword.Click
        Dim f As New PasswordSet()
        f.ShowDialog()
    End Sub

    Private Sub Bt_ReglerSecurite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_ReglerSecurite.Click
        Dim f As New Preferences()
        f.ShowDialog()
    End Sub

#End Region

End Class
