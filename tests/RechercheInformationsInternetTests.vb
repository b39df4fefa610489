''' <summary>
''' The film-information search, through the program's own web code. It needs the stand-in web
''' server (stubs/WebStandIn) running and http_proxy pointing at it, as .ci/run sets up.
''' </summary>
Public Class RechercheInformationsInternetTests
    Inherits DossierDeTest

    <Fact>
    Public Sub UnFilmDuCatalogueRecoitSesInformations()
        ' Fresh managers are created so that the search and the update work from this test's
        ' database and preferences only.
        DivXManager.CM = New CollectionManager()
        DivXManager.PM = New PreferenceManager()
        Dim dossier As String = Path.Combine(HOME_TEST, "Films")
        Directory.CreateDirectory(dossier)
        ' CleanName turns this dotted name, with its year and release tags, into a query that the
        ' search resolves to exactly one page.
        Dim fichier As String = Path.Combine(dossier, "Le.Phare.des.Brumes.2004.FRENCH.DVDRip.avi")
        File.WriteAllText(fichier, "")
        Dim cf As New CollectionFilms("Disque dur", True, dossier)
        DivXManager.CM.AddNewCollectionDB(cf)
        Film.CreateNewFilmDB(fichier, cf)
        ' The collection is new, so its records folder holds only this film's record.
        Dim fiche As String = Directory.GetFiles(Var.DIRECTORY_DB_FILMS & "\" & cf.GetUUID)(0)

        ' As the automatic search does: the cleaned file name, then the single page found.
        Dim leFilm As New Film(fiche)
        Dim urls = InfoFilmAPI.GetURLsAllocineForFilm(Film.CleanName(leFilm.NomFichier))
        Assert.Equal(1, urls.Count)
        leFilm.UpdateInformations_WithAlloCine(urls(0), True, Nothing)

        ' The record is read again from disk, so every field checked below must have been written
        ' by the update.
        Dim relu As New Film(fiche)
        Assert.Equal("Le Phare des brumes", relu.NomAllocine)
        Assert.Equal("2004", relu.DateDeSortie)
        Assert.Equal("Hélène Marchal", relu.Realisateur)
        Assert.Equal("Paul Lestrade, Jeanne Colin, Marc Aubry", relu.Acteurs)
        Assert.Equal("Drame", relu.Genre)
        Assert.Equal("Français", relu.Nationalite)
        Assert.Equal("1h45", relu.Duree)
        Assert.Equal(4, relu.NoteAllocine)
        Assert.Equal("2 prix et 3 nominations", relu.Recompense)
        Assert.StartsWith("Un gardien de phare", relu.GetSynopsis())
        Assert.Equal(urls(0), relu.URLAllocine)
        ' Cover, poster and actor photos are stored under the collection's UUID and then the
        ' film's UUID. The cover goes in DIRECTORY_DB_JAQUETTES, and the poster and first three
        ' actor photos go in DIRECTORY_DB_IMAGES.
        Dim images As String = Var.DIRECTORY_DB_IMAGES & "\" & cf.GetUUID & "\" & relu.UUID
        Assert.True(File.Exists(Var.DIRECTORY_DB_JAQUETTES & "\" & cf.GetUUID & "\" & relu.UUID & ".png"))
        Assert.True(File.Exists(images & ".affiche.png"))
        Assert.True(File.Exists(images & ".acteur1.png") And File.Exists(images & ".acteur2.png") And File.Exists(images & ".acteur3.png"))
    End Sub

    <Fact>
    Public Sub UnePageSansActeursNeDonneAucunePhotoDActeur()
        DivXManager.CM = New CollectionManager()
        DivXManager.PM = New PreferenceManager()
        Dim cf As New CollectionFilms("Disque dur", True, HOME_TEST & "\SansActeurs")
        DivXManager.CM.AddNewCollectionDB(cf)
        Film.CreateNewFilmDB(HOME_TEST & "\SansActeurs\Lac.avi", cf)
        Dim fiche As String = Directory.GetFiles(Var.DIRECTORY_DB_FILMS & "\" & cf.GetUUID)(0)
        ' A film page with its poster but no actors heading ("Actrices et acteurs" or "Casting").
        Dim page As String = Path.Combine(HOME_TEST, "sans_acteurs.html")
        File.WriteAllText(page, "<div id=""title""><span itemprop=""name"">La Maison du lac</span></div>" &
                          "<div class=""poster""><img src=""http://www.allocine.fr/img/102_jaquette.jpg"" alt=""""></div>")

        Dim leFilm As New Film(fiche)
        leFilm.UpdateInformations_WithAlloCine(New Uri(page).AbsoluteUri, True, Nothing)

        Assert.Equal("La Maison du lac", New Film(fiche).NomAllocine)
        ' The title is still read, but a page without an actor heading produces no first actor
        ' photo.
        Assert.False(File.Exists(Var.DIRECTORY_DB_IMAGES & "\" & cf.GetUUID & "\" & leFilm.UUID & ".acteur1.png"))
    End Sub

    <Fact>
    Public Sub LaRechercheTrouvePlusieursFichesOuAucune()
        Dim plusieurs = InfoFilmAPI.GetURLsAllocineForFilm("la maison")
        ' Both pages are returned in this order. A query with no match gives an empty collection
        ' and not Nothing, because Assert.Empty would fail on Nothing.
        Assert.Equal({"http://www.allocine.fr/film/fichefilm_gen_cfilm=102.html", "http://www.allocine.fr/film/fichefilm_gen_cfilm=103.html"}, plusieurs)
        Assert.Empty(InfoFilmAPI.GetURLsAllocineForFilm("un film absent"))
    End Sub

End Class
