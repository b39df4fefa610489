Imports System.Runtime.InteropServices

Public Class MovieInfos
    ''' <summary>
    ''' Win32 AVI file functions, with the ANSI "A" aliases used for AVIFileOpen and AVIFileInfo, so
    ''' the path is passed as an ANSI string; file and stream handles are held as Integer.
    ''' </summary>
    Private Declare Function AVIFileOpen Lib "avifil32" Alias "AVIFileOpenA" (ByRef ppfile As Integer, ByVal szFile As String, ByVal mode As Integer, ByVal pclsidHandler As Integer) As Integer
    Private Declare Function AVIStreamInfo Lib "avifil32" Alias "AVIStreamInfo" (ByVal pAVIStream As Integer, ByRef pfi As STREAMInfo, ByVal lSize As Integer) As Integer
    Private Declare Function AVIFileRelease Lib "avifil32" (ByVal pfile As Integer) As Integer
    Private Declare Function AVIFileGetStream Lib "avifil32" (ByVal pfile As Integer, ByRef pStream As Integer, ByVal fccType As Integer, ByVal lParam As Integer) As Integer
    Private Declare Function AVIFileInfo Lib "avifil32" Alias "AVIFileInfoA" (ByVal pfile As Integer, ByRef pfi As AVIInfo, ByVal lSize As Integer) As Integer
    Private Declare Function AVIStreamRelease Lib "avifil32" (ByVal pavi As Integer) As Integer
    Private Declare Sub AVIFileInit Lib "avifil32" ()
    Private Declare Sub AVIFileExit Lib "avifil32" ()

    ''' <summary>
    ''' Passed as the open mode to AVIFileOpen.
    ''' </summary>
    Private Const OF_SHARE_DENY_WRITE = &H20
    ''' <summary>
    ''' Stream type codes passed as fccType to AVIFileGetStream; only the video one is used here.
    ''' </summary>
    Private Const streamtypeVIDEO = &H73646976
    Private Const streamtypeAUDIO = &H73647561
    Private Const streamtypeMIDI = &H7364696D
    Private Const streamtypeTEXT = &H73747874

    ' Structure "AVIINFO"
    Private Structure AVIInfo
        ''' <summary>
        ''' The fields are marshalled by position into the native file-info block, so their order
        ''' and types must stay as they are. The name field is an inline buffer of 64 characters.
        ''' </summary>
        Dim dwMaxBytesPerSec As Integer
        Dim dwFlags As Integer
        Dim dwCaps As Integer
        Dim dwStreams As Integer
        Dim dwSuggestedBufferSize As Integer
        Dim dwWidth As Integer
        Dim dwHeight As Integer
        Dim dwScale As Integer
        Dim dwRate As Integer
        Dim dwLength As Integer
        Dim dwEditCount As Integer
        <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=64)> Public szFileType As String
    End Structure

    Private Structure STREAMInfo
        ''' <summary>
        ''' Filled by AVIStreamInfo in field order, with Marshal.SizeOf giving the buffer size, so
        ''' adding, removing or reordering fields changes what is read.
        ''' </summary>
        Dim fccType As Integer
        Dim fccHandler As Integer
        Dim dwFlags As Integer
        Dim dwCaps As Integer
        Dim wPriority As Short
        Dim wLanguage As Short
        Dim dwScale As Integer
        Dim dwRate As Integer
        Dim dwStart As Integer
        Dim dwLength As Integer
        Dim dwInitialFrames As Integer
        Dim dwSuggestedBufferSize As Integer
        Dim dwQuality As Integer
        Dim dwSampleSize As Integer
        Dim rcFrame As Drawing.Rectangle
        Dim dwEditCount As Integer
        Dim dwFormatChangeCount As Integer
        <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=64)> Public szNamee As String
    End Structure

    ''' <summary>
    ''' Must run in this order: AVIFileInit, then open, read the file info, read the first video
    ''' stream's info, release the stream, release the file, and finally AVIFileExit.
    ''' </summary>
    Public Shared Function GetMovieInformations(MoviePath As String) As MInformations
        Dim AVIInfo1 As New AVIInfo
        Dim AVIHandle As Integer
        Dim MInformations As MovieInfos.MInformations
        Dim STREAMInfo1 As New STREAMInfo
        Dim dwFlags As Integer = 0
        MInformations.IsInitialized = True
        AVIFileInit()

        If (AVIFileOpen(AVIHandle, MoviePath, OF_SHARE_DENY_WRITE, dwFlags) = 0) Then
            ' IsInitialized is False only when opening the file or reading its info fails; a
            ' missing video stream leaves the stream fields at zero without clearing the flag.
            If (AVIFileInfo(AVIHandle, AVIInfo1, Len(AVIInfo1)) <> 0) Then MInformations.IsInitialized = False
            Dim StreamHandle As Integer
            ' An lParam of 0 selects the first stream of the video type.
            If (AVIFileGetStream(AVIHandle, StreamHandle, streamtypeVIDEO, 0) = 0) Then
                AVIStreamInfo(StreamHandle, STREAMInfo1, Marshal.SizeOf(STREAMInfo1))
                AVIStreamRelease(StreamHandle)
            End If
            AVIFileRelease(AVIHandle)
        Else
            MInformations.IsInitialized = False
        End If
        AVIFileExit()

        ' The copies run even when the file could not be opened, so on failure the numbers are
        ' zero and the strings are Nothing.
        MInformations.dwCaps = AVIInfo1.dwCaps
        MInformations.dwEditCount = AVIInfo1.dwEditCount
        MInformations.dwFlags = AVIInfo1.dwFlags
        MInformations.dwHeight = AVIInfo1.dwHeight
        MInformations.dwLength = AVIInfo1.dwLength
        MInformations.dwMaxBytesPerSec = AVIInfo1.dwMaxBytesPerSec
        MInformations.dwRate = AVIInfo1.dwRate
        MInformations.dwScale = AVIInfo1.dwScale
        MInformations.dwStreams = AVIInfo1.dwStreams
        MInformations.dwSuggestedBufferSize = AVIInfo1.dwSuggestedBufferSize
        MInformations.dwWidth = AVIInfo1.dwWidth
        MInformations.szFileType = AVIInfo1.szFileType

        MInformations.dwFormatChangeCount = STREAMInfo1.dwFormatChangeCount
        MInformations.dwInitialFrames = STREAMInfo1.dwInitialFrames
        MInformations.dwQuality = STREAMInfo1.dwQuality
        MInformations.dwSampleSize = STREAMInfo1.dwSampleSize
        MInformations.dwStart = STREAMInfo1.dwStart
        MInformations.fccHandler = STREAMInfo1.fccHandler
        MInformations.fccType = STREAMInfo1.fccType
        MInformations.rcFrame = STREAMInfo1.rcFrame
        MInformations.szNamee = STREAMInfo1.szNamee
        MInformations.wLanguage = STREAMInfo1.wLanguage
        MInformations.wPriority = STREAMInfo1.wPriority

        Return MInformations
    End Function


    ''' <summary>
    ''' Flattens the file-level and stream-level fields into one value for callers, with
    ''' IsInitialized telling whether the file was read.
    ''' </summary>
    Public Structure MInformations
        Dim IsInitialized As Boolean
        Dim dwMaxBytesPerSec As Integer
        Dim dwFlags As Integer
        Dim dwCaps As Integer
        Dim dwStreams As Integer
        Dim dwSuggestedBufferSize As Integer
        Dim dwWidth As Integer
        Dim dwHeight As Integer
        Dim dwScale As Integer
        Dim dwRate As Integer
        Dim dwLength As Integer
        Dim dwEditCount As Integer
        <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=64)> Public szFileType As String
        Dim fccType As Integer
        Dim fccHandler As Integer
        Dim wPriority As Short
        Dim wLanguage As Short
        Dim dwStart As Integer
        Dim dwInitialFrames As Integer
        Dim dwQuality As Integer
        Dim dwSampleSize As Integer
        Dim rcFrame As Drawing.Rectangle
        Dim dwFormatChangeCount As Integer
        <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=64)> Public szNamee As String
    End Structure


End Class
