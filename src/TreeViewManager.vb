Imports System.IO

Public Class TreeViewManager

    Private TheTreeview As System.Windows.Forms.TreeView
    ''' <summary>
    ''' Filled at the start of ListMyFilms and cleared at its end; GetFileSystemEntries scans it
    ''' while the tree is built.
    ''' </summary>
    Private filmsToProcess As Collections.ObjectModel.Collection(Of Film)
    ''' <summary>
    ''' Counts nested folder levels below the current collection. ListMyFilms resets it for each
    ''' collection, and AddCollectionOnTreeView stops at 150.
    ''' </summary>
    Private nbRecursion As Integer

    Public Sub New(ByVal TV As System.Windows.Forms.TreeView)
        filmsToProcess = New Collections.ObjectModel.Collection(Of Film)
        TheTreeview = TV
        Dim imageList As New ImageList
        imageList.ColorDepth = ColorDepth.Depth32Bit
        imageList.ImageSize = My.Resources.treeview_collection.Size

        ' The order of these Add calls sets the indexes AddNode uses: 0 collection, 1 folder, 2
        ' video, 3 favoris, 4 select.
        imageList.Images.Add(My.Resources.treeview_collection)
        imageList.Images.Add(My.Resources.treeview_folder)
        imageList.Images.Add(My.Resources.treeview_video)
        imageList.Images.Add(My.Resources.treeview_favoris)
        imageList.Images.Add(My.Resources.treeview_select)
        imageList.Images.Add(My.Resources.Add)
        TV.ImageList = imageList
    End Sub

    ''' <summary>
    ''' Each distinct PathCollection becomes one root node, in sorted order. Each root is built from
    ''' the entry "COLLECTION|path|False", which GetFileSystemEntries expands.
    ''' </summary>
    Public Sub ListMyFilms(ByVal films As Collections.ObjectModel.Collection(Of Film))

        Dim TmpColl As New ArrayList
        Dim TmpColl2 As New ArrayList

        filmsToProcess.Clear()

        TheTreeview.Nodes.Clear()

        For Each objFilm As Film In films
            filmsToProcess.Add(objFilm)
            If Not TmpColl.Contains(objFilm.PathCollection) Then TmpColl.Add(objFilm.PathCollection)
        Next

        TmpColl.Sort()

        For Each collec As String In TmpColl
            nbRecursion = 0
            AddCollectionOnTreeView("COLLECTION|" & collec & "|False", Nothing)
        Next

        For Each treenode As TreeNode In TheTreeview.Nodes
            treenode.Expand()
        Next

        ' Nodes(0) throws when there were no films, and the Try absorbs that.
        Try : TheTreeview.Nodes(0).EnsureVisible() : Catch ex As Exception : End Try

        filmsToProcess.Clear()
    End Sub

    ''' <summary>
    ''' Returns "TYPE|path|favoris" entries for the direct content of path. A film whose parent
    ''' folder equals path gives a FILE entry, and a deeper film gives a DIR entry for the child
    ''' folder of path that leads to it. A COLLECTION entry yields one DIR entry for the collection
    ''' folder itself.
    ''' </summary>
    Private Function GetFileSystemEntries(ByVal path As String) As ArrayList
        Dim str As New ArrayList
        If path.Contains("COLLECTION|") Then
            str.Add("DIR|" & path.Split("|"c)(1) & "|False")
            Return str
        End If

        For Each film As Film In filmsToProcess

            Dim file As String = GetParentPath(film.Path)
            If file = path Then
                str.Add("FILE|" & film.Path & "|" & film.Favoris.ToString)
            ElseIf Functions.isPathIsASubfolder(path, file) Then
                'ajouter les dossier dedans 1 par 1
                Dim tmppath As String = file
                ' The climb stops once tmppath has one more backslash than path, or the same
                ' number if path ends with one. Example: path C:\Films has one backslash, so a
                ' folder with three backslashes is walked up by GetParentPath until it has two.
                Dim length As Integer = 1
                If path.EndsWith("\") Then length = 0
                While Not Functions.CountThisChar(path, "\", False) + length = Functions.CountThisChar(tmppath, "\", False)
                    If Not Functions.isPathIsASubfolder(path, tmppath) Then Exit While
                    tmppath = GetParentPath(tmppath)
                End While
                ' Many films share a folder, so each DIR entry is added once, while FILE entries
                ' are one per film.
                If Not str.Contains("DIR|" & tmppath & "|False") Then str.Add("DIR|" & tmppath & "|False")
            End If
        Next
        ' Every entry starts with "DIR|" or "FILE|", so sorting puts folders before files, each
        ' group ordered by path.
        str.Sort()

        Return str
    End Function

    Private Sub AddCollectionOnTreeView(ByVal Rep As String, ByVal Parent As TreeNode)
        If nbRecursion >= 150 Then Exit Sub

        Try
            Dim DirectoryList As ArrayList = GetFileSystemEntries(Rep)

            For Each dir_ As String In DirectoryList

                Dim typeFicher As String = dir_.Split("|"c)(0)
                Dim nomFicher As String = dir_.Split("|"c)(1)
                Dim isFavoris As Boolean = CBool(dir_.Split("|"c)(2))
                Dim relativePath As String

                'LE NOM
                If Not Rep.Contains("COLLECTION|") Then
                    ' The label is the part of the full path after the parent path, without
                    ' backslashes. For example, parent C:\Films and child C:\Films\A give "\A",
                    ' then "A".
                    relativePath = Mid(nomFicher, Len(Rep) + 1)
                    relativePath = Replace(relativePath, "\", "")
                Else
                    relativePath = Functions.RetractPath(nomFicher)
                End If

                If typeFicher = "FILE" Then
                    ' Cuts from the last ".custom" to the end, so "Film.custom.avi" shows as
                    ' "Film".
                    If relativePath.Contains(".custom") Then relativePath = relativePath.Remove(relativePath.LastIndexOf(".custom"), relativePath.Length - relativePath.LastIndexOf(".custom"))
                    Me.AddNode(relativePath, nomFicher, True, isFavoris, Parent)
                Else
                    Dim tmp As TreeNode = Me.AddNode(relativePath, nomFicher, False, False, Parent)
                    nbRecursion += 1
                    AddCollectionOnTreeView(nomFicher, tmp)
                End If
            Next

        Catch ex As Exception
            Exit Sub
        End Try

        ' Undoes this level's count; the top call ends at -1, which ListMyFilms resets before the
        ' next collection.
        nbRecursion -= 1

    End Sub

    ''' <summary>
    ''' Collects descendants depth first, each parent before its children, but never adds parentNode
    ''' itself.
    ''' </summary>
    Private Sub GetAllChildren(ByVal parentNode As TreeNode, ByVal nodes As List(Of TreeNode))
        For Each childNode As TreeNode In parentNode.Nodes
            nodes.Add(childNode)
            GetAllChildren(childNode, nodes)
        Next
    End Sub

    ''' <summary>
    ''' Walks Parent links up to the root; a Nothing argument throws inside the Try, and the
    ''' function returns Nothing.
    ''' </summary>
    Public Function GetFirstNodeOfChild(ByVal childNode As TreeNode) As TreeNode

        Try
            While Not childNode.Parent Is Nothing
                childNode = childNode.Parent
            End While

            Return childNode
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Only nodes below the roots are searched, so a root's tag never matches; the first match in
    ''' depth-first order wins.
    ''' </summary>
    Public Function FindTreeNode(ByVal tag As String) As TreeNode
        Dim nodes As New List(Of TreeNode)
        For Each rootNode As TreeNode In Me.TheTreeview.Nodes
            GetAllChildren(rootNode, nodes)
        Next
        For Each node As TreeNode In nodes
            If node.Tag = tag Then
                Return node
            End If
        Next
        Return Nothing
    End Function

    Public Sub SetSelectedNode(ByVal TN As TreeNode)
        TheTreeview.SelectedNode = TN
    End Sub

    ''' <summary>
    ''' Tag and tooltip hold the full path that FindTreeNode matches against. A Nothing parent makes
    ''' a root with image 0; otherwise the node gets the folder, film or favoris image. Nodes.Add
    ''' runs through TheTreeview.Invoke on the control's thread, and any exception returns Nothing.
    ''' </summary>
    Private Function AddNode(ByVal name As String, ByVal path As String, ByVal isAFile As Boolean, ByVal isFavoris As Boolean, ByVal Parent As TreeNode) As TreeNode
        Try
            If Not Parent Is Nothing Then
                Dim dirNode As New TreeNode
                dirNode.Text = name
                dirNode.ToolTipText = path
                dirNode.Tag = path
                dirNode.SelectedImageIndex = 4
                If isAFile Then
                    If isFavoris Then
                        dirNode.ImageIndex = 3
                    Else
                        dirNode.ImageIndex = 2
                    End If
                Else
                    dirNode.ImageIndex = 1
                End If
                With TheTreeview
                    .Invoke(New TN_Delegate(AddressOf Parent.Nodes.Add), dirNode)
                End With
                Return dirNode
            Else
                Dim tmpTN As New TreeNode
                tmpTN.Text = name
                tmpTN.ToolTipText = path
                tmpTN.Tag = path
                tmpTN.SelectedImageIndex = 4
                tmpTN.ImageIndex = 0
                With TheTreeview
                    .Invoke(New TN_Delegate(AddressOf TheTreeview.Nodes.Add), tmpTN)
                End With
                Return tmpTN
            End If
        Catch ex As Exception : Return Nothing : End Try
    End Function
    ''' <summary>
    ''' Matches TreeNodeCollection.Add(TreeNode), which returns the new node's index.
    ''' </summary>
    Private Delegate Function TN_Delegate(ByVal a As TreeNode) As Integer
End Class
