Imports System.Xml, System.Net, System.Reflection, ICSharpCode.SharpZipLib.Zip, System.IO, System.Threading
Imports System.Collections.ObjectModel

Partial Public Class DivXManager
    Inherits System.Windows.Forms.Form

#Region "Events"

    ''' <summary>
    ''' Every display command in this region follows the same rule. With zero films it only shows
    ''' the warning and returns, so the current listing stays as it was. Otherwise it rebuilds the
    ''' view in the chosen order.
    ''' </summary>
    Private Sub P_AR_TypeListe_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If DivXManager.films.Count = 0 Then
            System.Windows.Forms.MessageBox.Show("Vous n'avez aucun film dans DivX Manager.", " ", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Else
            SetAffichageFilms_ListeAlphabetique()
        End If
    End Sub

    Private Sub P_AR_TypeRealisateur_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If DivXManager.films.Count = 0 Then
            System.Windows.Forms.MessageBox.Show("Vous n'avez aucun film dans DivX Manager.", " ", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Else
            SetAffichageFilms_Realisateurs()
        End If
    End Sub

    Private Sub P_AR_TypeNote_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If DivXManager.films.Count = 0 Then
            System.Windows.Forms.MessageBox.Show("Vous n'avez aucun film dans DivX Manager.", " ", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Else
            SetAffichageFilms_Notation()
        End If
    End Sub

    Private Sub P_AR_TypeDateSortie_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If DivXManager.films.Count = 0 Then
            System.Windows.Forms.MessageBox.Show("Vous n'avez aucun film dans DivX Manager.", " ", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Else
            SetAffichageFilms_DateDeSortie()
        End If
    End Sub

    Private Sub P_AR_TypeDateImportation_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If DivXManager.films.Count = 0 Then
            System.Windows.Forms.MessageBox.Show("Vous n'avez aucun film dans DivX Manager.", " ", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Else
            SetAffichageFilms_DateImportation_thread()
        End If
    End Sub

    Private Sub P_AR_TypeEtatLecture_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If DivXManager.films.Count = 0 Then
            System.Windows.Forms.MessageBox.Show("Vous n'avez aucun film dans DivX Manager.", " ", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Else
            SetAffichageFilms_EtatLecture()
        End If
    End Sub

    ''' <summary>
    ''' This handler and the next change the display mode rather than the sort order. The
    ''' empty-collection check applies to them as well.
    ''' </summary>
    Private Sub P_AR_ModeDivXCover_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If DivXManager.films.Count = 0 Then
            System.Windows.Forms.MessageBox.Show("Vous n'avez aucun film dans DivX Manager.", " ", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Else
            SetModeAffichageFilms_DivXCover_thread()
        End If
    End Sub

    Private Sub P_AR_ModeEtatLecture_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If DivXManager.films.Count = 0 Then
            System.Windows.Forms.MessageBox.Show("Vous n'avez aucun film dans DivX Manager.", " ", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Else
            SetModeAffichageFilms_EtatLecture()
        End If
    End Sub

#End Region

End Class
