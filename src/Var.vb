''' <summary>
''' Holds the program's data locations as shared string paths. The data root is a "\DM4" folder
''' under the user's Personal folder, and every other path is joined onto it or onto a path built
''' from it. Shared initializers run once, in the order written, so each path can use the ones above
''' it. Reassigning a field later does not update the paths already built from it. DIRECTORY_ME
''' captures the current directory at that moment.
''' </summary>
Public Class Var
    '// Chemins réservé aux données de DivX Manager
    Public Shared DIRECTORY_ME As String = Environment.CurrentDirectory
    Public Shared DIRECTORY_DOCUMENT As String = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
    Public Shared DIRECTORY_DB_MAIN As String = DIRECTORY_DOCUMENT + "\DM4"

    '// Base de données
    Public Shared DIRECTORY_DB_FILMS As String = DIRECTORY_DB_MAIN + "\DB_FILMS"
    Public Shared DIRECTORY_DB_JAQUETTES As String = DIRECTORY_DB_MAIN + "\DB_JAQUETTES"
    Public Shared DIRECTORY_DB_IMAGES As String = DIRECTORY_DB_MAIN + "\DB_IMAGES"
    Public Shared DIRECTORY_DB_PREFERENCES As String = DIRECTORY_DB_MAIN + "\DB_PREFERENCES"
    Public Shared DIRECTORY_REPORT As String = DIRECTORY_DB_MAIN + "\REPORT"

    '// Fichier Préferences de DivX Manager
    Public Shared FILE_PREFERENCE_COLLECTION As String = DIRECTORY_DB_PREFERENCES + "\Collections.dll"
    Public Shared FILE_PREFERENCE_DIVXMANAGER As String = DIRECTORY_DB_PREFERENCES + "\Preferences.dll"
    Public Shared FILE_PREFERENCE_PASSWORD As String = DIRECTORY_DB_PREFERENCES + "\Security.dll"
    Public Shared FILE_PREFERENCE_GROUPE_FILM As String = DIRECTORY_DB_PREFERENCES + "\Groupes.dll"
    Public Shared FILE_PREFERENCE_RENAME_FILM As String = DIRECTORY_DB_PREFERENCES + "\AutoRenameMode.dll"
    Public Shared FILE_MEILLEURS_FILMS As String = DIRECTORY_DB_PREFERENCES + "\Bestof.dll"
    Public Shared FILE_STARTUP As String = DIRECTORY_DB_PREFERENCES + "\Startup.dll"
End Class
