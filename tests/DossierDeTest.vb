<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Base of every test class. The test host runs with its own HOME under the temporary folder
''' (test.runsettings), so the program's data (<home>\DM4) never lands in the real home folder;
''' that folder is emptied once per run.
''' </summary>
Public MustInherit Class DossierDeTest

    Public Shared ReadOnly HOME_TEST As String = Environment.GetFolderPath(Environment.SpecialFolder.Personal)

    Private Shared ReadOnly homeVide As Boolean = ViderHome()

    Private Shared Function ViderHome() As Boolean
        If Not HOME_TEST.StartsWith(Path.GetTempPath()) Then
            Throw New InvalidOperationException("Les tests doivent tourner avec un HOME temporaire (test.runsettings), pas " & HOME_TEST)
        End If
        If Directory.Exists(HOME_TEST) Then Directory.Delete(HOME_TEST, True)
        Directory.CreateDirectory(HOME_TEST)
        Return True
    End Function

    Protected Sub New()
        If Not homeVide Then Throw New InvalidOperationException()
    End Sub

End Class
