''' <summary>
''' Returns True after building a support archive. It recreates the report folder empty, writes a
''' version line, and passes the films and preferences database folders to Zip.compression as .dmdb
''' files there. It then compresses that folder into a .dmdb file on the desktop named with the
''' formatted current date, and deletes the folder. Any exception makes it return False.
''' </summary>
Public Class ReportManager
    Public Shared Function GenerateReport() As Boolean
        Try
            If IO.Directory.Exists(Var.DIRECTORY_REPORT) Then IO.Directory.Delete(Var.DIRECTORY_REPORT, True)
            IO.Directory.CreateDirectory(Var.DIRECTORY_REPORT)

            IO.File.WriteAllText(Var.DIRECTORY_REPORT & "\DM_Infos.txt", "DM Version: 5.0.1")

            Dim date_ As String = Functions.GetFormattedDate(Now)

            Zip.compression(Var.DIRECTORY_DB_FILMS, Var.DIRECTORY_REPORT & "\DB_FILMS.dmdb")
            Zip.compression(Var.DIRECTORY_DB_PREFERENCES, Var.DIRECTORY_REPORT & "\DB_PREFERENCES.dmdb")

            Zip.compression(Var.DIRECTORY_REPORT, Environment.GetFolderPath(Environment.SpecialFolder.Desktop) & "\Report_DivX_Manager_" & date_ & ".dmdb")

            If IO.Directory.Exists(Var.DIRECTORY_REPORT) Then IO.Directory.Delete(Var.DIRECTORY_REPORT, True)

            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
End Class
