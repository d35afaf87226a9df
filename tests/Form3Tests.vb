Imports System.IO

Public Class Form3Tests
    Inherits FormTest(Of flvConvert.Form3)
    Private ReadOnly folder As String = Site.NewFolder()

    ''' <summary>Pastes the text, presses Download, saves as the name and waits until Download is enabled again.</summary>
    Private Sub Download(ByVal text As String, ByVal name As String)
        Clipboard.SetText(text)
        form.Button1.PerformClick()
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
    Public Sub PasteOfATextWithoutALinkSaysItIsInvalid()
        Clipboard.SetText("no link here")
        form.Button1.PerformClick()
        Assert.Null(form.PictureBox1.Image)
        Assert.Equal({"Please enter a valid url.", "Please enter a valid url."}, dialogs.Messages)
    End Sub

    <Fact>
    Public Sub DownloadSavesTheThumbnailThePagePointsAt()
        Download(Site.Link, "thumb")
        Dim saved = Path.Combine(folder, "thumb.jpg")
        Assert.Equal(File.ReadAllBytes(Site.Thumbnail), File.ReadAllBytes(saved))
        Assert.Equal({"Image file saved to: " & saved}, dialogs.Messages)
        Assert.Equal("Ready", form.FlatLabel1.Text)
    End Sub

    <Fact>
    Public Sub DownloadOfABareIdSavesItsThumbnail()
        Download(Site.Id, "thumb.jpg")
        Assert.Equal(File.ReadAllBytes(Site.Thumbnail), File.ReadAllBytes(Path.Combine(folder, "thumb.jpg")))
    End Sub

    <Fact>
    Public Sub DownloadOfAnIdTheSiteDoesNotHoldCannotDownload()
        Download("zzzzzzzzzzz", "thumb.jpg")
        Assert.Equal("Can not download, check your internet connecton and try again.", dialogs.Messages.Last())
        Assert.False(File.Exists(Path.Combine(folder, "thumb.jpg")))
    End Sub

    <Fact>
    Public Sub DownloadWithAnEmptyBoxSaysTheUrlIsInvalid()
        form.FlatButton1.PerformClick()
        Assert.Equal({"Invalid URL."}, dialogs.Messages)
    End Sub

    <Fact>
    Public Sub ASecondSaveToTheSameFileIsADuplicate()
        Download(Site.Link, "thumb.jpg")
        Download(Site.Link, "thumb.jpg")
        Assert.Equal("Duplicate File !", dialogs.Messages.Last())
    End Sub

    <Fact>
    Public Sub CloseShowsForm2()
        form.Button2.PerformClick()
        Assert.True(form.IsDisposed)
        Assert.True(flvConvert.My.MyProject.Forms.Form2.Visible)
    End Sub
End Class
