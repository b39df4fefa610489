' Lists the entries of one folder through the Win32 FindFirstFileW and FindNextFile calls,
' returning each as a full path plus a directory flag. GetFilesAndDirectories opens a search
' handle, walks it one entry at a time and closes it in a Finally block.
Imports Microsoft.VisualBasic
Imports System
Imports System.IO
Imports System.Runtime.InteropServices.ComTypes
Imports System.Runtime.InteropServices
Imports System.Collections.Generic


Public Class DirectoryAPI

    Public Class Info
        Public IsDirectory As Boolean
        Public Path As String
    End Class

    ''' <summary>
    ''' Field order and sizes must match the native WIN32_FIND_DATAW layout, including the fixed
    ''' 260- and 14-character name buffers, or the marshalled names come back wrong.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Unicode)> _
    Private Structure WIN32_FIND_DATAW
        Public dwFileAttributes As FileAttributes
        Friend ftCreationTime As ComTypes.FILETIME
        Friend ftLastAccessTime As ComTypes.FILETIME
        Friend ftLastWriteTime As ComTypes.FILETIME
        Public nFileSizeHigh As Integer
        Public nFileSizeLow As Integer
        Public dwReserved0 As Integer
        Public dwReserved1 As Integer

        <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=MAX_PATH)> _
        Public cFileName As String
        <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=14)> _
        Public cAlternateFileName As String
    End Structure

    Const MAX_PATH As Integer = 260

    <DllImport("kernel32.dll", CharSet:=CharSet.Unicode, SetLastError:=True, EntryPoint:="FindFirstFileW")> _
    Private Shared Function FindFirstFileW(ByVal lpFileName As String, ByRef lpFindFileData As WIN32_FIND_DATAW) As IntPtr
    End Function

    <DllImport("kernel32.dll", CharSet:=CharSet.Unicode, EntryPoint:="FindNextFile")> _
    Private Shared Function FindNextFile(ByVal hFindFile As IntPtr, ByRef lpFindFileData As WIN32_FIND_DATAW) As Boolean
    End Function
    <DllImport("kernel32.dll", EntryPoint:="FindClose")> _
    Private Shared Function FindClose(ByVal hFindFile As IntPtr) As Boolean
    End Function

    Public Shared Function GetFilesAndDirectories(ByVal directory As String) As List(Of Info)

        Dim INVALID_HANDLE_VALUE As New IntPtr(-1)

        Dim findFileData As New WIN32_FIND_DATAW()
        Dim handle As IntPtr = INVALID_HANDLE_VALUE

        Dim list As New List(Of Info)()

        Try
            ' The "\*" pattern matches the entries of this folder only, not the contents of its
            ' subfolders; a missing or unreadable folder yields the invalid handle and an empty
            ' list.
            handle = FindFirstFileW(directory + "\*", findFileData)
            If handle <> INVALID_HANDLE_VALUE Then
                Do
                    ' Continue Do still evaluates the Loop While condition, so skipping the "."
                    ' and ".." entries still advances the search.
                    If findFileData.cFileName = "." OrElse findFileData.cFileName = ".." Then
                        Continue Do
                    End If
                    Dim fullpath As String = directory + If(directory.EndsWith("\"), "", "\") + findFileData.cFileName
                    Dim isDirectory As Boolean = False
                    ' Directory is one bit in the attribute flags, so it is masked out of them.
                    If (findFileData.dwFileAttributes And FileAttributes.Directory) <> 0 Then
                        isDirectory = True
                    End If
                    list.Add(New Info() With {.IsDirectory = isDirectory, .Path = fullpath})
                Loop While FindNextFile(handle, findFileData)
            End If
        Finally
            ' The handle is closed even if building the list throws.
            If handle <> INVALID_HANDLE_VALUE Then
                FindClose(handle)
            End If
        End Try

        Return list

    End Function

End Class
