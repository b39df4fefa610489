' Packs a directory tree into a zip archive and unpacks an archive back into a folder, using
' SharpZipLib streams; the two methods share no state.
Imports System.IO
Imports ICSharpCode.SharpZipLib.Zip

Public Class Zip
    Public Shared Sub compression(ByVal DirectoryToZip As String, ByVal TheZipFile As String)
        Dim Files() As String = Directory.GetFiles(DirectoryToZip, "*.*", SearchOption.AllDirectories)
        Dim DirectoryInfo As New DirectoryInfo(DirectoryToZip)
        Dim MainDirectory As String = DirectoryInfo.Name
        Using ZipStream As New ZipOutputStream(File.Create(TheZipFile))

            For Loop1 As Integer = 0 To UBound(Files)
                Using objfile As FileStream = File.OpenRead(Files(Loop1))
                    ' CInt limits each file to under 2 GB; the array declared with bound intLength
                    ' has intLength+1 elements, and only intLength of them are written.
                    Dim intLength As Integer = CInt(objfile.Length)
                    Dim bBytes(intLength) As Byte
                    objfile.Read(bBytes, 0, intLength)
                    objfile.Close()
                    ' Entry name is the folder name plus the path relative to the root, e.g. root
                    ' "C:\A\Data" and file "C:\A\Data\x\f.txt" give "Data\x\f.txt".
                    Dim ZE As New ZipEntry(MainDirectory & Files(Loop1).Replace(DirectoryToZip, ""))
                    ZipStream.PutNextEntry(ZE)
                    ZipStream.Write(bBytes, 0, intLength)
                End Using
            Next
            ' Finish writes the archive's closing directory before disposal closes the stream.
            ZipStream.Finish()
        End Using
    End Sub

    Public Shared Sub decompression(ByVal destinationDirectory As String, ByVal myzipfile As String)
        ' Du fichier au répertoire
        Dim basePath As String = Path.GetFullPath(destinationDirectory & "\")
        Using ZipStream As New ZipInputStream(File.OpenRead(myzipfile))
            Dim ZipEntry As ZipEntry

            While True
                ZipEntry = ZipStream.GetNextEntry()
                If ZipEntry Is Nothing Then Exit While
                If ZipEntry.IsFile = True Then
                    ' Récupère le nom et la ruelle du fichier dans l'archive :
                    Dim FileInfo As New FileInfo(destinationDirectory & "\" & ZipEntry.Name)
                    ' Entries whose resolved path leaves the destination, such as "..\x", are
                    ' skipped.
                    If Not FileInfo.FullName.StartsWith(basePath, StringComparison.OrdinalIgnoreCase) Then Continue While
                    Directory.CreateDirectory(FileInfo.DirectoryName)
                    Using stream As New FileStream(FileInfo.FullName, FileMode.Create)
                        ' Starting at 2048 only lets the loop run; it ends when Read returns 0.
                        Dim intSize As Integer = 2048
                        Dim bBytes(intSize) As Byte

                        While (intSize) > 0
                            intSize = ZipStream.Read(bBytes, 0, bBytes.Length)
                            stream.Write(bBytes, 0, intSize)
                        End While
                        stream.Flush()
                    End Using
                End If
            End While
        End Using

    End Sub
End Class
