''' <summary>
''' Opens the Allocine search page of a film name in the browser.
''' </summary>
Public Class RechercheFilmAllocine

    Private Sub Bt_Rechercher_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_Rechercher.Click
        If TB_NomFilm.Text.Replace(" ", "") = "" Then
            MessageBox.Show("Veuillez saisir le nom du film à rechercher.", " ", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        ' Spaces become "+" in the query, as in RechercheManuelleInformations.
        Dim url As String = "http://www.allocine.fr/recherche/?q=" + System.Web.HttpUtility.UrlEncode(TB_NomFilm.Text.Trim)
        Try
            Process.Start(url)
        Catch ex As Exception
            MessageBox.Show("Impossible d'ouvrir la recherche Allocine du film:" & vbCrLf & url, " ", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
        Me.Close()
    End Sub

End Class
