Public Class GestionnaireExtensions

    Dim pd_wait As New ProgressDialog("")
    Dim extensionToDelete As String = ""

    Private Sub GestionnaireExtensions_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        'Display the extensions in the listview
        displayExtensions()
    End Sub

    Public Sub New()

        ' Cet appel est requis par le concepteur.
        InitializeComponent()

        ' Ajoute une initialisation quelconque après l'appel InitializeComponent().
        'register the icon needed
        Dim ilistview As New ImageList
        ilistview.Images.Add(My.Resources.treeview_video)
        ilistview.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        ' The icon is shown at the resource's own size, not the ImageList default.
        ilistview.ImageSize = My.Resources.treeview_video.Size
        LV_ExtensionsAjouter.SmallImageList = ilistview
        LV_ExtensionsAjouter.LargeImageList = ilistview

    End Sub
    'Permits to display the film extensions in the listview
    Private Sub displayExtensions()

        'Sort alphabetically
        Dim tabExtensions() As String = PM.extensionsFilm.ToArray
        ' Sorts a copy, so PM.extensionsFilm keeps its own order.
        Array.Sort(tabExtensions)

        'Display
        LV_ExtensionsAjouter.Items.Clear()

        Dim string_extension As String
        Dim lvi As ListViewItem

        For Each string_extension In tabExtensions
            lvi = New ListViewItem
            lvi.Text = string_extension
            ' Index 0 is the only image registered in the constructor.
            lvi.ImageIndex = 0
            LV_ExtensionsAjouter.Items.Add(lvi)
        Next

    End Sub

    'When the user asks to add a film extension
    Private Sub Bt_Ajouter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_Ajouter.Click
        ' Lowercased and then prefixed, so "AVI" and ".avi" both become ".avi" before the
        ' duplicate check.
        Dim newExtension As String = TB_extension.Text.ToLower

        'if the user did not put a point:
        If Not newExtension.StartsWith(".") Then newExtension = "." & newExtension


        'If the user added an already authorized extension:
        If PM.extensionsFilm.Contains(newExtension) Then
            MessageBox.Show("Cette extension de film est déjà autorisée.", " ", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        'For example: the user mut not put '.avit', is an error, max 1 point. And not point at all
        If CountThisChar(newExtension, ".", False) <> 1 OrElse newExtension.Length = 1 Then
            ' An empty box becomes "." and fails on length. "..avi" or ".av.i" has two dots and
            ' fails too.
            MessageBox.Show("Cette extension est invalide." & vbNewLine & "Elle doit être de la forme: '.avi' ou 'avi'", " ", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        PM.extensionsFilm.Add(newExtension) 'add the extension
        PM.WritePreferencesInDB() 'save the modification
        CM.ANewExtensionHasBeenAdded() 'the collection manager has to know that we added a new extension

        displayExtensions()
    End Sub

    'When the user asks to suppress a film extension
    Private Sub SupprimerCeGenreToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SupprimerCeGenreToolStripMenuItem.Click
        If LV_ExtensionsAjouter.SelectedItems.Count = 0 Then Exit Sub 'the user did not select an extension

        'We must alway have at least one film extension
        If PM.extensionsFilm.Count = 1 Then
            MessageBox.Show("Vous ne pouvez pas supprimer cette extension:" & vbNewLine & "Il faut au minimum une extension autorisée.", " ", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        ' Kept in a field because both the worker thread and the wait message read it.
        extensionToDelete = LV_ExtensionsAjouter.SelectedItems(0).Text 'the extension to suppress

        'The user really wants to remove the extension?
        Dim ans As DialogResult = MessageBox.Show("Êtes-vous sûr de supprimer l'extension """ & extensionToDelete & """ ?" & vbNewLine & vbNewLine & _
                                                  "- Les films " & extensionToDelete & " ne seront plus scannés" & vbNewLine & _
                                                  "- Tous les films " & extensionToDelete & " seront supprimés de la base de donnée" & vbNewLine & _
                                                  "- Aucun film ne sera supprimé de votre ordinateur", " ", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2)

        If ans = Windows.Forms.DialogResult.No Then Exit Sub

        ' This must happen before the worker runs, because RemoveExtension rebuilds the
        ' preferences from the items left in the list.
        LV_ExtensionsAjouter.SelectedItems(0).Remove()

        RemoveExtension_thread()
    End Sub
    Private Sub RemoveExtension_thread()
        Dim t1 As New Threading.Thread(AddressOf RemoveExtension)
        ' The thread starts before ShowDialog, which blocks here until RemoveExtension closes the
        ' dialog.
        t1.Start()
        pd_wait = New ProgressDialog("Suppression des films " & extensionToDelete & " de la base de donnée...")
        pd_wait.ShowDialog()
    End Sub

    Private Sub RemoveExtension()

        'remove all the extensions in preferences
        PM.extensionsFilm.Clear()

        'Write the new extensions in preferences (the list is read on the UI thread)
        Me.Invoke(New MethodInvoker(Sub()
        For Each lv As ListViewItem In LV_ExtensionsAjouter.Items
            ' The remaining list items, not extensionToDelete, are the source of the new
            ' preference set.
            PM.extensionsFilm.Add(lv.Text)
        Next
                                    End Sub))

        'save preferences in the file DB
        PM.WritePreferencesInDB()

        'remove all the related films in the collection
        CM.RemoveAllFilmsInDBForThisExtension(extensionToDelete)

        Me.Invoke(New MethodInvoker(AddressOf displayExtensions))

        'Close the wait pd
        While pd_wait Is Nothing Or Not pd_wait.Created
            ' The worker starts before the wait dialog is created, so it may finish first.
            ' ForceClose has to wait until that dialog exists.
            Threading.Thread.Sleep(1)
        End While
        pd_wait.ForceClose()
    End Sub
End Class
