''' <summary>
''' The two jobs that go through the Windows DLLs, which stubs/*.c stand in for: scanning a
''' collection folder into film records (kernel32's find functions, through DirectoryAPI) and
''' reading an AVI file's header (avifil32, through MovieInfos).
''' </summary>
Public Class NativeStubsTests
    Inherits DossierDeTest

    <Fact>
    Public Sub UnDossierDeCollectionDevientLesFichesDeSesFilms()
        DivXManager.CM = New CollectionManager()
        DivXManager.PM = New PreferenceManager()
        DivXManager.PM.extensionsFilm = New ObjectModel.Collection(Of String) From {".avi", ".mkv"}
        DivXManager.PM.searchFilm_Subfolder = True

        Dim dossier As String = Path.Combine(HOME_TEST, "Collection scannée")
        Dim profond As String = Path.Combine(dossier, "1/2/3/4/5")
        Directory.CreateDirectory(Path.Combine(profond, "6"))
        Directory.CreateDirectory(Path.Combine(dossier, "Sous-dossier"))
        For Each fichier As String In {"a.avi", "notes.txt", "Sous-dossier/b.MKV", "1/2/3/4/5/c.avi", "1/2/3/4/5/6/trop profond.avi"}
            File.WriteAllText(Path.Combine(dossier, fichier), "")
        Next
        ' From an up-to-date database, whatever the other tests registered.
        DivXManager.CM.UpdateFilmsDB()
        Dim cf As New CollectionFilms("Disques Durs", True, dossier)
        DivXManager.CM.AddNewCollectionDB(cf)

        DivXManager.CM.UpdateFilmsDB()

        ' Sub-folders down to five levels below the collection, films only; paths joined with "\".
        Dim attendus As String() = {dossier & "\a.avi", dossier & "\Sous-dossier\b.MKV", dossier & "\1\2\3\4\5\c.avi"}
        Dim trouves = DivXManager.CM.GetAllFilmsInDBForACollection(cf, False).Select(Function(f) f.Path)
        Assert.Equal(attendus.OrderBy(Function(p) p), trouves.OrderBy(Function(p) p))
        Assert.Equal(3, DivXManager.CM.nbNewFilmFoundAfterUpdateDB)

        ' The records are listed again on the next update: nothing new, and a deleted file loses
        ' its record.
        File.Delete(Path.Combine(dossier, "a.avi"))
        DivXManager.CM.UpdateFilmsDB()
        Assert.Equal(0, DivXManager.CM.nbNewFilmFoundAfterUpdateDB)
        Assert.Equal(2, DivXManager.CM.GetAllFilmsInDBForACollection(cf, False).Count)
    End Sub

    <Fact>
    Public Sub LEnTeteDUnFichierAVIEstLu()
        Dim dossier As String = Path.Combine(HOME_TEST, "AVI")
        Directory.CreateDirectory(dossier)
        ' 250 frames at 30000/1001 images/s in 320 x 240, and a shorter audio stream.
        Dim video = Bloc("strh", Entiers(&H73646976, &H58564944, 0, 0, 0, 1001, 30000, 0, 250, 0, 0, 0, 0, 0))
        Dim audio = Bloc("strh", Entiers(&H73647561, 0, 0, 0, 0, 1152, 44100, 0, 300, 0, 0, 0, 0, 0))
        Dim hdrl = Liste("hdrl", Bloc("avih", Entiers(33367, 100000, 0, &H10, 250, 0, 2, 0, 320, 240, 0, 0, 0, 0)),
                         Liste("strl", video), Liste("strl", audio))
        File.WriteAllBytes(dossier & "/film.avi", Bloc("RIFF", Concat(Text.Encoding.ASCII.GetBytes("AVI "), hdrl, Liste("movi", Bloc("00dc", New Byte(100) {})))))
        File.WriteAllText(dossier & "/film.mkv", "pas un AVI")

        ' The path as the film records give it.
        Dim infos = MovieInfos.GetMovieInformations(dossier & "\film.avi")
        Assert.True(infos.IsInitialized)
        Assert.Equal({320, 240, 2}, {infos.dwWidth, infos.dwHeight, infos.dwStreams})
        Assert.Equal({30000, 1001, 250}, {infos.dwRate, infos.dwScale, infos.dwLength})
        ' The video stream's own header.
        Assert.Equal({&H73646976, &H58564944}, {infos.fccType, infos.fccHandler})

        infos = MovieInfos.GetMovieInformations(dossier & "\film.mkv")
        Assert.False(infos.IsInitialized)
        Assert.Equal(0, infos.dwWidth)
    End Sub

    Private Shared Function Concat(ParamArray parties As Byte()()) As Byte()
        Return parties.SelectMany(Function(p) p).ToArray()
    End Function

    Private Shared Function Entiers(ParamArray valeurs As Integer()) As Byte()
        Return valeurs.SelectMany(Function(v) BitConverter.GetBytes(v)).ToArray()
    End Function

    Private Shared Function Bloc(id As String, contenu As Byte()) As Byte()
        Return Concat(Text.Encoding.ASCII.GetBytes(id), BitConverter.GetBytes(contenu.Length), contenu, New Byte(contenu.Length Mod 2 - 1) {})
    End Function

    Private Shared Function Liste(type As String, ParamArray blocs As Byte()()) As Byte()
        Return Bloc("LIST", Concat(Text.Encoding.ASCII.GetBytes(type), Concat(blocs)))
    End Function

End Class
