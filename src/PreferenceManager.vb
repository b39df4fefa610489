Imports System.IO

Public Class PreferenceManager
    Private oldPref_6 As String

    ''' <summary>
    ''' ReadPreferencesDB fills these public fields and WritePreferencesInDB saves them. Each field
    ''' is tied to a fixed line index in the preferences file, as listed in
    ''' CreateDefaultPreferences.
    ''' </summary>
    Public askPassword_PlayFilmPG As Boolean
    Public askPassword_EditionFilm As Boolean
    Public askPassword_StartDivXManager As Boolean
    Public askPassword_StartGestionnaireCollection As Boolean
    Public askPassword_DeleteFilm As Boolean

    Public display_InformationRapideFilmWhenMouseIsOver As Boolean
    Public display_MessageIfACollectionIsUnavailable As Boolean
    Public display_MessageIfLowBattery As Boolean
    Public display_TypeAffichageOfFilmByDefault As Integer
    Public display_NameOfFilmByRealName As Boolean
    Public display_ModeAffichageOfFilmByDefault As Integer
    Public display_WindowEtatDeLecture As Boolean
    Public display_TreeViewListeFilm As Boolean
    Public display_PanneauInfoRapideFilm As Boolean
    Public searchFilm_Subfolder As Boolean
    Public searchFilm_NotePresse As Boolean
    Public display_FilmsOnlyIfCollectionIsAvailable As Boolean
    Public searchNewFilmsAtStartup As Boolean
    Public display_SizePelliculePercent As Integer
    ''' <summary>
    ''' On disk this is a single line (index 20) of extensions separated by spaces, rebuilt into
    ''' this collection on each read.
    ''' </summary>
    Public extensionsFilm As Collections.ObjectModel.Collection(Of String)

    Public whenNewFilmsFound_SearchInformations As Boolean
    Public whenNewFilmsFound_RenameAuto As Boolean
    Public whenNewFilmsFound_OrganiseAuto As Boolean

    ''' <summary>
    ''' Writes the defaults file that ReadPreferencesDB parses by position, so each index here must
    ''' mean the same setting as in ReadPreferencesDB and WritePreferencesInDB. The array has 31
    ''' slots but only 0 to 23 are set; the rest stay Nothing and come out as empty lines.
    ''' </summary>
    Private Sub CreateDefaultPreferences()
        Dim TmpArray(30) As String
        TmpArray(0) = "False"                           'askPassword_PlayFilmPG
        TmpArray(1) = "False"                           'askPassword_EditionFilm
        TmpArray(2) = "False"                           'askPassword_StartDivXManager
        TmpArray(3) = "False"                           'askPassword_StartGestionnaireCollection
        TmpArray(4) = "False"                           'askPassword_DeleteFilm

        TmpArray(5) = "True"                            'display_InformationRapideFilmWhenMouseIsOver
        ' Slot 6 has no field; its value is only carried through oldPref_6 so the lines after it
        ' stay in place.
        TmpArray(6) = "False"
        TmpArray(7) = "True"                            'display_MessageIfACollectionIsUnavailable
        TmpArray(8) = "True"                            'display_MessageIfLowBattery
        TmpArray(9) = "0"                               'display_TypeAffichageOfFilmByDefault
        TmpArray(10) = "True"                           'display_NameOfFilmByRealName
        TmpArray(11) = "1"                              'display_ModeAffichageOfFilmByDefault
        TmpArray(12) = "True"                           'searchFilm_Subfolder
        TmpArray(13) = "False"                          'searchFilm_NotePresse
        TmpArray(14) = "True"                           'display_WindowEtatDeLecture
        TmpArray(15) = "True"                           'display_TreeViewListeFilm
        TmpArray(16) = "True"                           'display_PanneauInfoRapideFilm
        TmpArray(17) = "False"                          'display_FilmsOnlyIfCollectionIsAvailable
        TmpArray(18) = "True"                           'searchNewFilmsAtStartup
        TmpArray(19) = "100"                            'display_SizePelliculePercent
        TmpArray(20) = ".avi .mkv .divx .mpg .mpeg .mp4 .wmv .ts"   'extensionsFilm
        TmpArray(21) = "True"                           'whenNewFilmsFound_SearchInformations
        TmpArray(22) = "True"                           'whenNewFilmsFound_RenameAuto
        TmpArray(23) = "False"                          'whenNewFilmsFound_OrganiseAuto

        File.WriteAllLines(Var.FILE_PREFERENCE_DIVXMANAGER, TmpArray)
    End Sub

    ''' <summary>
    ''' Parses the file by line index. Slots 0 to 8 are converted without a fallback, so a missing
    ''' line or a value CBool cannot read throws out to the constructor. Slots 9 to 23 each fall
    ''' back to a default on any error. Example: a file with only 20 lines makes TmpArray(20) throw
    ''' IndexOutOfRange, so the extension list and slots 21 to 23 get their fallback values.
    ''' </summary>
    Private Sub ReadPreferencesDB()
        Dim TmpArray() As String = File.ReadAllLines(Var.FILE_PREFERENCE_DIVXMANAGER)
        askPassword_PlayFilmPG = CBool(TmpArray(0))
        askPassword_EditionFilm = CBool(TmpArray(1))
        askPassword_StartDivXManager = CBool(TmpArray(2))
        askPassword_StartGestionnaireCollection = CBool(TmpArray(3))
        askPassword_DeleteFilm = CBool(TmpArray(4))

        display_InformationRapideFilmWhenMouseIsOver = CBool(TmpArray(5))
        'Fonction supprimé
        oldPref_6 = TmpArray(6)

        display_MessageIfACollectionIsUnavailable = CBool(TmpArray(7))
        display_MessageIfLowBattery = CBool(TmpArray(8))

        Try : display_TypeAffichageOfFilmByDefault = CInt(TmpArray(9)) : Catch : display_TypeAffichageOfFilmByDefault = 0 : End Try
        Try : display_NameOfFilmByRealName = CBool(TmpArray(10)) : Catch : display_NameOfFilmByRealName = True : End Try
        Try : display_ModeAffichageOfFilmByDefault = CInt(TmpArray(11)) : Catch : display_ModeAffichageOfFilmByDefault = 1 : End Try

        Try : searchFilm_Subfolder = CBool(TmpArray(12)) : Catch : searchFilm_Subfolder = True : End Try
        Try : searchFilm_NotePresse = CBool(TmpArray(13)) : Catch : searchFilm_NotePresse = False : End Try
        Try : display_WindowEtatDeLecture = CBool(TmpArray(14)) : Catch : display_WindowEtatDeLecture = True : End Try
        Try : display_TreeViewListeFilm = CBool(TmpArray(15)) : Catch : display_TreeViewListeFilm = True : End Try
        Try : display_PanneauInfoRapideFilm = CBool(TmpArray(16)) : Catch : display_PanneauInfoRapideFilm = True : End Try
        Try : display_FilmsOnlyIfCollectionIsAvailable = CBool(TmpArray(17)) : Catch : display_FilmsOnlyIfCollectionIsAvailable = True : End Try
        Try : searchNewFilmsAtStartup = CBool(TmpArray(18)) : Catch : searchNewFilmsAtStartup = True : End Try

        Try : display_SizePelliculePercent = CInt(TmpArray(19)) : Catch : display_SizePelliculePercent = 100 : End Try
        Try
            ' An empty line is turned into an exception on purpose so the Catch rebuilds the
            ' built-in list. A line of only spaces does not throw and yields an empty collection.
            If TmpArray(20) = "" Then Throw New Exception 'Si jamais un vide
            extensionsFilm = New Collections.ObjectModel.Collection(Of String)
            For Each ext As String In TmpArray(20).Split(" "c)
                ' Splitting on single spaces yields empty entries for doubled or trailing spaces,
                ' e.g. ".avi  .mkv " gives ".avi", "", ".mkv", "", and only the non-empty ones are
                ' kept.
                If ext.Replace(" ", "") = "" Then Continue For
                extensionsFilm.Add(ext)
            Next
        Catch
            ' This is the same list CreateDefaultPreferences writes, parsed the same way.
            extensionsFilm = New Collections.ObjectModel.Collection(Of String)
            For Each ext As String In ".avi .mkv .divx .mpg .mpeg .mp4 .wmv .ts".Split(" "c)
                If ext.Replace(" ", "") = "" Then Continue For
                extensionsFilm.Add(ext)
            Next
        End Try

        Try : whenNewFilmsFound_SearchInformations = CBool(TmpArray(21)) : Catch : whenNewFilmsFound_SearchInformations = True : End Try
        Try : whenNewFilmsFound_RenameAuto = CBool(TmpArray(22)) : Catch : whenNewFilmsFound_RenameAuto = True : End Try
        Try : whenNewFilmsFound_OrganiseAuto = CBool(TmpArray(23)) : Catch : whenNewFilmsFound_OrganiseAuto = False : End Try
    End Sub

    ''' <summary>
    ''' Serializes the fields in the index order ReadPreferencesDB expects and overwrites the whole
    ''' file. Boolean and Integer ToString give "True"/"False" and digits, which CBool and CInt read
    ''' back.
    ''' </summary>
    Public Sub WritePreferencesInDB()
        Dim TmpArray(30) As String

        TmpArray(0) = askPassword_PlayFilmPG.ToString
        TmpArray(1) = askPassword_EditionFilm.ToString
        TmpArray(2) = askPassword_StartDivXManager.ToString
        TmpArray(3) = askPassword_StartGestionnaireCollection.ToString
        TmpArray(4) = askPassword_DeleteFilm.ToString

        TmpArray(5) = display_InformationRapideFilmWhenMouseIsOver.ToString
        TmpArray(6) = oldPref_6
        TmpArray(7) = display_MessageIfACollectionIsUnavailable.ToString
        TmpArray(8) = display_MessageIfLowBattery.ToString
        TmpArray(9) = display_TypeAffichageOfFilmByDefault.ToString
        TmpArray(10) = display_NameOfFilmByRealName.ToString
        TmpArray(11) = display_ModeAffichageOfFilmByDefault.ToString
        TmpArray(12) = searchFilm_Subfolder.ToString
        TmpArray(13) = searchFilm_NotePresse.ToString
        TmpArray(14) = display_WindowEtatDeLecture.ToString
        TmpArray(15) = display_TreeViewListeFilm.ToString
        TmpArray(16) = display_PanneauInfoRapideFilm.ToString
        TmpArray(17) = display_FilmsOnlyIfCollectionIsAvailable.ToString
        TmpArray(18) = searchNewFilmsAtStartup.ToString

        TmpArray(19) = display_SizePelliculePercent.ToString
        ' The string ends with a space, e.g. ".avi .mkv ", which ReadPreferencesDB tolerates by
        ' dropping empty entries. An empty collection writes an empty line, which the next read
        ' replaces with the built-in list.
        TmpArray(20) = GetExtensionsAsString()
        TmpArray(21) = whenNewFilmsFound_SearchInformations.ToString
        TmpArray(22) = whenNewFilmsFound_RenameAuto.ToString
        TmpArray(23) = whenNewFilmsFound_OrganiseAuto.ToString

        File.WriteAllLines(Var.FILE_PREFERENCE_DIVXMANAGER, TmpArray)
    End Sub

    ''' <summary>
    ''' Only a missing file is replaced; an existing short or damaged file is left for
    ''' ReadPreferencesDB's fallbacks.
    ''' </summary>
    Private Sub InitPreferencesDB()
        If Not File.Exists(Var.FILE_PREFERENCE_DIVXMANAGER) Then
            CreateDefaultPreferences()
        End If
    End Sub

    ''' <summary>
    ''' Appends a space after each entry, so one extension ".avi" gives ".avi ".
    ''' </summary>
    Public Function GetExtensionsAsString() As String
        Dim str As String = ""
        For Each ext As String In extensionsFilm
            str &= ext & " "
        Next
        Return str
    End Function

    ''' <summary>
    ''' Init must run before Read so a first start reads the freshly written defaults. Any exception
    ''' from either step, including the slots 0 to 8 that have no fallback, shows the fatal message
    ''' and closes the main form.
    ''' </summary>
    Public Sub New()
        Try
            InitPreferencesDB()
            ReadPreferencesDB()
        Catch ex As Exception
            MessageBox.Show("Impossible de creer la base de donnée préférences" & vbCrLf & "DivX Manager va s'arreter.", "Erreur fatale", MessageBoxButtons.OK, MessageBoxIcon.Error)
            My.Forms.DivXManager.Close()
        End Try
    End Sub
End Class
