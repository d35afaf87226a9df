Imports System.IO
Imports System.Reflection

''' <summary>
''' Drives Form2's conversion controls as a user would: Choose queues an input and an output name
''' for the dialog watcher and clicks Open then Save, and Start runs the encoder on
''' BackgroundWorker1. The test of a finished run probes the output with ffprobe. The stop and pause
''' tests share EndRunningConversion, which feeds the encoder an input that never ends, so it is
''' still running when the picture is clicked. It then reads the private proc field to wait until
''' that process has exited.
''' </summary>
Public Class ConvertTests
    Inherits FormTest(Of flvConvert.Form2)
    ''' <summary>
    ''' Each test instance gets a new folder, so each test's pipe and output files stay apart from
    ''' other tests'.
    ''' </summary>
    Private ReadOnly folder As String = Site.NewFolder()

    ''' <summary>
    ''' Each name must be queued before its click, because the dialog watcher takes one name off the
    ''' queue for each file dialog it sees, in order: the input for Open, then the output for Save.
    ''' </summary>
    Private Sub Choose(ByVal input As String, ByVal output As String)
        dialogs.FileNames.Enqueue(input)
        form.bnOpen.PerformClick()
        dialogs.FileNames.Enqueue(output)
        form.bnSave.PerformClick()
    End Sub

    ''' <summary>Clicks the picture during a conversion that runs until it is ended (its input lists a pipe
    ''' that nothing writes), after the action, checks what the form then says, and waits until the encoder has ended.</summary>
    Private Sub EndRunningConversion(ByVal picture As PictureBox, ByVal status As String, ByVal message As String, Optional ByVal during As Action = Nothing)
        Directory.CreateDirectory(Path.Combine(folder, "pipe"))
        ' mkfifo makes a named pipe. Opening it for reading blocks until something opens it for
        ' writing, and nothing here does, so the encoder waits on it until it is killed.
        Process.Start("mkfifo", """" & Path.Combine(folder, "pipe", "fifo") & """").WaitForExit()
        ' ffconcat resolves pipe/fifo against the list's own folder, so the list finds the pipe
        ' made above.
        File.WriteAllText(Path.Combine(folder, "endless.ffconcat"), "ffconcat version 1.0" & vbLf & "file pipe/fifo" & vbLf)
        Choose(Path.Combine(folder, "endless.ffconcat"), Path.Combine(folder, "out.wav"))
        form.bnStart.PerformClick()
        ' The run must be under way before the process is read and the picture is clicked.
        Dialogs.WaitFor(Function() form.lblInfo.Text = "Encoding" AndAlso Not form.bnStart.Enabled)
        ' The process is read from the form's private field, so the test can wait on the encoder
        ' itself rather than only on the form's labels.
        Dim encoder = CType(GetType(flvConvert.Form2).GetField("proc", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(form), Process)
        If during IsNot Nothing Then during()
        Dialogs.Click(picture)
        Assert.Equal(status, form.lblInfo.Text)
        ' Exactly one message box must have appeared in the whole run: the one that the picture's
        ' click shows.
        Assert.Equal({message}, dialogs.Messages)
        ' Both must hold. The encoder has exited, which the pipe alone never allows, and the
        ' worker has finished, so nothing from this run reaches the form after the test.
        Dialogs.WaitFor(Function() encoder.HasExited AndAlso Not form.BackgroundWorker1.IsBusy)
    End Sub

    <Fact>
    Public Sub ConvertTurnsTheOpenedFileIntoTheSavedOne()
        Dim output = Path.Combine(folder, "out.mp3")
        Choose(Site.Video, output)
        Assert.Equal({Site.Video, output}, {form.txtOpen.Text, form.txtSave.Text})
        Dim offThread = False
        ' Records whether any change of the status label happened off the form's thread, since the
        ' handler runs on whichever thread set the text.
        AddHandler form.lblInfo.TextChanged, Sub() offThread = offThread Or form.InvokeRequired
        ' The download bar's value has no bearing on the conversion.
        form.ProgressBar2.Value = 1
        form.bnStart.PerformClick()
        ' The completed text begins with a space. The worker must be idle too, so its completion
        ' has already run.
        Dialogs.WaitFor(Function() form.lblInfo.Text = " Encoding Completed" AndAlso Not form.BackgroundWorker1.IsBusy)
        Assert.False(offThread)
        ' ffprobe prints only the container format name, so mp3 from an mp4 input shows the file
        ' was encoded and not copied.
        Dim probe As New ProcessStartInfo("ffprobe", "-v error -show_entries format=format_name -of csv=p=0 """ & output & """")
        probe.UseShellExecute = False
        probe.RedirectStandardOutput = True
        Assert.Equal("mp3", Process.Start(probe).StandardOutput.ReadToEnd().Trim())
        ' Start is enabled again once the run has completed.
        Assert.True(form.bnStart.Enabled)
    End Sub

    <Fact>
    Public Sub ConvertWithNoFileAsksForOne()
        form.bnStart.PerformClick()
        Assert.Equal({"Please Select File"}, dialogs.Messages)
        ' No worker starts when no input is chosen.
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
        EndRunningConversion(form.PStop, "Canceled", "Conversion cancelled!")
    End Sub

    <Fact>
    Public Sub OpenDuringAConversionLeavesConvertDisabled()
        ' While the encoder runs, Open still updates the input path but Start stays disabled.
        ' PerformClick does nothing on a disabled button, so the later check for a single message
        ' box still holds.
        EndRunningConversion(form.PStop, "Canceled", "Conversion cancelled!",
                             Sub()
                                 dialogs.FileNames.Enqueue(Site.Video)
                                 form.bnOpen.PerformClick()
                                 Assert.Equal(Site.Video, form.txtOpen.Text)
                                 Assert.False(form.bnStart.Enabled)
                                 form.bnStart.PerformClick()
                             End Sub)
    End Sub

    <Fact>
    Public Sub ThePausePictureCancelsAndKillsTheEncoder()
        ' The pause picture ends the encoder the same way, with its own status and message.
        EndRunningConversion(form.bPause, "Paused", "Conversion Paused")
    End Sub
End Class
