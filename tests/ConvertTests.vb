Imports System.IO
Imports System.Reflection

Public Class ConvertTests
    Implements IDisposable
    Private ReadOnly dialogs As New Dialogs()
    Private ReadOnly form As New flvConvert.Form2()
    Private ReadOnly folder As String = Site.NewFolder()

    Public Sub New()
        form.Show()
    End Sub

    Private Sub Choose(ByVal input As String, ByVal output As String)
        dialogs.FileNames.Enqueue(input)
        form.bnOpen.PerformClick()
        dialogs.FileNames.Enqueue(output)
        form.bnSave.PerformClick()
    End Sub

    ''' <summary>Starts a conversion that runs until it is ended: its input lists a pipe that nothing writes.</summary>
    Private Function StartEndless() As Process
        Directory.CreateDirectory(Path.Combine(folder, "pipe"))
        Process.Start("mkfifo", """" & Path.Combine(folder, "pipe", "fifo") & """").WaitForExit()
        File.WriteAllText(Path.Combine(folder, "endless.ffconcat"), "ffconcat version 1.0" & vbLf & "file pipe/fifo" & vbLf)
        Choose(Path.Combine(folder, "endless.ffconcat"), Path.Combine(folder, "out.wav"))
        form.bnStart.PerformClick()
        Dialogs.WaitFor(Function() form.lblInfo.Text = "Encoding" AndAlso Not form.bnStart.Enabled)
        Return CType(GetType(flvConvert.Form2).GetField("proc", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(form), Process)
    End Function

    <Fact>
    Public Sub ConvertTurnsTheOpenedFileIntoTheSavedOne()
        Dim output = Path.Combine(folder, "out.mp3")
        Choose(Site.Video, output)
        Assert.Equal({Site.Video, output}, {form.txtOpen.Text, form.txtSave.Text})
        form.bnStart.PerformClick()
        Dialogs.WaitFor(Function() form.lblInfo.Text = " Encoding Completed" AndAlso Not form.BackgroundWorker1.IsBusy)
        Dim probe As New ProcessStartInfo("ffprobe", "-v error -show_entries format=format_name -of csv=p=0 """ & output & """")
        probe.UseShellExecute = False
        probe.RedirectStandardOutput = True
        Assert.Equal("mp3", Process.Start(probe).StandardOutput.ReadToEnd().Trim())
        Assert.True(form.bnStart.Enabled)
    End Sub

    <Fact>
    Public Sub ConvertWithNoFileAsksForOne()
        form.bnStart.PerformClick()
        Assert.Equal({"Please Select File"}, dialogs.Messages)
        Assert.False(form.BackgroundWorker1.IsBusy)
    End Sub

    <Fact>
    Public Sub ConvertWithNoOutputNameAsksForOne()
        dialogs.FileNames.Enqueue(Site.Video)
        form.bnOpen.PerformClick()
        form.bnStart.PerformClick()
        Assert.Equal({"Choose output filename"}, dialogs.Messages)
        Assert.False(form.BackgroundWorker1.IsBusy)
    End Sub

    <Fact>
    Public Sub TheStopPictureCancelsAndKillsTheEncoder()
        Dim encoder = StartEndless()
        Dialogs.Click(form.PStop)
        Assert.Equal("Canceled", form.lblInfo.Text)
        Assert.Equal({"Conversion cancelled!"}, dialogs.Messages)
        Dialogs.WaitFor(Function() encoder.HasExited AndAlso Not form.BackgroundWorker1.IsBusy)
    End Sub

    <Fact>
    Public Sub ThePausePictureCancelsAndKillsTheEncoder()
        Dim encoder = StartEndless()
        Dialogs.Click(form.bPause)
        Assert.Equal("Paused", form.lblInfo.Text)
        Assert.Equal({"Conversion Paused"}, dialogs.Messages)
        Dialogs.WaitFor(Function() encoder.HasExited AndAlso Not form.BackgroundWorker1.IsBusy)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        dialogs.Dispose()
    End Sub
End Class
