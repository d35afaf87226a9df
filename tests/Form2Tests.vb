Imports System.IO

''' <summary>
''' Drives Form2's link, download, reset, help and logo controls, with the test server behind the
''' proxy setting and Dialogs answering and recording each message box. Each test gets a shown form
''' from FormTest and checks what the form shows, the messages in order, and any files written under
''' a new folder. Clipboard text feeds the paste button, and labels and pictures are clicked through
''' Dialogs.Click because they lack PerformClick.
''' </summary>
Public Class Form2Tests
    Inherits FormTest(Of flvConvert.Form2)

    <Fact>
    Public Sub PasteShowsTheLinksThumbnail()
        Clipboard.SetText(Site.Link)
        form.btnPaste.PerformClick()
        Assert.Equal(Site.Link, form.txtUrl.Text)
        ' 16 by 12 is the size of the red thumbnail that the site encodes, so the image came from
        ' the test server through the proxy.
        Assert.Equal(New Drawing.Size(16, 12), form.PictureBox3.Image.Size)
        Assert.Empty(dialogs.Messages)
    End Sub

    <Fact>
    Public Sub PasteOfATextWithoutAWholeLinkSaysItIsInvalid()
        Clipboard.SetText("no link here")
        form.btnPaste.PerformClick()
        Assert.Null(form.PictureBox3.Image)
        Clipboard.SetText(Site.Link.Remove(Site.Link.Length - 1))
        form.btnPaste.PerformClick()
        ' Each of the two invalid pastes is expected to show the message twice, four in all. The
        ' second text lacks only the link's last character.
        Assert.Equal(Enumerable.Repeat("Please enter a valid url.", 4), dialogs.Messages)
    End Sub

    <Fact>
    Public Sub PasteOfALinkTheSiteDoesNotHoldCannotDownloadItsThumbnail()
        Clipboard.SetText(Site.Link)
        form.btnPaste.PerformClick()
        ' The server has no folder for this id and answers 404. The earlier thumbnail must be
        ' cleared, and both messages come from this paste, since the first paste showed none.
        Clipboard.SetText(Site.Link.Replace(Site.Id, "zzzzzzzzzzz"))
        form.btnPaste.PerformClick()
        Assert.Null(form.PictureBox3.Image)
        Assert.Equal(Enumerable.Repeat("Can not download, check your internet connecton and try again.", 2), dialogs.Messages)
    End Sub

    <Fact>
    Public Sub DownloadWritesTheVideoUnderItsTitleAndCountsToCompleted()
        Dim folder = Site.NewFolder()
        form.txtUrl.Text = Site.Link
        form.FolderBrowserDialog1.SelectedPath = folder
        ' The interval is shortened before the click, so the status and percentage labels reach
        ' their final values quickly.
        form.Timer1.Interval = 1
        form.btnDownload.PerformClick()
        ' The file is compared right after the click, so the download itself completes within the
        ' click. Its name is the page title plus the extension of the video's address.
        Assert.Equal(File.ReadAllBytes(Site.Video), File.ReadAllBytes(Path.Combine(folder, "Test Clip.mp4")))
        Dialogs.WaitFor(Function() form.lblStatus.Text = "Completed")
        Assert.Equal("100 %", form.Label.Text)
    End Sub

    <Fact>
    Public Sub DownloadWithAnEmptyLinkSaysSo()
        form.btnDownload.PerformClick()
        Assert.Equal({"Empty Url"}, dialogs.Messages)
    End Sub

    <Fact>
    Public Sub ResetClearsTheLinkBarAndThumbnail()
        form.txtUrl.Text = Site.Link
        form.ProgressBar2.Value = 40
        form.txtOpen.Text = "in.mp4"
        ' Button13 is expected to show its confirmation and then the invalid-url message, in that
        ' order.
        form.Button13.PerformClick()
        Assert.Equal("", form.txtUrl.Text)
        Assert.Equal(0, form.ProgressBar2.Value)
        Assert.Null(form.PictureBox3.Image)
        Assert.Equal("", form.txtOpen.Text)
        Assert.Equal({"Status", "0 %", "Ready"}, {form.lblStatus.Text, form.Label.Text, form.lblInfo.Text})
        Assert.Equal({"Url Box Will Be Cleared.", "Please enter a valid url."}, dialogs.Messages)
    End Sub

    <Fact>
    Public Sub HelpAboutAndActivationStatusShowTheirMessages()
        ' The messages must come in click order.
        Dialogs.Click(form.Label10)
        Dialogs.Click(form.Label11)
        Dialogs.Click(form.Label14)
        Assert.Collection(dialogs.Messages,
                          Sub(m) Assert.StartsWith(" When Clearing Url Box", m),
                          Sub(m) Assert.StartsWith("Tube Converter can convert", m),
                          Sub(m) Assert.StartsWith("Product Fully Activated", m))
    End Sub

    <Fact>
    Public Sub TheLogoHandsTheSiteToTheOpener()
        Dim log = Path.Combine(Site.NewFolder(), "opened")
        ' The opener process inherits this variable and appends to the file the last part of the
        ' address it was started with, here the host name.
        Environment.SetEnvironmentVariable("OPENER_LOG", log)
        Dialogs.Click(form.PictureBox2)
        ' The opener runs as a separate process, so the test polls for its log line.
        Dialogs.WaitFor(Function() File.Exists(log) AndAlso File.ReadAllText(log) = "www.youtube.com" & vbLf)
    End Sub

    <Fact>
    Public Sub SaveThumbnailOpensForm3()
        Dialogs.Click(form.PictureBox5)
        ' Form3 must be shown, not just created.
        Assert.Contains(Application.OpenForms.Cast(Of Form)(), Function(f) TypeOf f Is flvConvert.Form3 AndAlso f.Visible)
    End Sub
End Class
