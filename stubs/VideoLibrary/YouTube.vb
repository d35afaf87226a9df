' Stand-in for the video library that Form2 downloads with; no registry serves the real one.
' It reads the watch page at the link for the video's title and its file's address.
Imports System.IO
Imports System.Net
Imports System.Text.RegularExpressions

Public Class YouTube
    Public Shared ReadOnly [Default] As New YouTube()

    Public Function GetVideo(ByVal link As String) As Video
        Dim page As String = New WebClient().DownloadString(link)
        Dim title As String = Regex.Match(page, "<title>(.*)</title>").Groups(1).Value
        Dim address As String = Regex.Match(page, "<link itemprop=""contentUrl"" href=""(.*)"">").Groups(1).Value
        Return New Video(WebUtility.HtmlDecode(title), address)
    End Function
End Class

Public Class Video
    Private ReadOnly address As String
    Public ReadOnly FullName As String

    Public Sub New(ByVal title As String, ByVal address As String)
        Me.address = address
        FullName = title & Path.GetExtension(New Uri(address).AbsolutePath)
    End Sub

    Public Function GetBytes() As Byte()
        Return New WebClient().DownloadData(address)
    End Function
End Class
