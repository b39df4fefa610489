Public Class ModifierInformationsFilm

    'Le film a modifier
    Private filmToModify As Film
    ''' <summary>
    ''' Read by the caller after the dialog closes to know whether the film was saved.
    ''' </summary>
    Public isFilmUpdated As Boolean
    'Indique si on a modifie quelque chose dans le film
    Private isSomethingHasChanged As Boolean

    Private Sub ModifierInformationsFilm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Construit une fenêtre de modification des informations.
    ''' </summary>
    ''' <param name="filmToModify"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal filmToModify As Film)
        ' Must run first, since the code below uses P_Jaquette and the text boxes.
        Me.InitializeComponent()

        'Initialisation des variables
        Me.filmToModify = filmToModify
        Me.isFilmUpdated = False

        'Recuperation de la jaquette
        If Not Me.P_Jaquette.BackgroundImage Is Nothing Then Me.P_Jaquette.BackgroundImage.Dispose()

        ' The designer's placeholder background is disposed above because it is replaced here by
        ' the film's own cover.
        Me.P_Jaquette.BackgroundImage = New Bitmap(filmToModify.GetJaquette)

        'Mettre les informations dans la fenetre
        With filmToModify

            ' "inconnu" is the stored marker for a missing value, so it is shown as an empty box.
            ' SaveInformations writes it back for any box left blank. Setting Text here fires the
            ' TextChanged handlers, which is why isSomethingHasChanged is reset to False after
            ' this block.
            If Not .Acteurs = "inconnu" Then Me.TB_Acteurs.Text = .Acteurs
            If Not .DateDeSortieBluRay = "inconnu" Then Me.TB_DateBluRay.Text = .DateDeSortieBluRay
            If Not .DateDeSortieDVD = "inconnu" Then Me.TB_DateDVD.Text = .DateDeSortieDVD
            If Not .Nationalite = "inconnu" Then Me.TB_Nationnalite.Text = .Nationalite
            If Not .NomAllocine = "inconnu" Then Me.TB_NomFilm.Text = .NomAllocine
            If Not .Realisateur = "inconnu" Then Me.TB_Realisateur.Text = .Realisateur
            If Not .Recompense = "inconnu" Then Me.TB_Recompense.Text = .Recompense
            If Not .DateDeSortie = "inconnu" Then Me.TB_DateSortie.Text = .DateDeSortie
            If Not .Duree = "inconnu" Then Me.TB_DureeFilm.Text = .Duree
            If Not .GetSynopsis = "inconnu" Then Me.TB_Synopsis.Text = .GetSynopsis
        End With

        'Tout a été initialisé, donc rien n'a changé
        Me.isSomethingHasChanged = False

    End Sub

    ''' <summary>
    ''' Permet de changer la jaquette.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Bt_ParcourirJaquette_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_ParcourirJaquette.Click
        'Parcours de votre jaquette, puis affichage
        Dim resultat As DialogResult = Me.OFD_ChercheImage.ShowDialog

        'Verification du resultat de retour
        If resultat = Windows.Forms.DialogResult.OK Then

            'Affichage du chemin de la jaquette
            Me.TB_CheminJaquette.Text = RetractPath(Me.OFD_ChercheImage.FileName)

        Else
            'Ne rien faire
        End If

    End Sub

    ''' <summary>
    ''' Verifie si les informations sont valides.
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function IsInformationValide() As Boolean

        'Verification de la date en Blu-Ray
        If Not Me.TB_DateBluRay.Text = "" Then
            Try
                ' A blank year is allowed and saved as "inconnu". Otherwise the text must convert
                ' to an Integer and be exactly 4 characters long. A failure at either step reaches
                ' the same message.
                Dim tempDateBlu As Integer = CInt(Me.TB_DateBluRay.Text)
                If Not Me.TB_DateBluRay.Text.Length = 4 Then Throw New Exception

            Catch ex As Exception
                ' Validation stops at the first invalid field, so the user sees only one message
                ' at a time.
                MessageBox.Show("La date de sortie Blu-Ray n'est pas valide.", " ", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False

            End Try

        End If

        'Verification de la date en DVD
        If Not Me.TB_DateDVD.Text = "" Then
            Try
                Dim tempDateDVD As Integer = CInt(Me.TB_DateDVD.Text)
                If Not Me.TB_DateDVD.Text.Length = 4 Then Throw New Exception

            Catch ex As Exception
                MessageBox.Show("La date de sortie DVD n'est pas valide.", " ", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False

            End Try

        End If

        'Verification de la date de sortie
        If Not Me.TB_DateSortie.Text = "" Then
            Try
                Dim tempDateSortie As Integer = CInt(Me.TB_DateSortie.Text)
                If Not Me.TB_DateSortie.Text.Length = 4 Then Throw New Exception

            Catch ex As Exception
                MessageBox.Show("La date de sortie du film n'est pas valide.", " ", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False

            End Try

        End If

        'Verification de la durée du film
        If Not Me.TB_DureeFilm.Text = "" Then
            Try
                'Verification de la validité du format (h)
                If Not Me.TB_DureeFilm.Text.ToLower.Contains("h") Then Throw New Exception
                ' Exactly one "h" must split the text into two parts. For "2h34", hour = 2 and
                ' minutes = 34. "2h" leaves an empty second part, and CInt rejects it. The parsed
                ' numbers are only used for this check; the text itself is what gets saved.
                If Not Me.TB_DureeFilm.Text.ToLower.Split("h"c).Count = 2 Then Throw New Exception

                'Recuperation de l'heure et des minutes
                Dim hour As Integer = CInt(Me.TB_DureeFilm.Text.ToLower.Split("h"c)(0))
                Dim minutes As Integer = CInt(Me.TB_DureeFilm.Text.ToLower.Split("h"c)(1))

            Catch ex As Exception
                MessageBox.Show("La durée du film n'est pas valide." & Chr(13) & Chr(10) & _
                                "Elle doit être de la forme: 2h34", " ", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End Try

        End If

        'Toutes les informations sont valides
        Return True

    End Function

    ''' <summary>
    ''' Sauvegarde les informations du film
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SaveInformations()

        'On va s'occuper de la date
        If IsInformationValide() = False Then
            'Abandon
            Exit Sub
        End If

        'On parcourt chaque texte box et on met à jour les informations du film en base
        With Me.filmToModify

            'Les acteurs
            If Not Me.TB_Acteurs.Text.Replace(" ", "") = "" Then .Acteurs = Me.TB_Acteurs.Text Else .Acteurs = "inconnu"

            'La date de sortie en BluRay
            If Not Me.TB_DateBluRay.Text.Replace(" ", "") = "" Then .DateDeSortieBluRay = Me.TB_DateBluRay.Text Else .DateDeSortieBluRay = "inconnu"

            'La date de sortie en DVD
            If Not Me.TB_DateDVD.Text.Replace(" ", "") = "" Then .DateDeSortieDVD = Me.TB_DateDVD.Text Else .DateDeSortieDVD = "inconnu"

            'La date de sortie
            If Not Me.TB_DateSortie.Text.Replace(" ", "") = "" Then .DateDeSortie = Me.TB_DateSortie.Text Else .DateDeSortie = "inconnu"

            'La durée du film
            If Not Me.TB_DureeFilm.Text.Replace(" ", "") = "" Then .Duree = Me.TB_DureeFilm.Text Else .Duree = "inconnu"

            'La nationalite
            If Not Me.TB_Nationnalite.Text.Replace(" ", "") = "" Then .Nationalite = Me.TB_Nationnalite.Text Else .Nationalite = "inconnu"

            'Le nom du film
            If Not Me.TB_NomFilm.Text.Replace(" ", "") = "" Then .NomAllocine = Me.TB_NomFilm.Text Else .NomAllocine = "inconnu"

            'Le réalisateur
            If Not Me.TB_Realisateur.Text.Replace(" ", "") = "" Then .Realisateur = Me.TB_Realisateur.Text Else .Realisateur = "inconnu"

            'La récompense
            If Not Me.TB_Recompense.Text.Replace(" ", "") = "" Then .Recompense = Me.TB_Recompense.Text Else .Recompense = "inconnu"

            'Le synopsis
            If Not Me.TB_Synopsis.Text.Replace(" ", "") = "" Then .SetSynopsis(removeNewLines(Me.TB_Synopsis.Text.Replace(Chr(13) & Chr(10), "newline"))) Else .SetSynopsis("inconnu")

            'La jaquette
            If Not Me.TB_CheminJaquette.Text = "" Then
                'Une nouvelle jaquette a été trouvée, recuperation de l'image
                Try
                    ' The chosen cover is read from the dialog's full FileName, not from
                    ' TB_CheminJaquette, which only holds the shortened path for display. It is
                    ' scaled to 97x133 and then drawn onto the film-strip image at offset 32,6. If
                    ' this fails, only a message is shown: the rest of the save still runs and the
                    ' film is still marked as updated.
                    Dim bitmapTemp As Bitmap
                    Using imageSource As Image = GetImageFromFile(Me.OFD_ChercheImage.FileName)
                        bitmapTemp = New Bitmap(imageSource, 97, 133)
                    End Using
                    Dim bitmapReduit As Bitmap = bitmapTemp

                    'Superposition de la jaquette sur la pellicule
                    bitmapTemp = SuperposeImage(My.Resources.Resources.Pelicule, bitmapTemp, 32, 6)
                    bitmapReduit.Dispose()

                    'Ecriture de la jaquette dans le film
                    .WriteJaquette(bitmapTemp)

                Catch ex As Exception
                    MessageBox.Show("Erreur lors de la modification de la jaquette." & Chr(13) & Chr(10) & _
                                    "Essayez de désactiver le mode DivX Cover.", " ", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End Try


            End If
        End With

        'Enregistrement en base
        Me.filmToModify.WriteInformationsInDB()
        ' This is set only after the database write. If validation fails, or if
        ' WriteInformationsInDB throws, it stays False, and FormClosing uses that to keep the
        ' dialog open.
        Me.isFilmUpdated = True

    End Sub


    ''' <summary>
    ''' The user is asked only if a box changed. No closes without saving. Cancel keeps the dialog
    ''' open. Yes saves, and keeps the dialog open if the values were rejected.
    ''' </summary>
    Private Sub ModifierInformationsFilm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        'Rien n'a été modifié, on ferme sans rien demander
        If Not Me.isSomethingHasChanged Then Exit Sub

        'Demande si on veut enregistrer les informations
        Dim result As DialogResult = MessageBox.Show("Voulez-vous sauvegarder les informations ?", " ", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)

        If result = Windows.Forms.DialogResult.Cancel Then
            'Annule la fermeture de la fenetre
            e.Cancel = True
        ElseIf result = Windows.Forms.DialogResult.Yes Then
            'Enregistre les informations
            Me.SaveInformations()
            'Informations invalides: on garde la fenetre ouverte
            If Not Me.isFilmUpdated Then e.Cancel = True
        End If

    End Sub

    'Quand une textbox change de valeur
    Private Sub TB_NomFilm_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_NomFilm.TextChanged
        ' Any edit to any box marks the film as changed, even if it is typed back to its original
        ' value.
        Me.isSomethingHasChanged = True
    End Sub

    Private Sub TB_Realisateur_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_Realisateur.TextChanged
        Me.isSomethingHasChanged = True
    End Sub

    Private Sub TB_Acteurs_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_Acteurs.TextChanged
        Me.isSomethingHasChanged = True
    End Sub

    Private Sub TB_Recompense_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_Recompense.TextChanged
        Me.isSomethingHasChanged = True
    End Sub

    Private Sub TB_Nationnalite_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_Nationnalite.TextChanged
        Me.isSomethingHasChanged = True
    End Sub

    Private Sub TB_DateDVD_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_DateDVD.TextChanged
        Me.isSomethingHasChanged = True
    End Sub

    Private Sub TB_DateBluRay_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_DateBluRay.TextChanged
        Me.isSomethingHasChanged = True
    End Sub

    Private Sub TB_DateSortie_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_DateSortie.TextChanged
        Me.isSomethingHasChanged = True
    End Sub

    ''' <summary>
    ''' This box is read-only, so it only changes when a new cover is picked with
    ''' Bt_ParcourirJaquette.
    ''' </summary>
    Private Sub TB_CheminJaquette_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_CheminJaquette.TextChanged
        Me.isSomethingHasChanged = True
    End Sub

    Private Sub TB_DureeFilm_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_DureeFilm.TextChanged
        Me.isSomethingHasChanged = True
    End Sub

    Private Sub TB_Synopsis_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_Synopsis.TextChanged
        Me.isSomethingHasChanged = True
    End Sub
End Class
