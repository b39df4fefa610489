' Keeps the catalogue of film collections and their per-collection record folders in step with the
' disk. Collections are stored one per line in the file named by Var.FILE_PREFERENCE_COLLECTION
' and parsed through CollectionFilms. Each collection owns a folder named by its UUID under each
' of the films, images and jackets roots, and every file in its films folder is read back as one
' Film. Methods that change collections, extensions or film files only raise UpdateDBIsRequired.
' UpdateFilmsDB later rescans the enabled, available collections and adds or drops records. The
' constructor creates the folders and preference file that the other methods read.
Imports System
Imports System.Collections.ObjectModel
Imports System.IO
Imports Microsoft.VisualBasic.FileIO

Public Class CollectionManager

    ''' <summary>
    ''' Reset to an empty string by the constructor and by each FindAllFilmsInCollection call;
    ''' nothing in this class appends to it.
    ''' </summary>
    Public ErrorsDuringFindFilms As String = ""

    ''' <summary>
    ''' Depth allowance, in folder levels below a collection root, shared by the scan limit in
    ''' FindAllFilmsInCollection and the match window in IsCollectionAlreadyImported.
    ''' </summary>
    Public Shared ReadOnly MaxDossierAuthorized As Integer = 5

    ''' <summary>
    ''' Raised by the methods that change collections, film files or extensions, and cleared only by
    ''' UpdateFilmsDB and the constructor, so it tells whether a rescan has run since the last
    ''' change.
    ''' </summary>
    Private UpdateDBIsRequired As Boolean
    ''' <summary>
    ''' Becomes True after the first UpdateFilmsDB run; outside the constructor this class never
    ''' sets it back.
    ''' </summary>
    Private DBHasBeenUpdated As Boolean

    ''' <summary>
    ''' Count of records created by the last UpdateFilmsDB run; that method resets it to zero at its
    ''' start.
    ''' </summary>
    Public nbNewFilmFoundAfterUpdateDB As Integer = 0

    Public Function IsDBHasBeenUpdated() As Boolean
        Return DBHasBeenUpdated
    End Function

    Public Function IsUpdateDBRequired() As Boolean
        Return UpdateDBIsRequired
    End Function

    ''' <summary>
    ''' Each collection is one line of the preference file, so the line count is the collection
    ''' count; a missing file counts as none.
    ''' </summary>
    Public Function GetNumberOfCollectionImported() As Integer
        If IO.File.Exists(Var.FILE_PREFERENCE_COLLECTION) Then
            Return IO.File.ReadAllLines(Var.FILE_PREFERENCE_COLLECTION).Count
        Else
            Return 0
        End If
    End Function

    Public Sub ANewExtensionHasBeenAdded()
        UpdateDBIsRequired = True
    End Sub

    ''' <summary>
    ''' Scans the records of all collections, including disabled, unavailable and hidden ones. The
    ''' match is a case-sensitive suffix test on the stored file name, and the flag is raised only
    ''' when a record is removed.
    ''' </summary>
    Public Sub RemoveAllFilmsInDBForThisExtension(extension As String)
        For Each film As Film In GetAllFilmsInDBForEveryCollections(False, False, False)

            If film.NomFichier.EndsWith(extension) Then
                UpdateDBIsRequired = True
                film.RemoveDB()
            End If
        Next

    End Sub


    ''' <summary>
    ''' Checks run in order: source, destination, then name clash, so an existing target is refused
    ''' before any copy starts. With AllDialogs the shell shows progress and error dialogs, and a
    ''' user cancel throws because of UICancelOption.ThrowException.
    ''' </summary>
    Private Sub CopyOrMoveTo(Move As Boolean, pathFileSource As String, pathDirectoryDestination As String)
        If Not IO.File.Exists(pathFileSource) Then
            Throw New Exception("Le fichier '" & pathFileSource & "' n'existe pas.")
        End If

        If Not IO.Directory.Exists(pathDirectoryDestination) Then
            Throw New Exception("Le dossier de destination '" & pathDirectoryDestination & "' n'existe pas.")
        End If

        ' The added separator lets the target be built by plain concatenation, e.g. "E:\Films" and
        ' "a.avi" give "E:\Films\a.avi".
        If Not pathDirectoryDestination.EndsWith("\") Then pathDirectoryDestination += "\"
        Dim fileName As String = My.Computer.FileSystem.GetName(pathFileSource)

        If IO.File.Exists(pathDirectoryDestination & fileName) Then
            Throw New Exception("Ce fichier existe déjà dans ce dossier: '" & pathDirectoryDestination & fileName & "'")
        End If

        If Move Then
            My.Computer.FileSystem.MoveFile(pathFileSource, pathDirectoryDestination & fileName, UIOption.AllDialogs, UICancelOption.ThrowException)
        Else
            My.Computer.FileSystem.CopyFile(pathFileSource, pathDirectoryDestination & fileName, UIOption.AllDialogs, UICancelOption.ThrowException)
        End If

    End Sub

    Public Sub CopyFilmTo(pathFileSource As String, pathDirectoryDestination As String)
        CopyOrMoveTo(False, pathFileSource, pathDirectoryDestination)
        ' The flag is raised only after the copy succeeds; an exception from CopyOrMoveTo leaves
        ' it unchanged, and the same holds for MoveFilmTo.
        UpdateDBIsRequired = True
    End Sub

    Public Sub MoveFilmTo(pathFileSource As String, pathDirectoryDestination As String)
        CopyOrMoveTo(True, pathFileSource, pathDirectoryDestination)
        UpdateDBIsRequired = True
    End Sub

    ''' <summary>
    ''' Returns the stored path of the first collection whose folder contains the chosen path within
    ''' MaxDossierAuthorized extra levels, or an empty string. Example: collection "D:\Films" splits
    ''' into 2 parts, so the window is 2 to 7; choosing "D:\Films\SF\2001" gives 4 parts and returns
    ''' "D:\Films".
    ''' </summary>
    Public Function IsCollectionAlreadyImported(pathCollection As String) As String

        For Each collection As CollectionFilms In GetCollections(False, False)
            ' Both separators are compared as "\": the folder dialog may give "/" paths.
            Dim PathCol As String = collection.GetPath.Replace("/", "\")
            Dim Pathselected As String = pathCollection.Replace("/", "\")

            ' The trailing separator stops "D:\Films" from matching a chosen path under
            ' "D:\Films2".
            If Not PathCol.EndsWith("\") Then PathCol += "\"
            If Not Pathselected.EndsWith("\") Then Pathselected += "\"

            If Not Pathselected.Contains(PathCol) Then Continue For

            ' Part counts are taken from the unnormalised paths, splitting on both separators.
            Dim dossierSouhaitéMin As Integer = collection.GetPath.Split("\"c, "/"c).Count
            Dim dossierSouhaitéMax As Integer = dossierSouhaitéMin + MaxDossierAuthorized
            Dim nbDossier As Integer = pathCollection.Split("\"c, "/"c).Count
            If nbDossier >= dossierSouhaitéMin And nbDossier <= dossierSouhaitéMax Then
                Return collection.GetPath
            End If

        Next
        Return ""
    End Function

    ''' <summary>
    ''' Each line is parsed and written back through CollectionFilms.ToString, so every entry is
    ''' re-serialised, not only the matching one. The path match is exact and case-sensitive. With
    ''' no preference file nothing happens and the flag stays unchanged.
    ''' </summary>
    Public Sub EnableCollection(pathCollection As String, enabled As Boolean)

        If IO.File.Exists(Var.FILE_PREFERENCE_COLLECTION) Then
            UpdateDBIsRequired = True
            Dim str As String = ""
            For Each ColDB As String In IO.File.ReadAllLines(Var.FILE_PREFERENCE_COLLECTION)
                Dim collection As New CollectionFilms(ColDB)
                If collection.GetPath = pathCollection Then
                    collection.SetEnabled(enabled)
                End If
                str += collection.ToString() & vbCrLf
            Next
            IO.File.WriteAllText(Var.FILE_PREFERENCE_COLLECTION, str)
        End If
    End Sub

    ''' <summary>
    ''' The filters combine, so a line is kept only if it passes every requested test. (False,
    ''' False) returns every line in file order, and a missing file gives an empty collection.
    ''' </summary>
    Public Function GetCollections(onlyAvailable As Boolean, onlyEnabled As Boolean) As Collection(Of CollectionFilms)
        Dim c As New Collection(Of CollectionFilms)

        If IO.File.Exists(Var.FILE_PREFERENCE_COLLECTION) Then

            Dim ListOfCollectionDB() As String = IO.File.ReadAllLines(Var.FILE_PREFERENCE_COLLECTION)
            For i As Integer = 0 To ListOfCollectionDB.Length - 1
                Dim ColDB As String = ListOfCollectionDB(i)
                Dim collection As New CollectionFilms(ColDB)

                If onlyEnabled Then
                    If Not collection.IsEnabled() Then Continue For
                End If

                If onlyAvailable Then
                    If Not collection.IsAvailable() Then Continue For
                End If

                c.Add(collection)
            Next

        End If
        Return c
    End Function

    ''' <summary>
    ''' Returns the first entry whose stored path equals the argument exactly, or Nothing when no
    ''' line matches.
    ''' </summary>
    Public Function GetCollection(pathCollection As String) As CollectionFilms
        For Each ColDB As String In IO.File.ReadAllLines(Var.FILE_PREFERENCE_COLLECTION)
            Dim collection As New CollectionFilms(ColDB)
            If collection.GetPath() = pathCollection Then Return collection
        Next

        Return Nothing
    End Function

    ''' <summary>
    ''' Each removal rereads and rewrites the preference file, so the list is taken once up front
    ''' and the collections are removed one path at a time.
    ''' </summary>
    Public Sub RemoveAllCollections(removeFolders As Boolean)
        For Each collection In GetCollections(False, False)
            RemoveCollection(collection.GetPath, removeFolders)
        Next

    End Sub

    ''' <summary>
    ''' Folders are deleted before the preference file is rewritten. Any exception in either step is
    ''' shown in a message box and not rethrown, so UpdateCollectionDB checks the result by
    ''' rereading the file. The GetCollection lookup runs outside the Try.
    ''' </summary>
    Public Sub RemoveCollection(pathCollection As String, removeFolders As Boolean)
        Dim str As String = ""
        Dim collection As CollectionFilms = GetCollection(pathCollection)
        Dim uui_collection As String = collection.GetUUID()
        Try

            If removeFolders Then

                If IO.Directory.Exists(Var.DIRECTORY_DB_FILMS & "\" & uui_collection) Then IO.Directory.Delete(Var.DIRECTORY_DB_FILMS & "\" & uui_collection, True)
                If IO.Directory.Exists(Var.DIRECTORY_DB_IMAGES & "\" & uui_collection) Then IO.Directory.Delete(Var.DIRECTORY_DB_IMAGES & "\" & uui_collection, True)
                If IO.Directory.Exists(Var.DIRECTORY_DB_JAQUETTES & "\" & uui_collection) Then IO.Directory.Delete(Var.DIRECTORY_DB_JAQUETTES & "\" & uui_collection, True)

            End If

            For Each ColDB As String In IO.File.ReadAllLines(Var.FILE_PREFERENCE_COLLECTION)
                collection = New CollectionFilms(ColDB)
                ' Unmatched lines are kept verbatim rather than re-serialised, and every line with
                ' the matching path is dropped.
                If collection.GetPath <> pathCollection Then
                    str += ColDB & vbCrLf
                End If

            Next

            IO.File.WriteAllText(Var.FILE_PREFERENCE_COLLECTION, str)
            UpdateDBIsRequired = True
        Catch ex As Exception
            MessageBox.Show("Impossible de supprimer cette collection !" & vbCrLf & "Veuillez fermer DivX Manager, et recommencez SVP.", " ", MessageBoxButtons.OK, MessageBoxIcon.Stop)
        End Try

    End Sub

    ''' <summary>
    ''' Depth-first walk that appends matching file paths to tabFilmsFound. A folder is skipped once
    ''' its separator count reaches maxDossier, and subfolders are entered only when the subfolder
    ''' search preference is on. The files of a folder are recorded before any of its subfolders is
    ''' visited.
    ''' </summary>
    Private Sub GetAllFilms(MainPath As String, maxDossier As Long, tabFilmsFound As Collection(Of String))

        'Pour eviter les avalanches de dossier sans interet
        If Functions.CountThisChar(MainPath, "\", False) >= maxDossier Then
            Exit Sub
        End If

        Dim tabDirectory As New Collection(Of String)

        For Each elem As DirectoryAPI.Info In DirectoryAPI.GetFilesAndDirectories(MainPath)
            If elem.IsDirectory Then
                tabDirectory.Add(elem.Path)
            Else
                ' A file counts only if its extension, as returned by GetFileExtension, is in the
                ' preference's film extension list.
                Dim ext As String = Functions.GetFileExtension(elem.Path, True)
                If DivXManager.PM.extensionsFilm.Contains(ext) Then
                    tabFilmsFound.Add(elem.Path)
                End If
            End If

        Next

        If DivXManager.PM.searchFilm_Subfolder Then
            For Each pathDir As String In tabDirectory
                GetAllFilms(pathDir, maxDossier, tabFilmsFound)
            Next
        End If

    End Sub

    ''' <summary>
    ''' Replaces a collection's entry and repoints its film records to the new path.
    ''' RemoveCollection is called with removeFolders False, so the old UUID folders remain and the
    ''' old records can still be read below.
    ''' </summary>
    Public Sub UpdateCollectionDB(CFOld As CollectionFilms, CFNew As CollectionFilms)
        UpdateDBIsRequired = True

        RemoveCollection(CFOld.GetPath, False)
        ' RemoveCollection does not rethrow its errors; if the old entry is still listed, the
        ' rewrite failed and the method stops before adding the new entry.
        If GetCollection(CFOld.GetPath) IsNot Nothing Then Exit Sub
        AddNewCollectionDB(CFNew)


        Dim newPath As String = CFNew.GetPath()
        Dim oldPath As String = CFOld.GetPath()
        ' Trailing separators limit the replace to whole folder names: going from "D:\Films\" to
        ' "E:\Movies\" turns "D:\Films\x.avi" into "E:\Movies\x.avi" and leaves "D:\Films2\y.avi"
        ' alone.
        If Not newPath.EndsWith("\") Then newPath += "\"
        If Not oldPath.EndsWith("\") Then oldPath += "\"

        For Each film As Film In GetAllFilmsInDBForACollection(CFOld, False)
            film.PathCollection = CFNew.GetPath()
            film.Path = film.Path.Replace(oldPath, newPath)
            film.WriteInformationsInDB()
        Next

    End Sub

    ''' <summary>
    ''' Appends one line to the preference file and creates the three UUID folders; CreateDirectory
    ''' does nothing for a folder that already exists.
    ''' </summary>
    Public Sub AddNewCollectionDB(collection As CollectionFilms)
        UpdateDBIsRequired = True

        IO.File.AppendAllText(Var.FILE_PREFERENCE_COLLECTION, collection.ToString() & vbCrLf)
        Dim uui_collection As String = collection.GetUUID()
        IO.Directory.CreateDirectory(Var.DIRECTORY_DB_FILMS & "\" & uui_collection)
        IO.Directory.CreateDirectory(Var.DIRECTORY_DB_IMAGES & "\" & uui_collection)
        IO.Directory.CreateDirectory(Var.DIRECTORY_DB_JAQUETTES & "\" & uui_collection)
    End Sub

    ''' <summary>
    ''' Any exception from the existence check is reported as unavailable rather than raised.
    ''' </summary>
    Public Function IsCollectionAvailable(path As String) As Boolean
        Try
            Return IO.Directory.Exists(path)
        Catch ex As Exception
            Return False
        End Try

    End Function

    ''' <summary>
    ''' With a separator count of 1 for "D:\Films", the limit is 1 + 1 + 5 = 7. Folders down to five
    ''' levels below the root (6 separators) are scanned, and deeper ones are skipped.
    ''' </summary>
    Public Function FindAllFilmsInCollection(PathDirectory As String) As Collection(Of String)
        ErrorsDuringFindFilms = ""

        Dim filmList As New Collection(Of String)
        ' Cherche les films dans un dossier recursivement
        Dim maxAuthorized As Long = (Functions.CountThisChar(PathDirectory, "\", False) + 1 + MaxDossierAuthorized)
        GetAllFilms(PathDirectory, maxAuthorized, filmList)

        Return filmList
    End Function

    ''' <summary>
    ''' Only enabled, available collections are rescanned; records of the others are neither checked
    ''' nor removed. listFilmsFound spans all collections and holds lower-cased paths, so a path
    ''' already recorded or created earlier in the run is not created again, even under another
    ''' collection.
    ''' </summary>
    Public Sub UpdateFilmsDB()
        UpdateDBIsRequired = False
        Dim listFilmsFound As New Collection(Of String)

        nbNewFilmFoundAfterUpdateDB = 0
        For Each collection As CollectionFilms In GetCollections(True, True)

            Dim listFilms As Collection(Of String) = FindAllFilmsInCollection(collection.GetPath())
            Dim listFilmsInDB As Collection(Of Film) = GetAllFilmsInDBForACollection(collection, False)

            'Suppression des films en BDD, qui ne sont plus existants
            For Each film As Film In listFilmsInDB
                'Stocke les films trouvés, pour eviter les doublons
                listFilmsFound.Add(film.Path.ToLower)

                ' Records are removed only when their file no longer exists on disk.
                If Not File.Exists(film.Path) Then
                    film.RemoveDB()
                End If
            Next

            'Ajout des nouveaux films dans la base de donnée
            For Each filmPath As String In listFilms
                ' IndexOf is a linear search, so each scanned path costs a pass over all paths
                ' gathered so far.
                If listFilmsFound.IndexOf(filmPath.ToLower) = -1 Then
                    Film.CreateNewFilmDB(filmPath, collection)
                    listFilmsFound.Add(filmPath.ToLower)
                    nbNewFilmFoundAfterUpdateDB += 1
                End If
            Next
        Next

        DBHasBeenUpdated = True
    End Sub


    ''' <summary>
    ''' Deduplicates by exact, case-sensitive path, keeping the first record met in collection
    ''' order. The flags pass straight through to GetCollections and GetAllFilmsInDBForACollection.
    ''' </summary>
    Public Function GetAllFilmsInDBForEveryCollections(onlyIfCollectionAvailable As Boolean, onlyIfCollectionEnabled As Boolean, onlyIfFilmIsNotHide As Boolean) As Collection(Of Film)
        Dim filmList As New Collection(Of Film)
        Dim listFilmsFound As New Collection(Of String)
        For Each collection As CollectionFilms In GetCollections(onlyIfCollectionAvailable, onlyIfCollectionEnabled)
            For Each film As Film In GetAllFilmsInDBForACollection(collection, onlyIfFilmIsNotHide)
                If listFilmsFound.IndexOf(film.Path) = -1 Then
                    filmList.Add(film)
                    listFilmsFound.Add(film.Path)
                End If
            Next
        Next

        Return filmList

    End Function

    ''' <summary>
    ''' For each listed collection, a plain file holding one of its UUID folder names is deleted and
    ''' replaced by the folder, so each collection ends with its three folders.
    ''' </summary>
    Public Sub FixDB()
        For Each collection As CollectionFilms In GetCollections(False, False)
            If Not IO.Directory.Exists(Var.DIRECTORY_DB_FILMS & "\" & collection.GetUUID()) Then
                If IO.File.Exists(Var.DIRECTORY_DB_FILMS & "\" & collection.GetUUID()) Then IO.File.Delete(Var.DIRECTORY_DB_FILMS & "\" & collection.GetUUID())
                IO.Directory.CreateDirectory(Var.DIRECTORY_DB_FILMS & "\" & collection.GetUUID())
            End If
            If Not IO.Directory.Exists(Var.DIRECTORY_DB_IMAGES & "\" & collection.GetUUID()) Then
                If IO.File.Exists(Var.DIRECTORY_DB_IMAGES & "\" & collection.GetUUID()) Then IO.File.Delete(Var.DIRECTORY_DB_IMAGES & "\" & collection.GetUUID())
                IO.Directory.CreateDirectory(Var.DIRECTORY_DB_IMAGES & "\" & collection.GetUUID())
            End If
            If Not IO.Directory.Exists(Var.DIRECTORY_DB_JAQUETTES & "\" & collection.GetUUID()) Then
                If IO.File.Exists(Var.DIRECTORY_DB_JAQUETTES & "\" & collection.GetUUID()) Then IO.File.Delete(Var.DIRECTORY_DB_JAQUETTES & "\" & collection.GetUUID())
                IO.Directory.CreateDirectory(Var.DIRECTORY_DB_JAQUETTES & "\" & collection.GetUUID())
            End If
        Next
    End Sub

    ''' <summary>
    ''' Each file directly in the collection's UUID folder is read as one Film, and subfolders are
    ''' ignored. The folder is created first if missing, so a new or damaged collection yields an
    ''' empty list.
    ''' </summary>
    Public Function GetAllFilmsInDBForACollection(CF As CollectionFilms, onlyIfFilmIsNotHide As Boolean) As Collection(Of Film)

        Dim filmList As New Collection(Of Film)

        Dim uui_collection As String = CF.GetUUID()
        Dim DBPath As String = Var.DIRECTORY_DB_FILMS & "\" & uui_collection
        If Not IO.Directory.Exists(DBPath) Then
            If IO.File.Exists(DBPath) Then IO.File.Delete(DBPath)
            IO.Directory.CreateDirectory(DBPath)
        End If

        For Each elem As DirectoryAPI.Info In DirectoryAPI.GetFilesAndDirectories(DBPath)
            If elem.IsDirectory Then Continue For

            Dim f As New Film(elem.Path)
            ' And evaluates both sides, so Hide is read for every record even when the filter is
            ' off.
            If onlyIfFilmIsNotHide And f.Hide Then Continue For
            filmList.Add(f)
        Next

        Return filmList
    End Function


    ''' <summary>
    ''' Creates the root folders, first deleting any plain file that holds one of their names, then
    ''' marks the main folder hidden; SetAttr replaces its attributes with Hidden alone.
    ''' </summary>
    Private Sub InitDossiersDB()
        If Not IO.Directory.Exists(Var.DIRECTORY_DB_MAIN) Then
            If IO.File.Exists(Var.DIRECTORY_DB_MAIN) Then IO.File.Delete(Var.DIRECTORY_DB_MAIN)
            IO.Directory.CreateDirectory(Var.DIRECTORY_DB_MAIN)
        End If
        If Not IO.Directory.Exists(Var.DIRECTORY_DB_FILMS) Then
            If IO.File.Exists(Var.DIRECTORY_DB_FILMS) Then IO.File.Delete(Var.DIRECTORY_DB_FILMS)
            IO.Directory.CreateDirectory(Var.DIRECTORY_DB_FILMS)
        End If
        If Not IO.Directory.Exists(Var.DIRECTORY_DB_JAQUETTES) Then
            If IO.File.Exists(Var.DIRECTORY_DB_JAQUETTES) Then IO.File.Delete(Var.DIRECTORY_DB_JAQUETTES)
            IO.Directory.CreateDirectory(Var.DIRECTORY_DB_JAQUETTES)
        End If
        If Not IO.Directory.Exists(Var.DIRECTORY_DB_IMAGES) Then
            If IO.File.Exists(Var.DIRECTORY_DB_IMAGES) Then IO.File.Delete(Var.DIRECTORY_DB_IMAGES)
            IO.Directory.CreateDirectory(Var.DIRECTORY_DB_IMAGES)
        End If
        If Not IO.Directory.Exists(Var.DIRECTORY_DB_PREFERENCES) Then
            If IO.File.Exists(Var.DIRECTORY_DB_PREFERENCES) Then IO.File.Delete(Var.DIRECTORY_DB_PREFERENCES)
            IO.Directory.CreateDirectory(Var.DIRECTORY_DB_PREFERENCES)
        End If
        SetAttr(Var.DIRECTORY_DB_MAIN, FileAttribute.Hidden)
    End Sub

    ''' <summary>
    ''' Only enabled collections count, so a disabled collection whose folder is missing does not
    ''' make this True.
    ''' </summary>
    Public Function isThereCollectionsUnavailable() As Boolean
        For Each collection As CollectionFilms In GetCollections(False, True)
            If Not collection.IsAvailable Then Return True
        Next
        Return False
    End Function

    ''' <summary>
    ''' Creates an empty preference file so that later ReadAllLines calls find it.
    ''' </summary>
    Private Sub InitPreferences()
        If Not IO.File.Exists(Var.FILE_PREFERENCE_COLLECTION) Then IO.File.WriteAllText(Var.FILE_PREFERENCE_COLLECTION, "")
    End Sub

    ''' <summary>
    ''' FixDB reads the preference file through GetCollections, so InitPreferences must run before
    ''' it. Any failure in these steps shows a fatal error message and calls DivXManager.Close.
    ''' </summary>
    Public Sub New()
        Try
            ErrorsDuringFindFilms = ""
            InitDossiersDB()
            InitPreferences()
            FixDB()
            Me.UpdateDBIsRequired = False
            Me.DBHasBeenUpdated = False
        Catch ex As Exception
            MessageBox.Show("Impossible de creer la base de donnée." & vbCrLf & "DivX Manager va s'arreter.", "Erreur fatale", MessageBoxButtons.OK, MessageBoxIcon.Error)
            DivXManager.Close()
        End Try
    End Sub
End Class
