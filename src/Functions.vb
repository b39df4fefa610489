Imports System.Collections.Generic
Imports System.IO
Imports System.Linq
Imports System.Text
Imports System.Web
Imports System.Net
Imports System.Text.RegularExpressions
Imports System.Runtime.InteropServices
Imports System.Net.Cache
Imports System.Xml.XPath

Public Class Functions
    ''' <summary>
    ''' Reads the working area of the primary screen, which leaves out the taskbar and any docked
    ''' bars, so the size is usually smaller than the monitor's full resolution.
    ''' </summary>
    Public Shared Function GetScreenSize() As Drawing.Size
        Return New Drawing.Size(Screen.PrimaryScreen.WorkingArea.Width, Screen.PrimaryScreen.WorkingArea.Height)
    End Function

    Public Shared Function ReplaceHTMLCharacters(ByVal Phrase As String) As String
        ' Turns HTML entities back into characters, so "Tom &amp; Jerry" becomes "Tom & Jerry".
        Return HttpUtility.HtmlDecode(Phrase)
    End Function
    Public Shared Function MajusculeDebut(ByVal PhraseMot As String) As String
        ' Trims first, then upper-cases only the first character and keeps the rest as it is, so "
        ' film noir" gives "Film noir"; an empty or blank input gives an empty string.
        Return UCase(Strings.Left(Trim(PhraseMot), 1)) & Mid(Trim(PhraseMot), 2)
    End Function

    ''' <summary>
    ''' Adds up the byte length of every file in the folder and all its subfolders, then floors the
    ''' total to whole mebibytes: 3,670,016 bytes is 3.5 and gives 3. Any exception, such as a
    ''' missing folder or an unreadable subfolder, makes the whole result -1 rather than a partial
    ''' total.
    ''' </summary>
    Public Shared Function GetSizeOfFolderInMB(ByVal pathFolder As String) As Integer
        Try
            Dim dossier As New DirectoryInfo(pathFolder)
            Dim fichiers() As FileInfo = dossier.GetFiles("*.*", SearchOption.AllDirectories)
            ' The sum is kept as a Double so that many large files cannot overflow it before the
            ' division.
            Dim sizeTxt As Double = 0
            For Each fichier As FileInfo In fichiers
                sizeTxt += fichier.Length
            Next
            Return CInt(Math.Floor(sizeTxt / 1024 / 1024))
        Catch
            Return -1
        End Try
    End Function

    Public Shared Function isABoolean(ByVal value As String) As Boolean
        ' Only these two exact spellings pass, with no trimming, so " True" returns False.
        Return value = "True" Or value = "False"
    End Function

    Public Shared Function GetImageFromFile(pathFile As String) As Drawing.Bitmap
        Dim b As Drawing.Bitmap
        ' The stream is opened read-only and the decoded image is copied into a new Bitmap before
        ' both are disposed, so the returned bitmap no longer depends on the file and does not
        ' keep it open.
        Using stream As FileStream = New FileStream(pathFile, FileMode.Open, FileAccess.Read)
            Using img As Drawing.Image = System.Drawing.Image.FromStream(stream)
                b = New Bitmap(img)
            End Using
        End Using
        Return b
    End Function

    Public Shared Function isPathIsASubfolder(parentPath As String, subfolderPath As String) As Boolean
        Dim parentPathW As String = parentPath
        Dim subfolderPathW As String = subfolderPath
        ' Both paths get a trailing backslash before the test, so "C:\Films2" is not taken as
        ' inside "C:\Films", because "C:\Films2\" does not start with "C:\Films\"; the equality
        ' test then excludes the folder itself.
        If Not parentPathW.EndsWith("\") Then parentPathW += "\"
        If Not subfolderPathW.EndsWith("\") Then subfolderPathW += "\"
        ' Compares the raw strings: there is no normalization of "/", of "..", or of a relative
        ' path.
        Return subfolderPathW.StartsWith(parentPathW) And Not subfolderPathW = parentPathW
    End Function

    Public Shared Sub Wait(ms As Long)
        ' Loops on the stopwatch until the delay has passed instead of sleeping, so the calling
        ' thread stays busy for the whole wait.
        Dim sw As Stopwatch = Stopwatch.StartNew()
        While sw.ElapsedMilliseconds < ms

        End While
        sw.Stop()
    End Sub


    Public Shared Function RemoveXMLTagsInString(ByVal xmlHtmlString As String) As String
        Try
            ' The pattern removes everything from each "<" to the next ">", and only the "&#39;"
            ' entity is decoded afterwards: "<b>Alien</b> &#39;79" becomes "Alien '79". If an
            ' exception occurs, the input is returned unchanged.
            Dim cleanText As String = New Regex("<[^>]*>").Replace(xmlHtmlString, "")
            cleanText = cleanText.Replace("&#39;", "'")

            Return cleanText
        Catch
            Return xmlHtmlString
        End Try
    End Function

    Public Shared Function SetTransparenceImage(image As Drawing.Bitmap, pourcentageTransparence As UInt32, fonduHautImage As Boolean) As Drawing.Bitmap
        Dim b As New Bitmap(image.Width, image.Height)
        Dim g As Graphics = Graphics.FromImage(b)
        Dim colorMatrix As New System.Drawing.Imaging.ColorMatrix()
        Dim imgAttribute As New System.Drawing.Imaging.ImageAttributes()
        ' Matrix33 scales alpha, so the whole image is redrawn at (100 - percent) / 100 opacity;
        ' 30 keeps 0.7 of each pixel's alpha.
        colorMatrix.Matrix33 = CSng((100L - CLng(pourcentageTransparence)) / 100)
        imgAttribute.SetColorMatrix(colorMatrix, System.Drawing.Imaging.ColorMatrixFlag.Default, System.Drawing.Imaging.ColorAdjustType.Bitmap)
        g.DrawImage(image, New Rectangle(0, 0, b.Width, b.Height), 0, 0, image.Width, image.Height, GraphicsUnit.Pixel, imgAttribute)
        g.Dispose()
        imgAttribute.Dispose()

        'Fonction permettant de créer un fondu transparent sur le haut de l'image
        If fonduHautImage Then
            ' In the fade, rows 0 to 40 (or to the last row of a shorter image) get an alpha that
            ' rises in a straight line from 0 at the top to nbPixelsFinaux. That value replaces
            ' the alpha set by the matrix instead of multiplying it.
            Dim hauteurFondu As Integer = 40
            Dim maxMask As Integer = b.Width - 1
            Dim tMaxAlpha As Integer = 0
            ' 255 scaled to the remaining opacity, rounded to even: with 30 percent it is 255 -
            ' 76.5 = 178.5, which rounds to 178, and row 20 then gets CInt(178 / 40 * 20) = 89.
            Dim nbPixelsFinaux As Integer = CInt(Math.Round(((255) - ((pourcentageTransparence / 100) * (255))), 0))
            For y As Integer = 0 To Math.Min(hauteurFondu, b.Height - 1)
                For x As Integer = 0 To maxMask
                    Dim momentP As Drawing.Color = b.GetPixel(x, y)
                    tMaxAlpha = CInt((nbPixelsFinaux / hauteurFondu) * y)
                    momentP = Drawing.Color.FromArgb(tMaxAlpha, momentP.R, momentP.G, momentP.B)
                    b.SetPixel(x, y, momentP)
                Next x
            Next y
        End If
        ' With no argument, MakeTransparent makes the colour of the bottom-left pixel fully
        ' transparent everywhere it appears in the bitmap.
        b.MakeTransparent()
        Return b
    End Function

    'Cette fonction permet de superposer 2 images
    Public Shared Function SuperposeImage(ImageFond As Drawing.Bitmap, ImageSuperpose As Drawing.Bitmap, OffsetX As Integer, OffsetY As Integer) As Drawing.Bitmap
        ' temp is the same object as ImageFond, so the caller's background bitmap is changed in
        ' place as well as returned.
        Dim temp As Bitmap = ImageFond
        temp.MakeTransparent()

        Using gfx As Graphics = Graphics.FromImage(temp)
            gfx.DrawImageUnscaled(ImageSuperpose, OffsetX, OffsetY)

            Using p As New Pen(Color.Black, 1)
                ' The size is reduced by 1 because DrawRectangle covers width + 1 pixels, so the
                ' black frame lands exactly on the overlay's border pixels.
                gfx.DrawRectangle(p, New Rectangle(OffsetX, OffsetY, ImageSuperpose.Width - 1, ImageSuperpose.Height - 1))
            End Using
        End Using
        Return temp
    End Function


    'Cette fonction retourne un bitmap à partir d'un lien visant une image sur internet.
    Public Shared Function GetImageOnInternet(ByVal URLOfImage As String) As Bitmap
        ' Downloads the image with WebClient, decodes it, and copies it into a new Bitmap so the
        ' stream and the temporary image can be disposed. Any failure, whether network or a
        ' non-image response, returns Nothing, and the client is disposed on both paths.
        Dim web As System.Net.WebClient = New Net.WebClient()
        Dim tmpImage As Drawing.Image
        Try
            Dim Url As String = URLOfImage
            Using stream As IO.Stream = web.OpenRead(Url)
                tmpImage = Drawing.Image.FromStream(stream)
                Using tmpImage
                    Dim result As New Bitmap(tmpImage)
                    web.Dispose() : web = Nothing
                    Return result
                End Using
            End Using
        Catch ex As Exception
            web.Dispose() : web = Nothing
            Return Nothing
        End Try
    End Function

    Public Shared Function GetNomFilmEmuleIsland(ByVal NomFilm As String) As String
        ' The film name is URL-encoded into the search query, and the title is cut out of the
        ' result page from just after the marker to the next "</a>". A failed download gives "",
        ' and Remove then throws on it, so the result is also "".
        Dim UrlRecherche As String = "http://www.emule-island.com/recherche.php?find=" & HttpUtility.UrlEncode(NomFilm) & "&categorie=99"
        Dim source As String = GetHTMLSource(UrlRecherche)
        Dim NomFilmEmuleIsland As String = ""

        Try
            'Fonction permettant de récupérer le nom du film d'emule island affiché sur le site 
            source = source.Remove(0, source.IndexOf("class=""f titre_fiche"">") + "class=""f titre_fiche"">".Length)
            source = source.Remove(source.IndexOf("</a>"), source.Length - source.IndexOf("</a>"))
            NomFilmEmuleIsland = source
            Return NomFilmEmuleIsland
        Catch ex As Exception
            Return ""
        End Try
    End Function

    Public Shared Function RemoveExtensionOfFileName(fileName As String) As String
        Try
            ' Strips only when the text after the last dot is at most three characters: "film.avi"
            ' gives "film" and "film." gives "film", but "film.mpeg" is unchanged. With no dot,
            ' "Alien" is kept whole, while a name such as "abc" makes Remove throw and is returned
            ' as is.
            If fileName.Remove(0, fileName.LastIndexOf(".") + 1).Length <= 3 Then
                Return fileName.Remove(fileName.LastIndexOf("."), fileName.Length - fileName.LastIndexOf("."))
            Else
                Return fileName
            End If
        Catch ex As Exception
            Return fileName
        End Try
    End Function

    Public Shared Function removeNewLines(ByVal chaine As String) As String
        ' Drops every CR and LF without putting a space in their place, so "a" & vbCrLf & "b"
        ' becomes "ab".
        Return chaine.Replace(vbLf, "").Replace(vbCr, "").Replace(Environment.NewLine, "").Replace(vbCrLf, "")
    End Function

    Public Shared Function IsInternetAccessAvailable() As Boolean
        Try
            Dim host As System.Net.IPHostEntry
            ' A successful DNS resolution of a fixed host name is taken as proof of connectivity;
            ' no HTTP request is made, and any resolution error returns False.
            host = Net.Dns.GetHostEntry("www.google.com")
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Shared Function GetHTMLSource(URL As String) As String
        Dim WebClient As System.Net.WebClient = New System.Net.WebClient()
        Dim HTMLSource As String = ""
        Try
            ' The page is decoded as UTF-8, and the no-cache policy makes each call fetch a fresh
            ' copy.
            WebClient.Encoding = System.Text.Encoding.UTF8
            WebClient.CachePolicy = New System.Net.Cache.RequestCachePolicy(System.Net.Cache.RequestCacheLevel.NoCacheNoStore)
        Catch ex As Exception
        End Try
        Try
            ' A download error returns "", the same value as an empty page, so callers cannot tell
            ' the two apart.
            HTMLSource = WebClient.DownloadString(URL)
        Catch ex As Exception
            HTMLSource = ""
        End Try

        Try
            WebClient.Dispose() : WebClient = Nothing
        Catch ex As Exception
        End Try
        Return HTMLSource

    End Function

    Public Shared Function GetTypeDisque(ByVal Path As String) As String
        Dim OriginePath As String = Path
        Try
            ' Keeps only the text before the first backslash and then adds one back, so
            ' "D:\Films\x" becomes the root "D:\". A UNC path reduces to "", which makes DriveInfo
            ' throw, and a path with no backslash makes Remove throw; both cases end in the Catch.
            Path = Path.Remove(Path.IndexOf("\"), Path.Length - Path.IndexOf("\"))
            If Not Path.EndsWith("\") Then Path += "\"
            Dim DD As System.IO.DriveInfo = New System.IO.DriveInfo(Path)
            ' Maps the drive type to a French category label, where unknown drives and drives with
            ' no root also count as hard disks.
            Select Case DD.DriveType.ToString
                Case "Fixed"
                    Return "Disques Durs"
                Case "Removable"
                    Return "Disques Amovibles"
                Case "CDRom"
                    Return "Disques Optiques"
                Case "Network"
                    Return "Disques Réseaux"
                Case "Unknown"
                    Return "Disques Durs"
                Case "NoRootDirectory"
                    Return "Disques Durs"
                Case Else
                    Return ""
            End Select
        Catch ex As Exception
            ' A path starting with "\\" is reported as a network drive; any other failing path
            ' counts as a hard disk.
            If OriginePath.StartsWith("\\") Then
                Return "Disques Réseaux"
            Else
                Return "Disques Durs"
            End If
        End Try
    End Function

    'Fonction permettant de retourner l'index par rapport au type de disque
    Public Shared Function FindIndexTypeDisque(ByVal TypeDisque As String) As Integer
        ' Gives the position of each label returned by GetTypeDisque; "Autres Disques" shares
        ' index 3 with hard disks.
        Select Case TypeDisque
            Case "Disques Amovibles"
                Return 0
            Case "Disques Optiques"
                Return 1
            Case "Disques Réseaux"
                Return 2
            Case "Disques Durs"
                Return 3
            Case "Autres Disques"
                Return 3
        End Select
    End Function

    Public Shared Function RetractPath(ByVal FullPath As String) As String
        Dim NbSlash As Long = CountThisChar(FullPath, "\")
        Dim RetractedPath As String = FullPath
        ' A local path with more than two backslashes keeps its drive root, then " ...", then its
        ' last segment: "C:\Films\SF\Alien" becomes "C:\ ...\Alien". "C:\Films\Alien" has two and
        ' is returned unchanged.
        If NbSlash > 2 And Not FullPath.StartsWith("\\") Then
            'Affichage cas n°1 : C:\... \Vidéos
            RetractedPath = FullPath.Remove((FullPath.IndexOf("\") + 1), FullPath.Length - (FullPath.IndexOf("\") + 1))
            RetractedPath += " ..."
            RetractedPath += FullPath.Remove(0, FullPath.LastIndexOf("\"))
        ElseIf NbSlash > 3 And FullPath.StartsWith("\\") Then
            'Affichage cas n°2 : \\Machine\Rep\... \Vidéos
            RetractedPath = ""
            Dim SearchIndexOfChar As String
            NbSlash = 0
            Dim tmpChar As Char
            ' Copies characters up to and including the third backslash, so "\\srv\Films\SF\Alien"
            ' keeps "\\srv\" and ends up as "\\srv\ ...\Alien".
            For Each tmpChar In FullPath.ToCharArray
                If tmpChar = "\" Then NbSlash += 1
                RetractedPath += tmpChar
                If NbSlash = 3 Then Exit For
            Next
            SearchIndexOfChar = FullPath.Replace(RetractedPath, "")
            SearchIndexOfChar = SearchIndexOfChar.Remove(0, SearchIndexOfChar.LastIndexOf("\"))
            RetractedPath += " ..." & SearchIndexOfChar
        End If
        Return RetractedPath
    End Function

    Public Shared Function GenerateUUID() As String
        Return System.Guid.NewGuid().ToString()
    End Function

    'Fonction permettant de récupérer l'extension d'un fichier
    Public Shared Function GetFileExtension(ByVal PathFile As String, Optional ByVal ToLower As Boolean = True) As String
        Dim Extension As String = ""
        ' The extension keeps its dot, so "Alien.AVI" gives ".avi"; a path without a dot gives "".
        If PathFile.Contains(".") Then Extension = PathFile.Remove(0, PathFile.LastIndexOf("."))
        If ToLower Then Extension = Extension.ToLower
        Return Extension
    End Function

    Public Shared Function CountThisChar(ByVal Chaine As String, ByVal StringToFind As String, Optional ByVal RespectCase As Boolean = False) As Integer
        Dim NbTimes, TemoinBoucleW, TemoinbouclePourNettoyerLeString As Integer
        NbTimes = 0
        TemoinBoucleW = 0
        TemoinbouclePourNettoyerLeString = 0
        Dim CompareMode As CompareMethod
        CompareMode = CompareMethod.Text
        If RespectCase Then CompareMode = CompareMethod.Binary
        ' Each InStr search starts one character after the start of the previous match, so
        ' overlapping matches are counted: "aaa" contains "aa" twice. The default Text mode
        ' ignores case, and RespectCase switches to Binary.
        While True
            TemoinBoucleW = (TemoinbouclePourNettoyerLeString + 1)
            TemoinbouclePourNettoyerLeString = InStr(TemoinBoucleW, Chaine, StringToFind, CompareMode)
            If TemoinbouclePourNettoyerLeString = 0 Then Exit While
            NbTimes = (NbTimes + 1)
        End While
        Return NbTimes
    End Function

    ''' <summary>
    ''' The parent folder of a film or folder path, cut at its last separator: a path joined with
    ''' "\" keeps its own form, so that it still compares with the collection and film paths
    ''' where the system itself uses "/".
    ''' </summary>
    Public Shared Function GetParentPath(ByVal path As String) As String
        ' Cuts at whichever separator comes last, so "C:\Films/Alien" gives "C:\Films". A path
        ' with neither separator makes LastIndexOfAny return -1, and Substring then throws
        ' ArgumentOutOfRangeException.
        Return path.Substring(0, path.LastIndexOfAny(New Char() {"\"c, "/"c}))
    End Function

    'Fonction permettant de récupérer le nom d'un dossier parent
    Public Shared Function GetParentDirectoryName(ByVal PathFile As String) As String
        Try
            ' Returns the name of the folder that contains the path, so "C:\Films\SF\Alien.avi"
            ' gives "SF"; any error gives "".
            PathFile = My.Computer.FileSystem.GetParentPath(PathFile)
            Return My.Computer.FileSystem.GetName(PathFile)
        Catch ex As Exception
            Return ""
        End Try
    End Function

    'Fonction permettant de restituer une date propre
    Public Shared Function GetFormattedDate(ByVal d As DateTime) As String
        Try
            ' The pattern uses only dashes and an underscore, so the text can be used in a file
            ' name. It starts with a digit, so MajusculeDebut leaves it unchanged.
            Return MajusculeDebut(d.ToString("dd-MM-yyyy_HH-mm-ss"))
        Catch ex As Exception
            Return "NC"
        End Try
    End Function

End Class
