Public Class GestionnaireGenres

    Private pd_wait As New ProgressDialog("")
    Dim DM As DivXManager

    Private Const HEIGHT_SMALL As Integer = 186
    Private Const HEIGHT_BIG As Integer = 484

    Private Sub GestionnaireGenres_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Public Sub New(ByVal DM As DivXManager)

        ' Cet appel est requis par le concepteur.
        InitializeComponent()
        Me.DM = DM

        ' Ajoute une liste d'image pour les petites icones sous seven
        ' de maniere à avoir un LV plus beau
        Dim imageList As New ImageList()
        imageList.Images.Add(My.Resources.folder_video)
        imageList.ColorDepth = ColorDepth.Depth32Bit
        imageList.ImageSize = My.Resources.Boutton.Size
        LV_GenresAjouter.SmallImageList = imageList
        LV_GenresAjouter.LargeImageList = imageList

        ' Ajout des genres dans LV_Genres
        For Each genre As String In IO.File.ReadAllLines(Var.FILE_PREFERENCE_GROUPE_FILM)
            AddGenreInListView(genre)
        Next

        ' On redimensionne l'interface
        If LV_GenresAjouter.Items.Count = 0 Then
            Height = HEIGHT_SMALL
        Else
            Height = HEIGHT_BIG
        End If

        CenterToScreen()
    End Sub


    ' Rajout une genre dans le ListView
    Private Sub AddGenreInListView(ByVal genre As String)

        ' Création du nouveau ListView Item
        Dim newListView As New ListViewItem
        newListView.Text = genre
        ' Index 0 is the folder_video image added to the ImageList in the constructor.
        newListView.ImageIndex = 0

        ' Ajoute au listview
        LV_GenresAjouter.Items.Add(newListView)
    End Sub

    Private Sub Bt_Ajouter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_Ajouter.Click
        Dim nomGenreAAjouter As String = Functions.MajusculeDebut(TB_NomGenre.Text)

        ' On test si le champ texte est vide
        If nomGenreAAjouter.Replace(" ", "") = "" Then
            MessageBox.Show("Le nom du genre à ajouter ne peut être vide.", " ", MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Return
        End If

        ' On vérifie si le genre existe déjà dans DivX Manager
        For Each grp As String In DivXManager.groupesOfFilms
            ' Case-insensitive check against every genre DivXManager knows, not only the ones in
            ' the preferences file.
            If grp.ToLower() = nomGenreAAjouter.ToLower() Then
                MessageBox.Show("Ce genre est déjà ajouté dans DivX Manager.", " ", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return
            End If
        Next

        ' On ajoute le texte dans le fichier des préférences
        IO.File.AppendAllText(Var.FILE_PREFERENCE_GROUPE_FILM, nomGenreAAjouter + vbNewLine)

        ' On ajoute le genre dans la liste des genre
        AddGenreInListView(nomGenreAAjouter)

        ' Resize and recenter only when the list first grows, so the dialog doesn't jump on later
        ' additions.
        If Height <> HEIGHT_BIG Then
            Height = HEIGHT_BIG
            CenterToScreen()
        End If

        ' On RAZ le champ texte
        TB_NomGenre.Text = ""

        UpdateGenresInDivXManager_thread()
    End Sub

    ' Crée un nouveau thread pour mettre à jour les genres
    Private Sub UpdateGenresInDivXManager_thread()
        Dim t0 As New System.Threading.Thread(AddressOf UpdateGenreInDivXManager)
        t0.Start()
        pd_wait = New ProgressDialog("Mise à jour des genres en cours...")
        ' Modal, so this form stays blocked until the worker thread closes the dialog.
        pd_wait.ShowDialog()
    End Sub

    ' Mise à jour des genres dans le DM (thread)
    Private Sub UpdateGenreInDivXManager()
        DM.AGenreHasBeenAddedOrRemoved()

        ' On attend que le Form soit crée
        While pd_wait Is Nothing Or Not pd_wait.Created
            Threading.Thread.Sleep(1)
        End While

        ' On ferme le pd
        pd_wait.ForceClose()
    End Sub

    ' Supprimer un genre
    Private Sub SupprimerCeGenreToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SupprimerCeGenreToolStripMenuItem.Click

        If LV_GenresAjouter.SelectedItems.Count = 0 Then
            Return
        End If

        ' MultiSelect is False, so at most one item is selected.
        Dim genreASupprimer As String = LV_GenresAjouter.SelectedItems(0).Text

        ' Boite de dialogue pour confirmer la suppression
        Dim reponse As DialogResult = MessageBox.Show("Êtes-vous sûr de supprimer le genre """ + genreASupprimer + """ ?", " ", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

        ' Oui = suppression, non = fin
        If reponse = Windows.Forms.DialogResult.No Then
            Return
        End If


        ' On supprime le genre du fichier de préférence
        Dim lignes As New List(Of String)(IO.File.ReadAllLines(Var.FILE_PREFERENCE_GROUPE_FILM))

        ' Exact, case-sensitive match. Every line equal to the genre is removed, duplicates
        ' included.
        lignes.RemoveAll(Function(ligne) ligne = genreASupprimer)

        ' Rewrites the whole preferences file with the remaining lines.
        IO.File.WriteAllLines(Var.FILE_PREFERENCE_GROUPE_FILM, lignes)

        ' On supprime le genre de la LV
        LV_GenresAjouter.SelectedItems(0).Remove()

        If LV_GenresAjouter.Items.Count = 0 Then
            Height = HEIGHT_SMALL
            CenterToScreen()
        End If

        Me.UpdateGenresInDivXManager_thread()
    End Sub
End Class
