''' <summary>
''' Asks the new name of a film; nom stays "" when the user closes the window without validating.
''' </summary>
Public Class Renommer

    Public nom As String = ""

    Public Sub New(ByVal nomActuel As String)
        InitializeComponent()
        TB_Nom.Text = nomActuel
    End Sub

    Private Sub Bt_Valider_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_Valider.Click
        nom = TB_Nom.Text
        Me.Close()
    End Sub

End Class
