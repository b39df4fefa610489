''' <summary>
''' Shown after new films are imported, this dialog asks whether to search their information, rename
''' them and sort them into genre folders. The checkboxes start from the saved preferences, and
''' their CheckedChanged handlers copy each state into a public userWantsTo flag. On validation the
''' flags are saved as preferences and the unsorted films are selected in the main list. Each chosen
''' step then runs as its own modal dialog, in the order search, rename, organise. Closing any other
''' way asks for confirmation and clears the flags, and the caller reads the flags, UpdateIsRequired
''' and isExited afterwards.
''' </summary>
Public Class WizardNewFilmsImported

    ''' <summary>
    ''' Each flag mirrors its checkbox through the CheckedChanged handlers and is read by
    ''' Bt_Valider_Click and by the caller.
    ''' </summary>
    Public userWantsTo_searchInformationsFilms As Boolean
    Public userWantsTo_renameFilms As Boolean
    Public userWantsTo_organiseFilms As Boolean
    Public isExited As Boolean
    ''' <summary>
    ''' Set only by Bt_Valider_Click, just before it closes the form, so FormClosing skips its
    ''' confirmation prompt.
    ''' </summary>
    Public authoriseQuit As Boolean

    Dim DM As DivXManager
    ''' <summary>
    ''' Becomes True when the rename or organise dialog reports a change, and is not reset
    ''' afterwards.
    ''' </summary>
    Public UpdateIsRequired As Boolean

    Private Sub WizardNewFilmsImported_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Setting Checked fires CheckedChanged when a box's state actually changes, which copies
        ' the value into the matching flag.
        CB_SearchInformations.Checked = DivXManager.PM.whenNewFilmsFound_SearchInformations
        CB_RenameFilms.Checked = DivXManager.PM.whenNewFilmsFound_RenameAuto
        CB_OrganiserFilms.Checked = DivXManager.PM.whenNewFilmsFound_OrganiseAuto
    End Sub

    Public Sub New(ByVal nbNewFilmsImported As Integer, ByVal DM As DivXManager)
        InitializeComponent()
        Me.DM = DM
        Me.isExited = False
        Me.authoriseQuit = False
        Me.UpdateIsRequired = False

        ' Chooses plural or singular wording: 3 gives "3 nouveaux films ont été importés", while
        ' 1, 0 or a negative count all take the singular text.
        If nbNewFilmsImported > 1 Then
            L_NbNewFilmsImported.Text = nbNewFilmsImported & " nouveaux films ont été importés"
            CB_SearchInformations.Text = "Rechercher automatiquement les informations sur ces nouveaux films"
            CB_RenameFilms.Text = "Renommer automatiquement ces nouveaux films avec leurs vrai noms"
            CB_OrganiserFilms.Text = "Organiser automatiquement ces nouveaux films dans leurs dossiers de genre"
        Else
            L_NbNewFilmsImported.Text = "Un nouveau film a été importé"
            CB_SearchInformations.Text = "Rechercher automatiquement les informations sur ce nouveau film"
            CB_RenameFilms.Text = "Renommer automatiquement ce nouveau film avec son vrai nom"
            CB_OrganiserFilms.Text = "Organiser automatiquement ce nouveau film dans son dossier de genre"
        End If
    End Sub

    Private Sub WizardNewFilmsImported_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Me.authoriseQuit Then Return

        ' The default button is No, so pressing Enter keeps the form open. Any answer but Yes
        ' cancels the close.
        If MessageBox.Show("Voulez-vous vraiment ne rien faire pour ces nouveaux films ?", " ", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> Windows.Forms.DialogResult.Yes Then
            e.Cancel = True
            Return
        End If

        ' Cleared flags tell the caller that nothing is to be done for the new films.
        userWantsTo_searchInformationsFilms = False
        userWantsTo_renameFilms = False
        userWantsTo_organiseFilms = False
    End Sub

    Private Sub Bt_Valider_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_Valider.Click
        Me.Opacity = 0 'hack

        ' The choices are stored as defaults for the next import before any step runs.
        DivXManager.PM.whenNewFilmsFound_SearchInformations = userWantsTo_searchInformationsFilms
        DivXManager.PM.whenNewFilmsFound_RenameAuto = userWantsTo_renameFilms
        DivXManager.PM.whenNewFilmsFound_OrganiseAuto = userWantsTo_organiseFilms
        DivXManager.PM.WritePreferencesInDB()

        ' Done before the steps, so the new films are the selected items when each dialog opens.
        SelectAllNewFilmsInDM()

        ' Each step waits for the previous dialog to close. Only rename and organise can raise
        ' UpdateIsRequired.
        If userWantsTo_searchInformationsFilms Then
            Dim RAIF As New RechercheAutomatiqueInformationsFilms(DM, True)
            RAIF.ShowDialog()
        End If

        If userWantsTo_renameFilms Then
            Dim RAF As New RenommageAutomatiqueFilms(DM, True)
            RAF.ShowDialog()
            If RAF.UpdateIsRequired = True Then
                Me.UpdateIsRequired = True
            End If
        End If

        If userWantsTo_organiseFilms Then
            Dim OFDG As New OrganiserFilmsDossiersGenres(DM, True)
            OFDG.ShowDialog()
            If OFDG.updateIsRequired = True Then
                Me.UpdateIsRequired = True
            End If
        End If

        ' Must come before Close so FormClosing neither prompts nor clears the chosen flags.
        Me.authoriseQuit = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' Afterwards the selection equals exactly the films whose genre is "Films non triés". For
    ''' example, a film in "Action" is deselected even if it was selected before.
    ''' </summary>
    Public Sub SelectAllNewFilmsInDM()
        For Each film As Film In DivXManager.films
            Dim lvi As ListViewItem = DM.GetListViewItemForFilm(film)
            If film.Genre = "Films non triés" Then
                lvi.Selected = True
            Else : lvi.Selected = False
            End If
        Next
    End Sub

    Private Sub CB_SearchInformations_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_SearchInformations.CheckedChanged
        Me.userWantsTo_searchInformationsFilms = CB_SearchInformations.Checked
    End Sub

    Private Sub CB_RenameFilms_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_RenameFilms.CheckedChanged
        Me.userWantsTo_renameFilms = CB_RenameFilms.Checked
    End Sub

    Private Sub CB_OrgnaiserFilms_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_OrganiserFilms.CheckedChanged
        Me.userWantsTo_organiseFilms = CB_OrganiserFilms.Checked
    End Sub

    Private Sub WizardNewFilmsImported_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Set on every path that closes the form, so the caller can tell the dialog is finished.
        Me.isExited = True
    End Sub
End Class
