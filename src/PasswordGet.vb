''' <summary>
''' Asks the password. The callers read only DivXManager.SM.loginFailed once it is closed.
''' </summary>
Public Class PasswordGet

    Public Sub New()
        InitializeComponent()
        ' Closing the window without a valid password counts as a failed login.
        DivXManager.SM.loginFailed = True
    End Sub

    Private Sub Bt_Valider_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_Valider.Click
        DivXManager.SM.loginFailed = Not DivXManager.SM.IsPasswordValid(TB_Password.Text)
        If Not DivXManager.SM.loginFailed Then
            Me.Close()
        Else
            ' A wrong password leaves the window open for another try.
            Label1.Text = "Le mot de passe est incorrect, veuillez réessayer."
            Label1.ForeColor = Color.Red
            TB_Password.Clear()
        End If
    End Sub

End Class
