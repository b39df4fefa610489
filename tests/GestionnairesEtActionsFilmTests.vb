Imports System.Reflection
Imports System.Windows.Forms

''' <summary>
''' The managers of collections, genres and extensions, and the actions of the main window's film
''' list, used as a user would: the windows they open (message boxes, folder choice, password,
''' renaming, editing) are answered in turn once they are on screen.
''' </summary>
Public Class GestionnairesEtActionsFilmTests
    Inherits DossierDeTest
    Implements IDisposable

    ''' <summary>
    ''' One folder is shared by every test of this class; the constructor deletes it and builds it
    ''' again for each test.
    ''' </summary>
    Private Shared ReadOnly DOSSIER_FILMS As String = HOME_TEST & "\actions"
    ''' <summary>
    ''' Maps each original file name to the path of its record file. The keys keep the original
    ''' names even after a test renames a film, which is how Item still finds "Heat 1995.avi" under
    ''' "Heat.avi".
    ''' </summary>
    Private ReadOnly fiches As New Dictionary(Of String, String)
    ''' <summary>The first failure met while answering a window, thrown again by Verifier.</summary>
    Private erreur As Exception
    ''' <summary>
    ''' Every timer made by Repondre and Garder is kept here so that Dispose stops it after the
    ''' test; a Windows Forms timer that is never stopped keeps firing on its thread.
    ''' </summary>
    Private ReadOnly minuteurs As New List(Of Timer)
    ''' <summary>The windows answered or shown by the test; any other is unexpected.</summary>
    Private ReadOnly repondues As New List(Of Form)
    ''' <summary>
    ''' The moment Garder first saw each window it does not expect, from which its 5 seconds of
    ''' grace are counted.
    ''' </summary>
    Private ReadOnly apparues As New Dictionary(Of Form, Date)

    ''' <summary>
    ''' A fresh collection of two films, and preferences that ask for no password and show the
    ''' file names grouped by director, with the reading-state images.
    ''' </summary>
    Public Sub New()
        DivXManager.CM = New CollectionManager()
        ' A collection left at this path is removed before its folder is deleted, so the
        ' Collection call below adds it afresh.
        If DivXManager.CM.GetCollection(DOSSIER_FILMS) IsNot Nothing Then DivXManager.CM.RemoveCollection(DOSSIER_FILMS, True)
        If Directory.Exists(DOSSIER_FILMS) Then Directory.Delete(DOSSIER_FILMS, True)
        Dim cf As CollectionFilms = Collection(DOSSIER_FILMS, "Alien.avi", "Heat.avi")
        ' The records of a collection sit in a folder named by its UUID; each one is opened as a
        ' Film to learn which file it describes.
        For Each fiche As String In Directory.GetFiles(Var.DIRECTORY_DB_FILMS & "\" & cf.GetUUID())
            fiches.Add(New Film(fiche).NomFichier, fiche)
        Next
        ' Only Alien gets a director, so with the list grouped by director the two films fall into
        ' different groups.
        Dim alien As New Film(fiches("Alien.avi"))
        alien.Realisateur = "Ridley Scott"
        alien.WriteInformationsInDB()

        ' No password prompt, no search at startup and no automatic action on new films: the only
        ' windows that open are those the tests answer, and Garder fails the test on any other.
        Dim pm As New PreferenceManager()
        pm.askPassword_StartDivXManager = False
        pm.askPassword_EditionFilm = False
        pm.askPassword_DeleteFilm = False
        pm.display_NameOfFilmByRealName = False
        pm.searchNewFilmsAtStartup = False
        pm.display_MessageIfACollectionIsUnavailable = False
        pm.display_TypeAffichageOfFilmByDefault = DivXManager.TYPE_AFFICHAGE_REALISATEUR
        pm.display_ModeAffichageOfFilmByDefault = DivXManager.MODE_AFFICHAGE_ETAT_LECTURE
        pm.whenNewFilmsFound_SearchInformations = False
        pm.whenNewFilmsFound_RenameAuto = False
        pm.whenNewFilmsFound_OrganiseAuto = False
        pm.WritePreferencesInDB()
        ' The same instance goes into DivXManager.PM, so the running code uses these values at
        ' once.
        DivXManager.PM = pm
        DivXManager.SM = New SecurityManager()
        ' As in PreferencesSansQuestion, removing the startup file makes the start not a first
        ' one.
        File.Delete(Var.FILE_STARTUP)
    End Sub

    ''' <summary>
    ''' xUnit calls Dispose after each test of a class that implements IDisposable, so no timer of
    ''' one test fires during the next.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        For Each m As Timer In minuteurs
            m.Dispose()
        Next
    End Sub

    ''' <summary>A control or menu item of a window, by its name (Friend members included).</summary>
    Private Shared Function Membre(Of T)(ByVal fenetre As Object, ByVal nom As String) As T
        ' The member is looked up as a property, public or not, which reaches Friend controls and
        ' menu items. A wrong name makes GetProperty return Nothing, and the GetValue call then
        ' throws.
        Return CType(fenetre.GetType().GetProperty(nom, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(fenetre, Nothing), T)
    End Function

    Private Shared Sub Cliquer(ByVal controle As Control)
        ' A Panel has no PerformClick, so its protected OnClick is invoked to raise Click. The
        ' handlers run before this returns, so any modal window they open must already have an
        ' answer queued by Repondre.
        GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(controle, {EventArgs.Empty})
    End Sub

    ''' <summary>The answer that clicks a button of the window by its text ("Yes", "OK"...).</summary>
    Private Shared Function Bouton(ByVal texte As String) As Action(Of Form)
        ' Single throws when no button, or more than one, has that text; Repondre catches this,
        ' records it and closes the window.
        Return Sub(f) f.Controls.OfType(Of Button)().Single(Function(b) b.Text = texte).PerformClick()
    End Function

    Private Sub Verifier()
        ' ExceptionDispatchInfo throws the recorded exception again on the test thread and keeps
        ' its original stack trace.
        If erreur IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(erreur).Throw()
    End Sub

    ''' <summary>
    ''' Answers, in this order, the next windows that open (the wait dialogs aside): each answer
    ''' runs once its window is on screen, and the next one waits for a window opened after it.
    ''' </summary>
    Private Sub Repondre(ByVal ParamArray reponses() As Action(Of Form))
        ' Windows that are already open are marked as seen, so the first answer can only go to a
        ' window opened after this call.
        Dim vues As New List(Of Form)(Application.OpenForms.Cast(Of Form)())
        Dim suivante As Action(Of Integer) = Nothing
        ' suivante(k) starts a timer for answer k; every 50 ms it looks for a visible window that
        ' has not been seen yet, and wait dialogs are never taken.
        suivante = Sub(k)
                       If k = reponses.Length Then Return
                       Dim minuteur As New Timer With {.Interval = 50}
                       minuteurs.Add(minuteur)
                       AddHandler minuteur.Tick, Sub()
                                                     Dim f As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(x) x.Visible AndAlso Not vues.Contains(x) AndAlso Not TypeOf x Is ProgressDialog)
                                                     If f Is Nothing Then Return
                                                     ' The timer stops and the window is marked as seen
                                                     ' before the answer runs, so the same window is
                                                     ' never answered twice.
                                                     minuteur.Stop()
                                                     vues.Add(f)
                                                     repondues.Add(f)
                                                     ' The timer for the next answer starts before this
                                                     ' answer runs, because an answer that opens a modal
                                                     ' window blocks until that window closes; the next
                                                     ' answer must already be waiting to close it.
                                                     suivante(k + 1)
                                                     Try
                                                         ' For example, with Bouton("Yes") then Bouton("OK"),
                                                         ' Yes is clicked in the first window, and while that
                                                         ' click's work is still running, the next timer
                                                         ' finds the second window and clicks OK.
                                                         reponses(k)(f)
                                                     Catch ex As Exception
                                                         ' Only the first failure is kept. The window is
                                                         ' closed so that the call waiting on it returns, and
                                                         ' it is disposed if Close left it visible, as
                                                         ' happens when its closing is cancelled.
                                                         If erreur Is Nothing Then erreur = ex
                                                         f.Close()
                                                         If f.Visible Then f.Dispose()
                                                     End Try
                                                 End Sub
                       minuteur.Start()
                   End Sub
        suivante(0)
    End Sub

    ''' <summary>
    ''' A window that no answer expects (a message of a broken job) fails the test: it is closed
    ''' once it has waited 5 seconds, so that the test ends instead of hanging.
    ''' </summary>
    Private Sub Garder()
        Dim garde As New Timer With {.Interval = 500}
        minuteurs.Add(garde)
        AddHandler garde.Tick, Sub()
                                   For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                       ' The main window, the wait dialogs and the windows already
                                       ' answered are skipped; every other visible window is timed
                                       ' from the moment it is first seen.
                                       If Not f.Visible OrElse TypeOf f Is DivXManager OrElse TypeOf f Is ProgressDialog OrElse repondues.Contains(f) Then Continue For
                                       If Not apparues.ContainsKey(f) Then apparues(f) = Now
                                       ' Within 5 seconds the 50 ms timers of Repondre can still
                                       ' claim the window and add it to repondues, which takes it
                                       ' out of this check.
                                       If Now < apparues(f).AddSeconds(5) Then Continue For
                                       If erreur Is Nothing Then erreur = New InvalidOperationException("Fenêtre inattendue: " & f.GetType().Name)
                                       ' The window is added to repondues so it is reported and
                                       ' closed only once.
                                       repondues.Add(f)
                                       f.Close()
                                       If f.Visible Then f.Dispose()
                                   Next
                               End Sub
        garde.Start()
    End Sub

    Private Sub Montrer(ByVal dlg As Form, ByVal actionsUtilisateur As Action)
        ' The dialog itself counts as expected, and Garder starts watching for any other window
        ' while it is open.
        repondues.Add(dlg)
        Garder()
        ' A failure in the actions is recorded instead of escaping the event handler. The dialog
        ' is closed in every case so that ShowDialog returns, and Verifier then throws the
        ' recorded failure on the test thread.
        AddHandler dlg.Shown, Sub()
                                  Try
                                      actionsUtilisateur()
                                  Catch ex As Exception
                                      If erreur Is Nothing Then erreur = ex
                                  End Try
                                  dlg.Close()
                              End Sub
        dlg.ShowDialog()
        Verifier()
    End Sub

    ''' <summary>The list item of a film, found by the UUID of its record.</summary>
    Private Function Item(ByVal fenetre As DivXManager, ByVal nom As String) As ListViewItem
        ' ToolTipText is compared with the record's file name without its extension.
        ' SingleOrDefault gives Nothing once the film has left the list, and throws if two items
        ' match.
        Return fenetre.LV_Films.Items.Cast(Of ListViewItem)().SingleOrDefault(Function(i) i.ToolTipText = Path.GetFileNameWithoutExtension(fiches(nom)))
    End Function

    ''' <summary>The main window as the start opens it: the default instance, My.Forms.DivXManager.</summary>
    Private Sub Lancer(ByVal test As Action(Of DivXManager))
        Dim fenetre As DivXManager = InstanceParDefaut()
        ' Show, not ShowDialog, so the test goes on running on this thread and must pump the
        ' window's messages itself, which Attendre does.
        fenetre.Show()
        Garder()
        ' The list is loaded once the Heat item is present and the loading label is hidden; both
        ' must hold before the test acts.
        Attendre(Function() Item(fenetre, "Heat.avi") IsNot Nothing AndAlso Not Membre(Of Label)(fenetre, "L_ChargementTreeViewFilms").Visible)
        Try
            test(fenetre)
        Finally
            ' The window is closed in Finally so a failed test leaves no main window open, and
            ' DoEvents processes the close before Verifier runs.
            fenetre.Close()
            Application.DoEvents()
        End Try
        Verifier()
    End Sub

    Private Sub Selectionner(ByVal fenetre As DivXManager, ByVal nom As String)
        For Each i As ListViewItem In fenetre.LV_Films.Items
            ' Every item is set, so only the named film stays selected and the menu actions apply
            ' to it alone.
            i.Selected = (i Is Item(fenetre, nom))
        Next
    End Sub

    <Fact>
    Public Sub UneCollectionAjouteeEstCompteeRefuseeUneSecondeFoisPuisEnleveeAvecSesFiches()
        ' The path keeps "/" throughout, so the lookups below by ToolTipText and by GetCollection
        ' use it exactly as it is given.
        Dim dossier As String = HOME_TEST & "/gestion"
        Directory.CreateDirectory(dossier)
        ' One .avi file and one .mkv file: both must be counted for the item to read "(2 films)".
        File.WriteAllText(dossier & "/a.avi", "")
        File.WriteAllText(dossier & "/b.mkv", "")
        Dim gestionnaire As New GestionnaireCollections()
        Dim liste As ListView = Membre(Of ListView)(gestionnaire, "LV_Collections")
        Montrer(gestionnaire, Sub()
                                  ' The folder chosen, then the message of the addition.
                                  Membre(Of FolderBrowserDialog)(gestionnaire, "FBD_SearchFolder").SelectedPath = dossier
                                  ' Both answers are queued before the click, because the click
                                  ' returns only after the windows it opens have closed.
                                  Repondre(Bouton("OK"), Bouton("OK"))
                                  Cliquer(Membre(Of Control)(gestionnaire, "P_AjouterCollection"))
                                  Assert.NotNull(DivXManager.CM.GetCollection(dossier))
                                  Assert.True(DivXManager.CM.IsUpdateDBRequired())
                                  ' The film count reaches the item later, so messages are pumped
                                  ' until its text shows "(2 films)".
                                  Attendre(Function() liste.Items.Cast(Of ListViewItem)().Any(Function(i) i.ToolTipText = dossier AndAlso i.Text.Contains("(2 films)")))

                                  ' Its drive's popup, filled and closed by the window's thread once the pointer leaves.
                                  Dim fils As New List(Of Integer)
                                  Dim popup As Form = Survoler(Of InformationDisque)(liste, liste.Items.Cast(Of ListViewItem)().Single(Function(i) i.ToolTipText = dossier))
                                  Dim espace As Label = Membre(Of Label)(popup, "L_EspaceLibre")
                                  ' The label change and the closing each record their thread; one
                                  ' entry means the popup has filled in the free space.
                                  AddHandler espace.TextChanged, Sub() fils.Add(Threading.Thread.CurrentThread.ManagedThreadId)
                                  AddHandler popup.FormClosed, Sub() fils.Add(Threading.Thread.CurrentThread.ManagedThreadId)
                                  Attendre(Function() fils.Count = 1)
                                  Assert.EndsWith(" Go", espace.Text)
                                  ' Moving the pointer away from (500, 300), where Survoler left
                                  ' it, is what closes the popup; the wait ends once the popup is
                                  ' disposed.
                                  Cursor.Position = New Drawing.Point(1200, 900)
                                  Attendre(Function() popup.IsDisposed)
                                  ' Exactly two entries, both the test thread: the fill and the
                                  ' close both ran on the window's thread.
                                  Assert.Equal({Threading.Thread.CurrentThread.ManagedThreadId, Threading.Thread.CurrentThread.ManagedThreadId}, fils)

                                  ' The same folder again: the refusal.
                                  Repondre(Bouton("OK"), Bouton("OK"))
                                  Cliquer(Membre(Of Control)(gestionnaire, "P_AjouterCollection"))
                                  ' The refused second addition leaves exactly one collection with
                                  ' this path.
                                  Assert.Equal(1, DivXManager.CM.GetCollections(False, False).Where(Function(c) c.GetPath() = dossier).Count())

                                  ' A folder inside it, as the folder dialog gives it (with "/"): refused too.
                                  Directory.CreateDirectory(dossier & "/Drames")
                                  Membre(Of FolderBrowserDialog)(gestionnaire, "FBD_SearchFolder").SelectedPath = dossier & "/Drames"
                                  Repondre(Bouton("OK"), Bouton("OK"))
                                  Cliquer(Membre(Of Control)(gestionnaire, "P_AjouterCollection"))
                                  ' No collection is created for the sub-folder, since it lies
                                  ' inside an existing collection.
                                  Assert.Null(DivXManager.CM.GetCollection(dossier & "/Drames"))

                                  ' The main window's update makes the records; removing the collection takes them.
                                  DivXManager.CM.UpdateFilmsDB()
                                  ' The records of the collection are in the folder named by its
                                  ' UUID; after the update it holds one file per film, two here.
                                  Dim fichesCollection As String = Var.DIRECTORY_DB_FILMS & "\" & DivXManager.CM.GetCollection(dossier).GetUUID()
                                  Assert.Equal(2, Directory.GetFiles(fichesCollection).Length)
                                  ' The remove panel acts on the selected item, so it is selected
                                  ' first; the queued Yes answers the confirmation.
                                  liste.Items.Cast(Of ListViewItem)().Single(Function(i) i.ToolTipText = dossier).Selected = True
                                  Repondre(Bouton("Yes"))
                                  Cliquer(Membre(Of Control)(gestionnaire, "P_EnleverCollection"))
                                  Assert.Null(DivXManager.CM.GetCollection(dossier))
                                  Assert.False(Directory.Exists(fichesCollection))
                                  Assert.DoesNotContain(liste.Items.Cast(Of ListViewItem)(), Function(i) i.ToolTipText = dossier)
                              End Sub)
    End Sub

    <Fact>
    Public Sub UnGenreAjouteArriveDansLeComboDeLaFenetrePrincipalePuisEnRepart()
        Lancer(Sub(fenetre)
                   Dim genres As ToolStripComboBox = Membre(Of ToolStripComboBox)(fenetre, "CB_ChangerGenreFilms")
                   Dim ajoute, retire As Boolean
                   ' The genre manager is modal and is opened by the menu click below, so all the
                   ' work is done inside this answer, which is queued before that click.
                   Repondre(Sub(gestionnaire)
                                Membre(Of TextBox)(gestionnaire, "TB_NomGenre").Text = "western spaghetti"
                                Membre(Of Button)(gestionnaire, "Bt_Ajouter").PerformClick()
                                ' "western spaghetti" is typed and "Western spaghetti" is looked
                                ' for: the name gains a capital first letter, and the main
                                ' window's combo is updated while the manager is still open.
                                ajoute = genres.Items.Contains("Western spaghetti")
                                Membre(Of ListView)(gestionnaire, "LV_GenresAjouter").Items.Cast(Of ListViewItem)().Single(Function(i) i.Text = "Western spaghetti").Selected = True
                                ' A nested answer, queued inside the first one, confirms the
                                ' deletion that the menu item below asks for.
                                Repondre(Bouton("Yes"))
                                Membre(Of ToolStripMenuItem)(gestionnaire, "SupprimerCeGenreToolStripMenuItem").PerformClick()
                                retire = Not genres.Items.Contains("Western spaghetti")
                                ' Closing the manager lets the menu click of the main window
                                ' return, and then the flags are asserted.
                                gestionnaire.Close()
                            End Sub)
                   Membre(Of ToolStripMenuItem)(fenetre, "GérerMesGenresToolStripMenuItem").PerformClick()
                   Assert.True(ajoute)
                   Assert.True(retire)
               End Sub)
    End Sub

    <Fact>
    Public Sub UneExtensionAjouteeAmeneSesFilmsALaMiseAJourEtRetireeLesEnleve()
        ' Brazil.ogm exists before .ogm is an extension of films, so only the addition makes the
        ' update find it.
        File.WriteAllText(DOSSIER_FILMS & "\Brazil.ogm", "")
        Dim fichesCollection As String = Path.GetDirectoryName(fiches("Heat.avi"))
        Dim gestionnaire As New GestionnaireExtensions()
        Montrer(gestionnaire, Sub()
                                  ' "OGM" is typed and ".ogm" is looked up below: the extension is
                                  ' stored in lower case with a leading dot.
                                  Membre(Of TextBox)(gestionnaire, "TB_extension").Text = "OGM"
                                  Membre(Of Button)(gestionnaire, "Bt_Ajouter").PerformClick()
                                  Assert.True(DivXManager.CM.IsUpdateDBRequired())
                                  DivXManager.CM.UpdateFilmsDB()
                                  Assert.Contains(Directory.GetFiles(fichesCollection), Function(f) New Film(f).NomFichier = "Brazil.ogm")

                                  Membre(Of ListView)(gestionnaire, "LV_ExtensionsAjouter").Items.Cast(Of ListViewItem)().Single(Function(i) i.Text = ".ogm").Selected = True
                                  Repondre(Bouton("Yes"))
                                  Membre(Of ToolStripMenuItem)(gestionnaire, "SupprimerCeGenreToolStripMenuItem").PerformClick()
                              End Sub)
        Assert.DoesNotContain(".ogm", New PreferenceManager().extensionsFilm)
        ' Removing the extension also takes away Brazil's record, leaving the two records of the
        ' constructor; a further update does not bring it back.
        Assert.Equal(2, Directory.GetFiles(fichesCollection).Length)
        DivXManager.CM.UpdateFilmsDB()
        Assert.Equal(2, Directory.GetFiles(fichesCollection).Length)
    End Sub

    <Fact>
    Public Sub LeFavoriEtLAccordParentalSontEnregistresEtLeRetraitDeLAccordDemandeLeMotDePasse()
        ' With a password set, lifting the parental restriction asks for it.
        DivXManager.SM.SetNewPassword("Cinéma 2")
        Lancer(Sub(fenetre)
                   Selectionner(fenetre, "Heat.avi")
                   ' Only Heat is selected, so only its record becomes a favourite.
                   Membre(Of ToolStripMenuItem)(fenetre, "OuiToolStripMenuItem").PerformClick()
                   Assert.True(New Film(fiches("Heat.avi")).Favoris)
                   Assert.False(New Film(fiches("Alien.avi")).Favoris)

                   Dim accord As ToolStripComboBox = Membre(Of ToolStripComboBox)(fenetre, "CB_AccordParentalFilm")
                   ' One OK answer is queued for the message of the change; index 3 is stored as
                   ' PG 16.
                   Repondre(Bouton("OK"))
                   accord.SelectedIndex = 3
                   Assert.Equal(16, New Film(fiches("Heat.avi")).PG)
                   ' "Tout public" lifts the restriction: a wrong password, then the window closed.
                   Repondre(Sub(motDePasse)
                                Membre(Of TextBox)(motDePasse, "TB_Password").Text = "cinéma 2"
                                Membre(Of Button)(motDePasse, "Bt_Valider").PerformClick()
                                motDePasse.Close()
                            End Sub)
                   ' Index 0 asks for the password. The wrong one (lowercase c) and the closed
                   ' window leave PG at 16.
                   accord.SelectedIndex = 0
                   Assert.Equal(16, New Film(fiches("Heat.avi")).PG)
               End Sub)
    End Sub

    <Fact>
    Public Sub UnFilmRenommeOuModifieLEstDansSonFichierSaFicheEtLaListe()
        Lancer(Sub(fenetre)
                   Selectionner(fenetre, "Heat.avi")
                   ' The renaming window is answered before the menu click that opens it, since
                   ' the click blocks until that window closes.
                   Repondre(Sub(renommer)
                                Membre(Of TextBox)(renommer, "TB_Nom").Text = "Heat 1995"
                                Membre(Of Button)(renommer, "Bt_Valider").PerformClick()
                            End Sub)
                   Membre(Of ToolStripMenuItem)(fenetre, "RenommerCesFilmsToolStripMenuItem").PerformClick()
                   Assert.False(File.Exists(DOSSIER_FILMS & "\Heat.avi"))
                   Assert.True(File.Exists(DOSSIER_FILMS & "\Heat 1995.avi"))
                   ' The record keeps its path, still reachable under the key "Heat.avi", while
                   ' its file name becomes "Heat 1995.avi"; the list item found through that
                   ' record shows the new name.
                   Assert.Equal("Heat 1995.avi", New Film(fiches("Heat.avi")).NomFichier)
                   Assert.Equal("Heat 1995.avi", Item(fenetre, "Heat.avi").Text)

                   ' A duration not of the form "2h34" keeps the window open, and nothing is saved.
                   Selectionner(fenetre, "Alien.avi")
                   Repondre(Sub(edition)
                                Membre(Of TextBox)(edition, "TB_Realisateur").Text = "James Cameron"
                                ' "2h" is not of the form "2h34".
                                Membre(Of TextBox)(edition, "TB_DureeFilm").Text = "2h"
                                ' Closing asks whether to save (Yes), then the duration is refused
                                ' (OK). The window stays visible and Ridley Scott is still the
                                ' stored director.
                                Repondre(Bouton("Yes"), Bouton("OK"))
                                edition.Close()
                                Assert.True(edition.Visible)
                                Assert.Equal("Ridley Scott", New Film(fiches("Alien.avi")).Realisateur)
                                ' With a valid duration the same Yes saves and the window closes.
                                Membre(Of TextBox)(edition, "TB_DureeFilm").Text = "1h57"
                                Repondre(Bouton("Yes"))
                                edition.Close()
                            End Sub)
                   Membre(Of ToolStripMenuItem)(fenetre, "ModifierLesInformationsSurCeFilmToolStripMenuItem").PerformClick()
                   Dim relu As New Film(fiches("Alien.avi"))
                   Assert.Equal("James Cameron", relu.Realisateur)
                   Assert.Equal("1h57", relu.Duree)
                   ' The list is regrouped at once: Alien now sits under its new director.
                   Assert.Equal("James Cameron", Item(fenetre, "Alien.avi").Group.Header)
               End Sub)
    End Sub

    <Fact>
    Public Sub UnFilmSupprimeDisparaitEtUnFilmSansInformationsRevientCommeNouveau()
        Lancer(Sub(fenetre)
                   Selectionner(fenetre, "Alien.avi")
                   ' Yes confirms the deletion; the list changes later, so Attendre waits until
                   ' Alien is gone and Heat is still there.
                   Repondre(Bouton("Yes"))
                   Membre(Of ToolStripMenuItem)(fenetre, "SupprimerCesFilmsToolStripMenuItem").PerformClick()
                   Attendre(Function() Item(fenetre, "Alien.avi") Is Nothing AndAlso Item(fenetre, "Heat.avi") IsNot Nothing)
                   ' Both the film's file and its record are deleted.
                   Assert.False(File.Exists(DOSSIER_FILMS & "\Alien.avi"))
                   Assert.False(File.Exists(fiches("Alien.avi")))

                   ' Its information deleted, the film is found again at the reload, as a new film.
                   Dim heat As New Film(fiches("Heat.avi"))
                   ' A genre is written first so that the reset to "Films non triés" after the
                   ' reload can be seen.
                   heat.Genre = "Policier"
                   heat.WriteInformationsInDB()
                   Selectionner(fenetre, "Heat.avi")
                   Dim nouveauxValides As Boolean
                   ' Yes confirms the deletion of the information, and the window of new films
                   ' that follows is validated.
                   Repondre(Bouton("Yes"), Sub(nouveaux)
                                               Membre(Of Button)(nouveaux, "Bt_Valider").PerformClick()
                                               nouveauxValides = True
                                           End Sub)
                   Membre(Of ToolStripMenuItem)(fenetre, "SupprimerLesInformationsSurCesFilmsToolStripMenuItem").PerformClick()
                   ' The wait ends when the new-films window has been validated, the item of the
                   ' old record is gone and some item has the same file path under a new record.
                   Attendre(Function() nouveauxValides AndAlso Item(fenetre, "Heat.avi") Is Nothing AndAlso fenetre.LV_Films.Items.Cast(Of ListViewItem)().Any(Function(i) fenetre.GetFilmForListViewItem(i).Path = heat.Path))
                   Assert.False(File.Exists(fiches("Heat.avi")))
                   Assert.True(File.Exists(heat.Path))
                   ' The reloaded film comes back with the genre "Films non triés", while its file
                   ' stays on disk.
                   Assert.Equal("Films non triés", DivXManager.films.Single(Function(f) f.Path = heat.Path).Genre)
               End Sub)
    End Sub

End Class
