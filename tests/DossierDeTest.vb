<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Base of every test class. The test host runs with HOME set by test.runsettings, so the
''' program's data (<home>\DM4) never lands in the real home folder; it is emptied once per run.
''' </summary>
Public MustInherit Class DossierDeTest

    Public Const HOME_TEST As String = "/tmp/DivXManager.Tests.home"

    Private Shared ReadOnly homeVide As Boolean = ViderHome()

    Private Shared Function ViderHome() As Boolean
        If Environment.GetFolderPath(Environment.SpecialFolder.Personal) <> HOME_TEST Then
            Throw New InvalidOperationException("Les tests doivent tourner avec HOME=" & HOME_TEST & " (test.runsettings).")
        End If
        If Directory.Exists(HOME_TEST) Then Directory.Delete(HOME_TEST, True)
        Directory.CreateDirectory(HOME_TEST)
        Return True
    End Function

    Protected Sub New()
        If Not homeVide Then Throw New InvalidOperationException()
    End Sub

End Class
