' The tests' video site: a folder with one video, served by the stand-in server through the proxy
' setting, and the encoder put where Form2 looks for it beside the test host.
Imports System.IO
Imports System.Net
Imports System.Net.Sockets

Public Module Site
    Public ReadOnly Id As String = "aaaaaaaaaaa"
    Public ReadOnly Link As String = "http://www.youtube.com/watch?v=" & Id
    Public ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Public ReadOnly Videos As String = Path.Combine(Folder, "videos")
    Public ReadOnly Thumbnail As String = Path.Combine(Videos, Id, "0.jpg")
    Public ReadOnly Video As String = Path.Combine(Videos, Id, "Test Clip.mp4")

    Sub New()
        Directory.CreateDirectory(Path.Combine(Videos, Id))
        Encode("-f lavfi -i color=red:size=16x12 -frames:v 1 """ & Thumbnail & """")
        Encode("-f lavfi -i testsrc=duration=1:size=32x24 -f lavfi -i sine=duration=1 -shortest """ & Video & """")
        Dim encoder = Path.Combine(Application.StartupPath, "bin", "ffmpeg.exe")
        Directory.CreateDirectory(Path.GetDirectoryName(encoder))
        File.Copy("/usr/bin/ffmpeg", encoder, True)
        Dim free As New TcpListener(IPAddress.Loopback, 0)
        free.Start()
        Dim port = CType(free.LocalEndpoint, IPEndPoint).Port
        free.Stop()
        YouTubeServer.Server.Start(Videos, port)
        Environment.SetEnvironmentVariable("http_proxy", "http://127.0.0.1:" & port)
    End Sub

    Public Sub Encode(ByVal args As String)
        Process.Start("ffmpeg", "-loglevel error -y " & args).WaitForExit()
    End Sub

    ''' <summary>A new empty folder inside the site's folder.</summary>
    Public Function NewFolder() As String
        Return Directory.CreateDirectory(Path.Combine(Folder, Path.GetRandomFileName())).FullName
    End Function
End Module
