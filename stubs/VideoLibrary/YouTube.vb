' Stand-in for the VideoLibrary package, which is not served here, with only the members youtube2 calls.
' GetVideo downloads the watch page at the link over HTTP and takes the video's title (<title>) and the
' address of its media (the src of its <video> or <source> tag) from it; GetBytes downloads the media.
Imports System.IO
Imports System.Net
Imports System.Text.RegularExpressions

Namespace VideoLibrary
    Public Class YouTube
        Public Shared ReadOnly Property [Default] As New YouTube()

        Public Function GetVideo(uri As String) As YouTubeVideo
            Dim page As String
            Using client As New WebClient()
                client.Encoding = Text.Encoding.UTF8
                page = client.DownloadString(uri)
            End Using
            Dim title As Match = Regex.Match(page, "<title>\s*([^<]+?)\s*</title>", RegexOptions.IgnoreCase)
            Dim media As Match = Regex.Match(page, "<(?:video|source)\b[^>]*\bsrc=""([^""]+)""", RegexOptions.IgnoreCase)
            If Not title.Success OrElse Not media.Success Then
                Throw New InvalidOperationException("No video was found at " & uri)
            End If
            Dim address As New Uri(New Uri(uri), WebUtility.HtmlDecode(media.Groups(1).Value))
            Return New YouTubeVideo(WebUtility.HtmlDecode(title.Groups(1).Value) & Path.GetExtension(address.AbsolutePath), address)
        End Function
    End Class

    Public Class YouTubeVideo
        Private ReadOnly address As Uri

        Friend Sub New(fullName As String, address As Uri)
            Me.FullName = fullName
            Me.address = address
        End Sub

        Public ReadOnly Property FullName As String

        Public Function GetBytes() As Byte()
            Using client As New WebClient()
                Return client.DownloadData(address)
            End Using
        End Function
    End Class
End Namespace
