''' <summary>
''' About dialog that, on load, appends a coloured update note to a fixed version string based on
''' DivXManager.MAJ.MiseAJourStatus, and routes its website, mail and Facebook link clicks through
''' one helper that opens the address or shows it in a message box.
''' </summary>
Public Class APropos

    Private Sub APropos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        L_Version.Text = "5.0.1"

        ' Any exception reading the status is swallowed, leaving the bare version text; status
        ' values other than 0, 1 or 2 add no note.
        Try
            If DivXManager.MAJ.MiseAJourStatus = 1 Then
                L_Version.Text &= " (une nouvelle version est disponible !)"
                L_Version.ForeColor = Color.Red

            ElseIf DivXManager.MAJ.MiseAJourStatus = 2 Then
                L_Version.Text &= " (version à jour)"
                L_Version.ForeColor = Color.Green

            ElseIf DivXManager.MAJ.MiseAJourStatus = 0 Then
                L_Version.Text &= " (recherche de mise à jour en cours...)"
                L_Version.ForeColor = Color.Orange
            End If

        Catch ex As Exception

        End Try

    End Sub
    Private Sub openURL(ByVal URL As String)
        Try
            Process.Start(URL)
        Catch ex As Exception
            MessageBox.Show(URL, " ", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    Private Sub L_SiteWeb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles L_SiteWeb.Click
        openURL(Me.L_SiteWeb.Text)
    End Sub
    Private Sub L_Mail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles L_Mail.Click
        ' The mailto: prefix makes the shell open the default mail client rather than a browser.
        openURL("mailto:" & Me.L_Mail.Text)
    End Sub

    Private Sub L_Facebook_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles L_Facebook.Click
        openURL("https://www.facebook.example/pages/DivX-Manager")
    End Sub

End Class
