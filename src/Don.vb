''' <summary>
''' Shows its designer-built window, which the Bt_Fermer button closes.
''' </summary>
Public Class Don

    Public Sub New(ByVal depuisLeMenu As Boolean)
        InitializeComponent()
    End Sub

    Private Sub Bt_Fermer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_Fermer.Click
        Me.Close()
    End Sub

End Class
