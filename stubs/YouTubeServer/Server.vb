' Stand-in for the video site's servers, reached as the HTTP proxy (http_proxy=http://127.0.0.1:PORT).
' Usage: YouTubeServer.exe FOLDER PORT. Each video is a subfolder of FOLDER named by its 11-character id,
' holding its thumbnail 0.jpg and one video file whose name, without extension, is the title.
Imports System.IO
Imports System.Net

''' <summary>
''' Serves the tests' video folder over HTTP on one background thread. A watch request gets a small
''' page whose title and links point at the thumbnail and the video, those two paths get the files'
''' bytes, and any other request gets 404.
''' </summary>
Public Module Server
    Sub Main(ByVal args As String())
        Start(args(0), CInt(args(1)))
        Console.WriteLine("Serving " & args(0) & " on port " & args(1))
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
    End Sub

    Public Sub Start(ByVal folder As String, ByVal port As Integer)
        Dim listener As New HttpListener()
        ' Requests for every host come here through the proxy setting.
        listener.Prefixes.Add("http://+:" & port & "/")
        listener.Start()
        Dim worker As New Threading.Thread(Sub()
                                               While listener.IsListening
                                                   Answer(listener.GetContext(), folder)
                                               End While
                                           End Sub)
        worker.IsBackground = True
        worker.Start()
    End Sub

    Private Sub Answer(ByVal context As HttpListenerContext, ByVal folder As String)
        Dim request = context.Request
        Dim address = request.Url.AbsolutePath
        Dim parts = address.Split("/"c)
        Dim id As String = If(address = "/watch", request.QueryString("v"), If(parts.Length > 2, parts(2), ""))
        Dim body As Byte() = Nothing
        Dim videoFolder = Path.Combine(folder, If(id, ""))
        If id <> "" AndAlso Directory.Exists(videoFolder) Then
            Dim thumbnail = Path.Combine(videoFolder, "0.jpg")
            Dim video = Directory.GetFiles(videoFolder).First(Function(f) f <> thumbnail)
            Dim videoAddress = "/videoplayback/" & id & "/video" & Path.GetExtension(video)
            Dim site = "http://" & request.UserHostName
            If address = "/watch" Then
                body = Text.Encoding.UTF8.GetBytes(
                    "<html><head><title>" & WebUtility.HtmlEncode(Path.GetFileNameWithoutExtension(video)) & "</title>" & vbLf &
                    "<link itemprop=""thumbnailUrl"" href=""" & site & "/vi/" & id & "/0.jpg"">" & vbLf &
                    "<link itemprop=""contentUrl"" href=""" & site & videoAddress & """>" & vbLf &
                    "</head></html>" & vbLf)
            ElseIf address = "/vi/" & id & "/0.jpg" Then
                body = File.ReadAllBytes(thumbnail)
            ElseIf address = videoAddress Then
                body = File.ReadAllBytes(video)
            End If
        End If
        If body Is Nothing Then
            context.Response.StatusCode = 404
            body = Text.Encoding.UTF8.GetBytes("Not found")
        End If
        context.Response.ContentLength64 = body.Length
        context.Response.OutputStream.Write(body, 0, body.Length)
        context.Response.Close()
    End Sub
End Module
