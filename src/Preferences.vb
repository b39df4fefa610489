''' <summary>
''' Edits the PreferenceManager fields and saves them in Preferences.dll. The film extensions are
''' edited in GestionnaireExtensions and the password in PasswordSet, which save by themselves.
''' </summary>
Public Class Preferences

    ''' <summary>
    ''' Copies each PM field into its control, so the window opens on the saved values;
    ''' Bt_Valider_Click writes the same fields back in the same order, so a new preference needs a
    ''' line in both methods.
    ''' </summary>
    Private Sub Preferences_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        CB_AskPassword_PlayFilmPG.Checked = PM.askPassword_PlayFilmPG
        CB_AskPassword_EditionFilm.Checked = PM.askPassword_EditionFilm
        CB_AskPassword_StartDivXManager.Checked = PM.askPassword_StartDivXManager
        CB_AskPassword_StartGestionnaireCollection.Checked = PM.askPassword_StartGestionnaireCollection
        CB_AskPassword_DeleteFilm.Checked = PM.askPassword_DeleteFilm

        CB_Display_InformationRapideFilmWhenMouseIsOver.Checked = PM.display_InformationRapideFilmWhenMouseIsOver
        CB_Display_PanneauInfoRapideFilm.Checked = PM.display_PanneauInfoRapideFilm
        CB_Display_TreeViewListeFilm.Checked = PM.display_TreeViewListeFilm
        CB_Display_NameOfFilmByRealName.Checked = PM.display_NameOfFilmByRealName
        CB_Display_WindowEtatDeLecture.Checked = PM.display_WindowEtatDeLecture
        CB_Display_MessageIfACollectionIsUnavailable.Checked = PM.display_MessageIfACollectionIsUnavailable
        CB_Display_MessageIfLowBattery.Checked = PM.display_MessageIfLowBattery
        CB_Display_FilmsOnlyIfCollectionIsAvailable.Checked = PM.display_FilmsOnlyIfCollectionIsAvailable
        ' The combo indexes are the TYPE_AFFICHAGE_* and MODE_AFFICHAGE_* values of DivXManager.
        CBx_TypeAffichage.SelectedIndex = PM.display_TypeAffichageOfFilmByDefault
        CBx_ModeAffichage.SelectedIndex = PM.display_ModeAffichageOfFilmByDefault
        ' The control's value is a Decimal, and a saved percent outside its Minimum to Maximum
        ' range makes this assignment throw, which stops the remaining fields below from loading.
        NUD_SizePellicule.Value = PM.display_SizePelliculePercent

        CB_SearchFilm_Subfolder.Checked = PM.searchFilm_Subfolder
        CB_SearchNewFilmsAtStartup.Checked = PM.searchNewFilmsAtStartup
        CB_SearchFilm_NotePresse.Checked = PM.searchFilm_NotePresse

        CB_NewFilms_SearchInformations.Checked = PM.whenNewFilmsFound_SearchInformations
        CB_NewFilms_RenameAuto.Checked = PM.whenNewFilmsFound_RenameAuto
        CB_NewFilms_OrganiseAuto.Checked = PM.whenNewFilmsFound_OrganiseAuto
    End Sub

    ''' <summary>
    ''' The PM fields change only here, on validation; closing the window any other way leaves them
    ''' and Preferences.dll as they were.
    ''' </summary>
    Private Sub Bt_Valider_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_Valider.Click
        ' Searching the sub-folders or not changes which files are films: the main window then
        ' rescans the collections.
        If CB_SearchFilm_Subfolder.Checked <> PM.searchFilm_Subfolder Then CM.ANewExtensionHasBeenAdded()

        ' The sub-folder test above compares the checkbox with the old PM value, so it must run
        ' before searchFilm_Subfolder is overwritten further down.
        PM.askPassword_PlayFilmPG = CB_AskPassword_PlayFilmPG.Checked
        PM.askPassword_EditionFilm = CB_AskPassword_EditionFilm.Checked
        PM.askPassword_StartDivXManager = CB_AskPassword_StartDivXManager.Checked
        PM.askPassword_StartGestionnaireCollection = CB_AskPassword_StartGestionnaireCollection.Checked
        PM.askPassword_DeleteFilm = CB_AskPassword_DeleteFilm.Checked

        PM.display_InformationRapideFilmWhenMouseIsOver = CB_Display_InformationRapideFilmWhenMouseIsOver.Checked
        PM.display_PanneauInfoRapideFilm = CB_Display_PanneauInfoRapideFilm.Checked
        PM.display_TreeViewListeFilm = CB_Display_TreeViewListeFilm.Checked
        PM.display_NameOfFilmByRealName = CB_Display_NameOfFilmByRealName.Checked
        PM.display_WindowEtatDeLecture = CB_Display_WindowEtatDeLecture.Checked
        PM.display_MessageIfACollectionIsUnavailable = CB_Display_MessageIfACollectionIsUnavailable.Checked
        PM.display_MessageIfLowBattery = CB_Display_MessageIfLowBattery.Checked
        PM.display_FilmsOnlyIfCollectionIsAvailable = CB_Display_FilmsOnlyIfCollectionIsAvailable.Checked
        ' SelectedIndex reads -1 when no item is selected, and that value is stored as it is.
        PM.display_TypeAffichageOfFilmByDefault = CBx_TypeAffichage.SelectedIndex
        PM.display_ModeAffichageOfFilmByDefault = CBx_ModeAffichage.SelectedIndex
        ' CInt rounds the Decimal to the nearest integer, halves to even, so 50.5 becomes 50 and
        ' 51.5 becomes 52.
        PM.display_SizePelliculePercent = CInt(NUD_SizePellicule.Value)

        PM.searchFilm_Subfolder = CB_SearchFilm_Subfolder.Checked
        PM.searchNewFilmsAtStartup = CB_SearchNewFilmsAtStartup.Checked
        PM.searchFilm_NotePresse = CB_SearchFilm_NotePresse.Checked

        PM.whenNewFilmsFound_SearchInformations = CB_NewFilms_SearchInformations.Checked
        PM.whenNewFilmsFound_RenameAuto = CB_NewFilms_RenameAuto.Checked
        PM.whenNewFilmsFound_OrganiseAuto = CB_NewFilms_OrganiseAuto.Checked

        ' Saves every field set above in one call; the window closes only after this returns, so
        ' an exception here leaves it open with PM already changed in memory.
        PM.WritePreferencesInDB()
        Me.Close()
    End Sub

    ''' <summary>
    ''' PasswordSet saves the password by itself, so the new password holds even if this window is
    ''' then closed without Bt_Valider.
    ''' </summary>
    Private Sub Bt_DefinirPassword_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_DefinirPassword.Click
        Dim f As New PasswordSet()
        f.ShowDialog()
    End Sub

    ''' <summary>
    ''' GestionnaireExtensions also saves by itself, so extension changes hold whether or not these
    ''' preferences are validated afterwards.
    ''' </summary>
    Private Sub Bt_Extensions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_Extensions.Click
        Dim f As New GestionnaireExtensions()
        f.ShowDialog()
    End Sub

End Class
