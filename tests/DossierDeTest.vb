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

    ''' <summary>
    ''' A collection holding one empty file per name, each with its record in the database.
    ''' </summary>
    Protected Shared Function Collection(ByVal dossier As String, ByVal ParamArray noms() As String) As CollectionFilms
        Directory.CreateDirectory(dossier)
        Dim cf As New CollectionFilms("Disques Durs", True, dossier)
        DivXManager.CM.AddNewCollectionDB(cf)
        For Each nom As String In noms
            File.WriteAllText(dossier & "\" & nom, "")
            Film.CreateNewFilmDB(dossier & "\" & nom, cf)
        Next
        Return cf
    End Function

    ''' <summary>
    ''' Preferences of a start that is not the first one (no wizard), with no scan of the folders and
    ''' no message box: the films by real name, grouped by genre, with their reading state.
    ''' </summary>
    Protected Shared Sub PreferencesSansQuestion()
        Dim pm As New PreferenceManager()
        pm.askPassword_StartDivXManager = False
        pm.display_NameOfFilmByRealName = True
        pm.searchNewFilmsAtStartup = False
        pm.display_MessageIfACollectionIsUnavailable = False
        pm.display_TypeAffichageOfFilmByDefault = DivXManager.TYPE_AFFICHAGE_GENRE
        pm.display_ModeAffichageOfFilmByDefault = DivXManager.MODE_AFFICHAGE_ETAT_LECTURE
        pm.WritePreferencesInDB()
        File.Delete(Var.FILE_STARTUP)
    End Sub

    ''' <summary>Lets the windows work until the condition holds, for that many seconds at most.</summary>
    Protected Shared Sub Attendre(ByVal condition As Func(Of Boolean), Optional ByVal secondes As Integer = 30)
        Dim limite As Date = Now.AddSeconds(secondes)
        While Not condition() AndAlso Now < limite
            System.Windows.Forms.Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
        Assert.True(condition())
    End Sub

    ''' <summary>
    ''' The popup of type T that a hover of the item opens, the pointer resting at (500, 300); the
    ''' popup closes once the pointer leaves that point.
    ''' </summary>
    Protected Shared Function Survoler(Of T As System.Windows.Forms.Form)(ByVal liste As System.Windows.Forms.ListView, ByVal item As System.Windows.Forms.ListViewItem) As T
        System.Windows.Forms.Cursor.Position = New Drawing.Point(500, 300)
        GetType(System.Windows.Forms.ListView).GetMethod("OnItemMouseHover", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(liste, {New System.Windows.Forms.ListViewItemMouseHoverEventArgs(item)})
        Return System.Windows.Forms.Application.OpenForms.OfType(Of T)().Single()
    End Function

    ''' <summary>The main window as the start opens it: the default instance, My.Forms.DivXManager.</summary>
    Protected Shared Function InstanceParDefaut() As DivXManager
        Dim forms As Object = GetType(DivXManager).Assembly.GetType("DivX_Manager.My.MyProject").GetProperty("Forms", Reflection.BindingFlags.Static Or Reflection.BindingFlags.NonPublic).GetValue(Nothing, Nothing)
        Return CType(forms.GetType().GetProperty("DivXManager").GetValue(forms, Nothing), DivXManager)
    End Function

End Class
