Public Class PreferencesEtSecuriteTests
    Inherits DossierDeTest

    <Fact>
    Public Sub LesPreferencesEcritesSontRelues()
        DivXManager.CM = New CollectionManager()
        Dim pm As New PreferenceManager()
        pm.display_SizePelliculePercent = 60
        pm.extensionsFilm = ".avi .mkv"
        pm.askPassword_DeleteFilm = True
        pm.WritePreferencesInDB()

        Dim relu As New PreferenceManager()
        Assert.Equal(60, relu.display_SizePelliculePercent)
        Assert.Equal(".avi .mkv", relu.extensionsFilm)
        Assert.True(relu.askPassword_DeleteFilm)
    End Sub

End Class
