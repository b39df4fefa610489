Imports System.Net
Imports System.Reflection
Imports System.Windows.Forms

''' <summary>
''' The start of DivX Manager (first start, safe mode, a queued restore, new films found), the
''' backup of the database and the update check. Each test starts from an empty database; the
''' dialogs that open on the way are answered once they are shown, the message boxes by their Yes
''' or OK button.
''' </summary>
Public Class DemarrageEtBaseDeDonneesTests
    Inherits DossierDeTest

    Private Shared ReadOnly BUREAU As String = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
    Private messages As New List(Of String)

    Public Sub New()
        If Directory.Exists(Var.DIRECTORY_DB_MAIN) Then Directory.Delete(Var.DIRECTORY_DB_MAIN, True)
        File.Delete(Var.DIRECTORY_DOCUMENT & "\DM_RESTORE_DB_REQUIRED")
        Directory.CreateDirectory(BUREAU)
        DivXManager.CM = New CollectionManager()
    End Sub

    ''' <summary>Preferences of a start that is not the first one, with no question asked.</summary>
    Private Shared Sub Preferences(chercherNouveauxFilms As Boolean)
        DivXManager.PM = New PreferenceManager()
        DivXManager.PM.searchNewFilmsAtStartup = chercherNouveauxFilms
        DivXManager.PM.display_MessageIfACollectionIsUnavailable = False
        DivXManager.PM.WritePreferencesInDB()
    End Sub

    Private Shared Function Ctl(Of T As Control)(f As Form, nom As String) As T
        Return CType(f.Controls.Find(nom, True)(0), T)
    End Function

    ''' <summary>
    ''' Runs action while each window that opens is answered once shown: a message box is noted and
    ''' closed by its Yes or OK button, any other dialog is handed to repondre (from the message
    ''' loop, so that it may open dialogs in its turn).
    ''' </summary>
    Private Sub AvecReponses(action As Action, Optional repondre As Action(Of Form) = Nothing)
        Dim vues As New List(Of Form)
        Dim erreurs As New List(Of Exception)
        Dim minuterie As New Timer With {.Interval = 50}
        AddHandler minuterie.Tick,
            Sub()
                For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                    If Not f.Visible OrElse vues.Contains(f) OrElse TypeOf f Is DivXManager OrElse TypeOf f Is ProgressDialog Then Continue For
                    vues.Add(f)
                    If f.GetType().Name = "MessageBoxForm" Then
                        messages.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f)))
                        Dim boutons = f.Controls.OfType(Of Button)()
                        Dim bouton As Button = If(boutons.FirstOrDefault(Function(b) b.Text = "Yes"), boutons.First(Function(b) b.Text = "OK"))
                        f.BeginInvoke(New MethodInvoker(Sub() bouton.PerformClick()))
                    ElseIf repondre IsNot Nothing Then
                        ' BeginInvoke keeps an exception to itself: a failed Assert closes the dialog,
                        ' which would else stay open, and fails the test below.
                        f.BeginInvoke(New MethodInvoker(Sub()
                                                            Try
                                                                repondre(f)
                                                            Catch ex As Exception
                                                                erreurs.Add(ex)
                                                                f.Close()
                                                            End Try
                                                        End Sub))
                    End If
                Next
            End Sub
        minuterie.Start()
        Try
            action()
        Finally
            minuterie.Dispose()
        End Try
        If erreurs.Count > 0 Then Throw erreurs(0)
    End Sub

    Private Shared Sub Montrer(dlg As Form, actionsUtilisateur As Action)
        AddHandler dlg.Shown, Sub() actionsUtilisateur()
        dlg.ShowDialog()
    End Sub

    ''' <summary>
    ''' Starts DivX Manager (Load, then Shown and the first load of the films) and waits until that
    ''' load is over, answering the dialogs of the start with repondre.
    ''' </summary>
    Private Function Demarrer(repondre As Action(Of Form)) As DivXManager
        Dim fenetre As DivXManager = InstanceParDefaut()
        AvecReponses(Sub()
                         fenetre.Show()
                         Dim chargement As Label = Ctl(Of Label)(fenetre, "L_ChargementTreeViewFilms")
                         Attendre(Function() Not chargement.Visible AndAlso Not Application.OpenForms.OfType(Of ProgressDialog)().Any(), 60)
                         ' The loading worker's last calls to the window.
                         Dim fin As Date = Now.AddMilliseconds(300)
                         While Now < fin
                             Application.DoEvents()
                         End While
                     End Sub, repondre)
        Return fenetre
    End Function

    <Fact>
    Public Sub LesChoixDeLAssistantDuPremierDemarrageSontEnregistres()
        Dim etape1Gardee As Boolean
        Dim fenetre As DivXManager = Demarrer(
            Sub(f)
                If TypeOf f Is PasswordSet Then
                    Ctl(Of TextBox)(f, "TB_NewPassword").Text = "Cinéma"
                    Ctl(Of TextBox)(f, "TB_Confirmation").Text = "Cinéma"
                    Ctl(Of Button)(f, "Bt_Valider").PerformClick()
                ElseIf TypeOf f Is Wizard Then
                    Ctl(Of Button)(f, "Bt_SuivantBienvenue").PerformClick()
                    ' No password yet: the step stays.
                    Ctl(Of Button)(f, "Bt_SuivantEtape1").PerformClick()
                    etape1Gardee = Ctl(Of Panel)(f, "P_Etape1").Visible
                    Ctl(Of Button)(f, "Bt_DefinirPassword").PerformClick()
                    Ctl(Of Button)(f, "Bt_SuivantEtape1").PerformClick()
                    ' No collection: the question to go on is answered Yes.
                    Ctl(Of Button)(f, "Bt_SuivantEtape2").PerformClick()
                    Ctl(Of RadioButton)(f, "RB_ModeAffichageDivXCover").Checked = True
                    Ctl(Of Button)(f, "Bt_SuivantEtape3").PerformClick()
                End If
            End Sub)
        Try
            Assert.True(etape1Gardee)
            Assert.Contains("Vous n'avez pas définit votre mot de passe.", messages)
            Assert.True(DivXManager.SM.IsPasswordValid("Cinéma"))
            Assert.Equal(DivXManager.MODE_AFFICHAGE_DIVX_COVER, New PreferenceManager().display_ModeAffichageOfFilmByDefault)
            Assert.Equal(DivXManager.MODE_AFFICHAGE_DIVX_COVER, fenetre.MODE_AFFICHAGE)
        Finally
            fenetre.Close()
        End Try
    End Sub

    <Fact>
    Public Sub LeModeSansEchecSauvegardeEtVideLaBase()
        Preferences(False)
        Dim cf As CollectionFilms = Collection(HOME_TEST & "\sansechec", "alien.avi")
        Dim fiche As String = Directory.GetFiles(Var.DIRECTORY_DB_FILMS & "\" & cf.GetUUID())(0)
        Dim sauvegardes As String() = Directory.GetFiles(BUREAU, "*.dmdb")
        ' Startup.dll left by a run that did not end well.
        File.WriteAllText(Var.FILE_STARTUP, "")

        Dim fenetre As DivXManager = Demarrer(Sub(f)
                                                  If TypeOf f Is SafeMode Then Ctl(Of Button)(f, "Bt_DeleteDB").PerformClick()
                                              End Sub)
        Try
            Assert.False(fenetre.startInSafeMode)
            Dim sauvegarde As String = Directory.GetFiles(BUREAU, "*.dmdb").Except(sauvegardes).Single()
            Using zip As New ICSharpCode.SharpZipLib.Zip.ZipFile(sauvegarde)
                Assert.Contains(zip.Cast(Of ICSharpCode.SharpZipLib.Zip.ZipEntry)(), Function(e) e.Name.EndsWith(Path.GetFileName(fiche)))
            End Using
            Assert.Empty(DivXManager.CM.GetCollections(False, False))
            Assert.False(File.Exists(fiche))
        Finally
            fenetre.Close()
        End Try
    End Sub

    <Fact>
    Public Sub LeModeSansEchecFermeSansChoixFermeDivXManager()
        Preferences(False)
        File.WriteAllText(Var.FILE_STARTUP, "")
        Dim vues As New List(Of Form)
        Dim fenetre As DivXManager = InstanceParDefaut()
        Try
            AvecReponses(Sub() fenetre.Show(), Sub(f)
                                                   vues.Add(f)
                                                   If TypeOf f Is SafeMode Then f.Close()
                                               End Sub)
            Assert.True(fenetre.IsDisposed)
            Assert.IsType(Of SafeMode)(vues.Single())
        Finally
            If Not fenetre.IsDisposed Then fenetre.Close()
        End Try
    End Sub

    <Fact>
    Public Sub LesNouveauxFilmsDUneCollectionSontComptesAuDemarrage()
        Preferences(True)
        Dim dossier As String = HOME_TEST & "\nouveaux"
        Collection(dossier, "alien.avi")
        File.WriteAllText(dossier & "\brazil.avi", "")
        File.WriteAllText(dossier & "\heat.avi", "")

        Dim annonce As String = Nothing
        Dim fenetre As DivXManager = Demarrer(
            Sub(f)
                If TypeOf f Is WizardNewFilmsImported Then
                    annonce = Ctl(Of Label)(f, "L_NbNewFilmsImported").Text
                    For Each choix As String In {"CB_SearchInformations", "CB_RenameFilms", "CB_OrganiserFilms"}
                        Ctl(Of CheckBox)(f, choix).Checked = False
                    Next
                    Ctl(Of Button)(f, "Bt_Valider").PerformClick()
                End If
            End Sub)
        Try
            Assert.Equal("2 nouveaux films ont été importés", annonce)
            Assert.Equal(3, DivXManager.films.Count)
        Finally
            fenetre.Close()
        End Try
    End Sub

    ''' <summary>
    ''' The proxy of the web requests made by the threads started where Adresse was set (the
    ''' update check starts its own), the usual one for the others.
    ''' </summary>
    Private Class ProxyDuFil
        Implements IWebProxy
        Public Shared ReadOnly Adresse As New Threading.AsyncLocal(Of Uri)
        Private ReadOnly habituel As IWebProxy
        Public Sub New(habituel As IWebProxy)
            Me.habituel = habituel
        End Sub
        Public Property Credentials As ICredentials Implements IWebProxy.Credentials
        Public Function GetProxy(destination As Uri) As Uri Implements IWebProxy.GetProxy
            Return If(Adresse.Value, habituel.GetProxy(destination))
        End Function
        Public Function IsBypassed(host As Uri) As Boolean Implements IWebProxy.IsBypassed
            Return Adresse.Value Is Nothing AndAlso habituel.IsBypassed(host)
        End Function
    End Class

    <Fact>
    Public Sub LaMiseAJourNEstTrouveeQuePourUneAutreVersion()
        ' Each check reads its own stand-in web server (it shares no connection with the checks of
        ' the windows started before): the update files of the catalogue, or of a copy that gives
        ' another version.
        Dim racine As String = Path.GetFullPath(Path.Combine(Path.GetDirectoryName(GetType(DemarrageEtBaseDeDonneesTests).Assembly.Location), "../../../.."))
        Dim catalogue As String = Path.Combine(racine, "stubs/WebStandIn/catalogue.txt")
        Dim autreVersion As String = Path.Combine(HOME_TEST, "catalogue.txt")
        File.WriteAllText(autreVersion, File.ReadAllText(catalogue).Replace("Version: 5.0.1", "Version: 5.1.0"))
        Dim serveurs As New List(Of Process)
        Dim verifier = Function(catalogueServi As String) As MiseAJour
                           Dim libre As New Sockets.TcpListener(IPAddress.Loopback, 0)
                           libre.Start()
                           Dim port As Integer = CType(libre.LocalEndpoint, IPEndPoint).Port
                           libre.Stop()
                           serveurs.Add(Process.Start(New ProcessStartInfo("mono", String.Format("""{0}"" {1} ""{2}""", Path.Combine(racine, "stubs/WebStandIn/bin/Debug/net48/WebStandIn.exe"), port, catalogueServi)) With {.UseShellExecute = False}))
                           ProxyDuFil.Adresse.Value = New Uri("http://127.0.0.1:" & port)
                           Try
                               Return New MiseAJour()
                           Finally
                               ProxyDuFil.Adresse.Value = Nothing
                           End Try
                       End Function
        Dim proxy As IWebProxy = WebRequest.DefaultWebProxy
        WebRequest.DefaultWebProxy = New ProxyDuFil(proxy)
        Try
            Dim aJour As MiseAJour = verifier(catalogue)
            Dim nouvelle As MiseAJour = verifier(autreVersion)
            ' A check that finds a new version shows itself, with the version and its news.
            Dim montrees As New Dictionary(Of Form, String())
            ' The check waits 20 seconds before reading the web.
            AvecReponses(Sub() Attendre(Function() montrees.ContainsKey(nouvelle) AndAlso aJour.MiseAJourStatus <> MiseAJour.MISE_A_JOUR_SEARCHING, 60),
                         Sub(f)
                             montrees(f) = {Ctl(Of Label)(f, "L_NouvelleVersionNumber").Text}.Concat(Ctl(Of TreeView)(f, "TV_ChangeLog").Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text.Trim())).ToArray()
                             ' Its download, here to a path that a folder takes, fails: that is
                             ' said, and nothing is installed.
                             Directory.CreateDirectory(Var.DIRECTORY_DB_MAIN & "\DM_MAJ.exe")
                             Ctl(Of Button)(f, "Bt_Telecharger").PerformClick()
                             Attendre(Function() messages.Count > 0 AndAlso Ctl(Of Panel)(f, "P_InfoDownloadMAJ").Visible = False)
                             f.Close()
                         End Sub)
            Assert.Equal({"5.1.0", "Catalogue de douze films", "Jaquettes DVD et photos des acteurs", "Listes des meilleurs films par genre"}, montrees(nouvelle))
            Assert.StartsWith("Impossible de télécharger la mise à jour:", messages.Single())
            Assert.Equal(MiseAJour.MISE_A_JOUR_NOT_FOUND, aJour.MiseAJourStatus)
        Finally
            WebRequest.DefaultWebProxy = proxy
            serveurs.ForEach(Sub(serveur) serveur.Kill())
        End Try
    End Sub

    <Fact>
    Public Sub UneRestaurationProgrammeeEstAppliqueeAuDemarrageSuivant()
        Preferences(False)
        Dim cf As CollectionFilms = Collection(HOME_TEST & "\sauvegarde", "alien.avi")
        Dim fiche As String = Directory.GetFiles(Var.DIRECTORY_DB_FILMS & "\" & cf.GetUUID())(0)
        Dim sauvegardes As String() = Directory.GetFiles(BUREAU, "*.dmdb")
        AvecReponses(Sub()
                         Dim dlg As New SauvegardeBaseDeDonne()
                         Montrer(dlg, Sub() Ctl(Of Button)(dlg, "Bt_Sauvegarde").PerformClick())
                     End Sub)
        Dim sauvegarde As String = Directory.GetFiles(BUREAU, "*.dmdb").Except(sauvegardes).Single()

        ' A change after the backup, then the restore of the backup chosen in the file picker.
        Dim leFilm As New Film(fiche)
        leFilm.Favoris = True
        leFilm.WriteInformationsInDB()
        Dim restauration As New RestaurationBaseDeDonne()
        AvecReponses(Sub() Montrer(restauration, Sub() Ctl(Of Button)(restauration, "Bt_Sauvegarde").PerformClick()),
                     Sub(selecteur)
                         Dim choix As Object = GetType(RestaurationBaseDeDonne).GetField("_OFD_SearchFile", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(restauration)
                         Dim champ = Function(nom As String) GetType(FileDialog).GetField(nom, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(choix)
                         CType(champ("fileNameComboBox"), ComboBox).Text = sauvegarde
                         CType(champ("openSaveButton"), Button).PerformClick()
                     End Sub)

        Dim fenetre As DivXManager = Demarrer(Nothing)
        Try
            Assert.Contains("La restauration de votre base de donnée est terminé.", messages)
            Assert.False(New Film(fiche).Favoris)
            Assert.False(File.Exists(Var.DIRECTORY_DOCUMENT & "\DM_RESTORE_DB_REQUIRED"))
        Finally
            fenetre.Close()
        End Try
    End Sub

End Class
