Imports System.IO

''' <summary>
''' Drives Form3, which fetches a video's thumbnail from the test server and saves it to a file.
''' Button1 pastes the clipboard into the link box and shows the thumbnail, FlatButton1 starts the
''' download, and the save dialog is answered from the queued name. Download waits until both
''' workers are idle and FlatButton1 is enabled again, so each check after it sees the finished
''' result. Each test writes into its own new folder.
''' </summary>
Public Class Form3Tests
    Inherits FormTest(Of flvConvert.Form3)
    Private ReadOnly folder As String = Site.NewFolder()

    ''' <summary>Pastes the text, presses Download, saves as the name and waits until Download is enabled again.</summary>
    Private Sub Download(ByVal text As String, ByVal name As String)
        Clipboard.SetText(text)
        form.Button1.PerformClick()
        ' The name is queued before the click, since the save dialog is answered when it appears
        ' during the download.
        dialogs.FileNames.Enqueue(Path.Combine(folder, name))
        form.FlatButton1.PerformClick()
        Dialogs.WaitFor(Function() form.FlatButton1.Enabled AndAlso Not form.DownladURL.IsBusy AndAlso Not form.DownloadImageToPC.IsBusy)
    End Sub

    <Fact>
    Public Sub PasteShowsTheThumbnail()
        Clipboard.SetText(Site.Link)
        form.Button1.PerformClick()
        Assert.Equal(Site.Link, form.FlatTextBox1.Text)
        Assert.Equal(New Drawing.Size(16, 12), form.PictureBox1.Image.Size)
        Assert.Empty(dialogs.Messages)
    End Sub

    <Fact>
    Public Sub PasteOfATextWithoutAWholeLinkSaysItIsInvalid()
        Clipboard.SetText("no link here")
        form.Button1.PerformClick()
        Assert.Null(form.PictureBox1.Image)
        Clipboard.SetText(Site.Link.Remove(Site.Link.Length - 1))
        form.Button1.PerformClick()
        Assert.Equal(Enumerable.Repeat("Please enter a valid url.", 4), dialogs.Messages)
    End Sub

    <Fact>
    Public Sub PasteOfALinkTheSiteDoesNotHoldCannotDownloadItsThumbnail()
        Clipboard.SetText(Site.Link)
        form.Button1.PerformClick()
        Clipboard.SetText(Site.Link.Replace(Site.Id, "zzzzzzzzzzz"))
        form.Button1.PerformClick()
        Assert.Null(form.PictureBox1.Image)
        Assert.Equal(Enumerable.Repeat("Can not download, check your internet connecton and try again.", 2), dialogs.Messages)
    End Sub

    <Fact>
    Public Sub DownloadSavesTheThumbnailThePagePointsAt()
        ' A name given without an extension is expected to gain .jpg, and the saved bytes must
        ' equal the site's thumbnail.
        Download(Site.Link, "thumb")
        Dim saved = Path.Combine(folder, "thumb.jpg")
        Assert.Equal(File.ReadAllBytes(Site.Thumbnail), File.ReadAllBytes(saved))
        ' The confirmation holds the full saved path.
        Assert.Equal({"Image file saved to: " & saved}, dialogs.Messages)
        Assert.Equal("Ready", form.FlatLabel1.Text)
    End Sub

    <Fact>
    Public Sub DownloadOfABareIdSavesItsThumbnail()
        ' A bare 11-character id works as well as a link, and a name that already ends in .jpg
        ' gets no second extension.
        Download(Site.Id, "thumb.jpg")
        Assert.Equal(File.ReadAllBytes(Site.Thumbnail), File.ReadAllBytes(Path.Combine(folder, "thumb.jpg")))
    End Sub

    <Fact>
    Public Sub DownloadOfAnIdTheSiteDoesNotHoldCannotDownload()
        ' The window goes on taking its messages while it waits for the page.
        Dim handshake = GetType(flvConvert.Form3).GetField("x", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Dim tickedWhileWaiting = False
        Dim timer As New Timer() With {.Interval = 1}
        ' Ticks run only through the message loop, so a tick that sees the worker busy and x still
        ' 0 shows the form was pumping messages during that wait.
        AddHandler timer.Tick, Sub() tickedWhileWaiting = tickedWhileWaiting Or (form.DownladURL.IsBusy AndAlso CInt(handshake.GetValue(form)) = 0)
        timer.Start()
        Download("zzzzzzzzzzz", "thumb.jpg")
        timer.Stop()
        Assert.True(tickedWhileWaiting)
        Assert.Equal("Can not download, check your internet connecton and try again.", dialogs.Messages.Last())
        ' A failed fetch leaves no file behind.
        Assert.False(File.Exists(Path.Combine(folder, "thumb.jpg")))
    End Sub

    <Fact>
    Public Sub DownloadWithAnEmptyBoxSaysTheUrlIsInvalid()
        form.FlatButton1.PerformClick()
        ' An empty box gives exactly one message.
        Assert.Equal({"Invalid URL."}, dialogs.Messages)
    End Sub

    <Fact>
    Public Sub ASecondSaveToTheSameFileIsADuplicate()
        Download(Site.Link, "thumb.jpg")
        ' The second save to the same path must end with the duplicate message.
        Download(Site.Link, "thumb.jpg")
        Assert.Equal("Duplicate File !", dialogs.Messages.Last())
    End Sub

    <Fact>
    Public Sub CloseShowsForm2()
        ' Button2 must dispose Form3 and show the project's default Form2 instance.
        form.Button2.PerformClick()
        Assert.True(form.IsDisposed)
        Assert.True(flvConvert.My.MyProject.Forms.Form2.Visible)
    End Sub
End Class
