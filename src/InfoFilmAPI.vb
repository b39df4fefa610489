Imports System.Threading
Imports System.Runtime.InteropServices
Imports System.Web
Imports System.Net.Cache
Imports System.Xml.XPath

Public Class InfoFilmAPI
    ''' <summary>
    ''' Tries up to four searches in order, three phrasings on Bing and then Google, and stops at
    ''' the first one that yields links; an exception in one attempt simply moves on to the next.
    ''' </summary>
    Public Shared Function GetURLsAllocineForFilm(ByVal filmName As String) As System.Collections.ObjectModel.Collection(Of String)
        Dim collectionW As New System.Collections.ObjectModel.Collection(Of String)
        Dim nameOfFilmGoogle As String = HttpUtility.UrlEncode(filmName)
        If collectionW.Count = 0 Then
            Try
                Dim url As String = "http://www.bing.com/search?q=allocine+" & nameOfFilmGoogle
                collectionW = GetURLsFilmAllocine_FromBing(url)
            Catch ex As Exception

            End Try
        End If
        If collectionW.Count = 0 Then
            Try
                Dim url As String = "http://www.bing.com/search?q=allocine.fr+" & nameOfFilmGoogle
                collectionW = GetURLsFilmAllocine_FromBing(url)
            Catch ex As Exception

            End Try
        End If
        If collectionW.Count = 0 Then
            Try
                Dim url As String = "http://www.bing.com/search?q=site:www.allocine.fr+" & nameOfFilmGoogle
                collectionW = GetURLsFilmAllocine_FromBing(url)
            Catch ex As Exception

            End Try
        End If
        If collectionW.Count = 0 Then
            Try
                Dim url As String = "http://www.google.fr/search?q=allocine+" & nameOfFilmGoogle
                collectionW = GetURLsFilmAllocine_FromGoogle(url)
                ' The two-second pause follows only the Google attempt.
                Thread.Sleep(2000)
            Catch ex As Exception

            End Try
        End If

        Dim collectionX As New System.Collections.ObjectModel.Collection(Of String)
        ' Keeps each link only once, in its first-seen order, and only if it points to a film or
        ' series page and carries the canonical id marker that GetURLsFilmAllocine_FromBing
        ' writes.
        For Each linkW As String In collectionW
            If collectionX.Contains(linkW) Then Continue For
            If Not linkW.Contains("http://www.allocine.fr/film/") And Not linkW.Contains("http://www.allocine.fr/series/") Then Continue For
            If Not linkW.Contains("ficheserie_gen_cserie") And Not linkW.Contains("fichefilm_gen_cfilm") Then Continue For
            collectionX.Add(linkW)
        Next
        Return collectionX
    End Function

    Private Shared Function GetURLsFilmAllocine_FromGoogle(ByVal urlGoogle As String) As System.Collections.ObjectModel.Collection(Of String)
        ' Google result pages go through the same parser as Bing's.
        Return GetURLsFilmAllocine_FromBing(urlGoogle)
    End Function

    Private Shared Function GetURLsFilmAllocine_FromBing(ByVal urlBing As String) As System.Collections.ObjectModel.Collection(Of String)
        Dim source As String = Functions.GetHTMLSource(urlBing)
        Dim coll As New System.Collections.ObjectModel.Collection(Of String)
        Dim colleRetour As New System.Collections.ObjectModel.Collection(Of String)
        Try
            ' Removing "/url?q=" unwraps redirect-style result links, so their targets start with
            ' the site root and the scan below finds them.
            source = source.Replace("/url?q=", "")
        Catch
        End Try
        Dim sourceAm As String = source
        Dim cptOk As Integer = 0
        ' Each pass cuts the page just after the next matching anchor and takes the href up to its
        ' closing quote. The counter stops the scan after 21 links.
        While sourceAm.Contains("<a href=""http://www.allocine.fr/")
            sourceAm = sourceAm.Remove(0, sourceAm.IndexOf("<a href=""http://www.allocine.fr/") + "<a href=""http://www.allocine.fr/".Length)
            source = sourceAm
            source = source.Remove(source.IndexOf(""""), source.Length - source.IndexOf(""""))
            source = "http://www.allocine.fr/" & source
            coll.Add(source)
            cptOk += 1
            If cptOk > 20 Then Exit While
        End While

        For Each link As String In coll
            source = link
            Try
                ' Rewrites a "film/fichefilm-1234/affiches/" href into
                ' "film/fichefilm_gen_cfilm=1234.html", where the id ends at the next "/" or
                ' ".html".
                If source.StartsWith("http://www.allocine.fr/film/fichefilm-") Then
                    source = source.Remove(0, source.IndexOf("http://www.allocine.fr/film/fichefilm-") + "http://www.allocine.fr/film/fichefilm-".Length)
                    Dim idEnd As Integer = source.IndexOf("/")
                    If idEnd < 0 Then idEnd = source.IndexOf(".html")
                    source = source.Remove(idEnd, source.Length - idEnd)
                    source = "http://www.allocine.fr/film/fichefilm_gen_cfilm=" & source & ".html"
                End If
                ' Drops anything after ".html", and a link without ".html" makes Remove throw, so
                ' the outer Catch skips that link.
                source = source.Remove(source.IndexOf(".html"), source.Length - source.IndexOf(".html"))
                source = source & ".html"
                source = source.Replace("%3D", "=").Replace("/interviews/", "").Replace("/dvd-blu-ray/", "").Replace("/affiches/", "").Replace("fichefilm-", "fichefilm_gen_cfilm=")
                If Not source.EndsWith(".html") And Not source.EndsWith(".htm") Then source = source & ".html"
                Dim linkW As String = source
                Try
                    ' Rebuilds the last segment from the marker and the text from the last "=", so
                    ' both film and series links end in the same canonical form. If no "/" is
                    ' found, the cleaned link is used as is.
                    linkW = source.Remove(source.LastIndexOf("/"), (source.Length - source.LastIndexOf("/")))
                    If source.Contains("ficheserie_gen_cserie") Then
                        linkW &= "/ficheserie_gen_cserie" & source.Remove(0, source.LastIndexOf("="))
                    Else
                        linkW &= "/fichefilm_gen_cfilm" & source.Remove(0, source.LastIndexOf("="))
                    End If
                Catch ex As Exception
                    linkW = source
                End Try
                colleRetour.Add(linkW)
            Catch
            End Try
        Next

        Return colleRetour
    End Function

    Public Class AllocineWebSite
        Public Shared Function GetInformationsOfFilm(ByVal urlOfFilm As String) As String
            Try
                ' Returns the raw HTML of the film page; GetHTMLSource already yields "" on
                ' failure.
                Return Functions.GetHTMLSource(urlOfFilm)
            Catch ex As Exception
                Return ""
            End Try
        End Function
    End Class

End Class
