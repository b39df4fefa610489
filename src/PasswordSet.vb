''' <summary>
''' Sets the password asked by the protected actions. When a password is already set, it must be
''' given first; an empty new password removes it.
''' </summary>
Public Class PasswordSet

    Public Sub New()
        InitializeComponent()
        TB_AncienPassword.Enabled = DivXManager.SM.IsPasswordSet()
    End Sub

    Private Sub Bt_Valider_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_Valider.Click
        If TB_AncienPassword.Enabled And Not DivXManager.SM.IsPasswordValid(TB_AncienPassword.Text) Then
            MessageBox.Show("Le mot de passe actuel est incorrect.", " ", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        ElseIf TB_NewPassword.Text <> TB_Confirmation.Text Then
            MessageBox.Show("Les deux mots de passe saisis ne sont pas identiques.", " ", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Else
            DivXManager.SM.SetNewPassword(TB_NewPassword.Text)
            Me.Close()
        End If
    End Sub

End Class
