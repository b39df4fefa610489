''' <summary>
''' The tests here check that data survives being written and read back through a new instance, so
''' each value comes from the files on disk and not from an object still in memory. The constructor
''' gives each test a fresh CollectionManager before it runs. Preferences keep a changed percentage
''' and a changed list of film extensions. Setting an empty password leaves no password set. A real
''' password is checked case-sensitively and stored with a "PBKDF2:" prefix, and an older Base64
''' password file is accepted and then rewritten in that form. A new film record starts as never
''' seen, in "Films non triés" and not hidden, and keeps its rating, favourite flag and multi-line
''' synopsis.
''' </summary>
Public Class PreferencesEtSecuriteTests
    Inherits DossierDeTest

    Public Sub New()
        DivXManager.CM = New CollectionManager()
    End Sub

    <Fact>
    Public Sub LesPreferencesEcritesSontRelues()
        Dim pm As New PreferenceManager()
        pm.display_SizePelliculePercent = 60
        pm.extensionsFilm.Remove(".wmv")
        pm.askPassword_DeleteFilm = True
        pm.WritePreferencesInDB()

        Dim relu As New PreferenceManager()
        Assert.Equal(60, relu.display_SizePelliculePercent)
        Assert.DoesNotContain(".wmv", relu.extensionsFilm)
        Assert.Contains(".mkv", relu.extensionsFilm)
        Assert.True(relu.askPassword_DeleteFilm)
    End Sub

    <Fact>
    Public Sub UnMotDePasseDefiniEstVerifie()
        Dim sm As New SecurityManager()
        sm.SetNewPassword("")
        Assert.False(sm.IsPasswordSet())

        sm.SetNewPassword("Cinéma 2")
        Assert.True(sm.IsPasswordSet())
        Assert.True(sm.IsPasswordValid("Cinéma 2"))
        Assert.False(sm.IsPasswordValid("cinéma 2"))
        Assert.False(sm.IsPasswordValid(""))
        Assert.StartsWith("PBKDF2:", File.ReadAllText(Var.FILE_PREFERENCE_PASSWORD))
    End Sub

    <Fact>
    Public Sub UnAncienMotDePasseEnBase64EstAcceptepuisHache()
        Dim sm As New SecurityManager()
        File.WriteAllText(Var.FILE_PREFERENCE_PASSWORD, Convert.ToBase64String(Text.Encoding.Default.GetBytes("ancien")))
        Assert.False(sm.IsPasswordValid("autre"))
        Assert.True(sm.IsPasswordValid("ancien"))
        Assert.StartsWith("PBKDF2:", File.ReadAllText(Var.FILE_PREFERENCE_PASSWORD))
        Assert.True(sm.IsPasswordValid("ancien"))
    End Sub

    <Fact>
    Public Sub UneFicheDeFilmEcriteEstRelue()
        Dim cf As New CollectionFilms("Disques Durs", True, HOME_TEST & "\films")
        DivXManager.CM.AddNewCollectionDB(cf)
        Film.CreateNewFilmDB(HOME_TEST & "\films\Alien.avi", cf)

        Dim fiche As String = Directory.GetFiles(Var.DIRECTORY_DB_FILMS & "\" & cf.GetUUID())(0)
        Dim f As New Film(fiche)
        Assert.Equal(HOME_TEST & "\films\Alien.avi", f.Path)
        Assert.Equal(cf.GetUUID(), f.UUID_CF)
        Assert.Equal(Film.ETAT_LECTURE_JAMAIS_VU, f.EtatLecture)
        Assert.Equal("Films non triés", f.Genre)
        Assert.False(f.Hide)

        f.NoteUser = 4
        f.Favoris = True
        f.SetSynopsis("Un cargo." & vbNewLine & "Un monstre.")
        f.WriteInformationsInDB()
        Dim relu As New Film(fiche)
        Assert.Equal(4, relu.NoteUser)
        Assert.True(relu.Favoris)
        Assert.Equal("Un cargo." & vbNewLine & "Un monstre.", relu.GetSynopsis())
    End Sub

End Class
