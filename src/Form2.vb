' Runs a form that fetches a video from a pasted link and converts local media files with an
' external ffmpeg executable. Pasting or typing a link takes the 11-character id after "?v" and
' loads a thumbnail. The download button saves the video bytes to a chosen folder while Timer1
' moves ProgressBar2 on its own schedule. A conversion needs an input and an output file picked
' through dlgOpen and dlgSave, then runs startConversion on BackgroundWorker1 and streams ffmpeg's
' stderr lines into the UI. Stop and pause both cancel the worker and kill the shared proc, which
' ends the worker's blocking read.
Option Compare Text

Imports System.Net
Imports System.IO
Imports System.Net.Sockets

Imports System.Text
Imports VideoLibrary

Public Class Form2
    Dim Percent As String
    Dim ProgressPercentage As String
    Dim ProgressBr2 As String
    Dim Interval As String
    Dim Time As String
    Dim KB As Integer
    Dim MB As Integer
    Dim GB As Integer
    Dim Youtube_Link As String = Nothing
    Dim URL As String = Nothing
    Dim Directory As String = Nothing
    Dim x As Integer = 0
    Dim wc As WebClient
    ''' <summary>
    ''' One Process object serves every conversion: startConversion reassigns its StartInfo and
    ''' starts it, and PStop_Click and bPause_Click kill it from the UI thread. Killing it closes
    ''' ffmpeg's stderr, so the worker's pending ReadLine returns.
    ''' </summary>
    Dim proc As Process = New Process()

    Public Sub New()
        InitializeComponent()
        ' PStop and bPause get the same handlers that btnStop and Button1 reach through Handles,
        ' so a click on either control of a pair runs the same code.
        AddHandler PStop.Click, AddressOf PStop_Click
        AddHandler bPause.Click, AddressOf bPause_Click
    End Sub

    ''' <summary>
    ''' Declared without As, so this property and the similar ones below store and return Object;
    ''' each just passes through to its backing field.
    ''' </summary>
    Public Property youtubeURL()
        Get
            Return _youtubeURL
        End Get
        Set(value)
            _youtubeURL = value
        End Set
    End Property
    Public Property PictureBoxUrl As String
        Get
            Return _PictureBoxUrl
        End Get
        Set(value As String)
            _PictureBoxUrl = value
        End Set
    End Property

    Private ReadOnly PictureBox1Url As Object
    Private _youtubeURL As Object


    Private _PictureBoxUrl As String

    Private _CircularProgress1 As Object

    Public Property CircularProgress1()
        Get
            Return _CircularProgress1
        End Get
        Set(value)
            _CircularProgress1 = value
        End Set
    End Property
    Private _MyDropDownList As Object

    Public Property MyDropDownList()
        Get
            Return _MyDropDownList
        End Get
        Set(value)
            _MyDropDownList = value
        End Set
    End Property

    Private _DownladURL As Object

    Public Property DownladURL()
        Get
            Return _DownladURL
        End Get
        Set(value)
            _DownladURL = value
        End Set
    End Property
    Private _Other As Object
    Public Property Other()
        Get
            Return _Other
        End Get
        Set(value)
            _Other = value
        End Set

    End Property
    Private cli As New WebClient()
    Private youtubeVideoId As String
    Private mFile As Object

    Private Sub Form2_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PictureBox6.Visible = False
        PictureBox7.Visible = False
        wc = New WebClient()
        ' Selecting index 0 requires ComboBox1 to hold at least one item, otherwise it throws
        ' ArgumentOutOfRangeException during load.
        ComboBox1.SelectedIndex = 0
    End Sub

    Sub startConversion()
        ' This runs on the BackgroundWorker thread, so the control writes below go through Invoke.
        Dim vInput As String = dlgOpen.FileName
        Dim vOutput As String = dlgSave.FileName
        Dim ffmpegApp As String = Application.StartupPath + "\bin\ffmpeg.exe"
        ' TrackBar1's value is scaled by ten for -qscale, so a slider value of 3 passes 30.
        Dim vQuality As Integer = Me.TrackBar1.Value * 10

        Dim psi As ProcessStartInfo = New ProcessStartInfo()
        Dim stdError As StreamReader
        ' With input C:\a.mp4, output C:\b.mp3 and slider 3, this builds  -i "C:\a.mp4" -ar 22050
        ' -qscale 30 -y "C:\b.mp3". The quotes keep paths with spaces intact, -ar sets a 22050 Hz
        ' audio sample rate, -y overwrites an existing output, and ffmpeg picks the output format
        ' from the save file's extension.
        Dim vArgs As String = " -i """ & vInput & """ -ar 22050 -qscale " & vQuality & " -y """ & vOutput & """"
        ' cannot convert isolated flv files like flavor1.flv they need audio track as well

        psi.FileName = ffmpegApp
        psi.Arguments = vArgs
        psi.UseShellExecute = False
        psi.WindowStyle = ProcessWindowStyle.Hidden
        ' ffmpeg writes its progress to stderr, and redirecting a stream is only allowed because
        ' UseShellExecute is False above.
        psi.RedirectStandardError = True ' for console message
        psi.RedirectStandardOutput = True
        psi.CreateNoWindow = True
        proc.StartInfo = psi
        proc.Start()
        Me.Invoke(Sub() lblInfo.Text = "Encoding")
        stdError = proc.StandardError
        Dim vTemp As String
        Me.Invoke(Sub() bnStart.Enabled = False)
        ' VB string equality treats Nothing as "", so the loop stops at the first empty stderr
        ' line or at end of stream, whether or not the process has exited yet.
        Do
            ' Cancellation is checked only between reads, so it takes effect once the next line
            ' arrives or Kill closes the stream. Leaving here skips the completion block, so the
            ' labels keep what Stop or Pause set.
            If BackgroundWorker1.CancellationPending Then
                Exit Sub
            End If
            vTemp = stdError.ReadLine()
            Me.Invoke(Sub()
                          txtProgress.Text = vTemp
                          RichTextBox3.Text = vTemp
                      End Sub)
        Loop Until proc.HasExited And vTemp = Nothing Or vTemp = ""
        vTemp = stdError.ReadLine()
        Me.Invoke(Sub()
                      txtProgress.Text = ""
                      lblInfo.Text = " Encoding Completed"
                      PictureBox6.Visible = False
                      PictureBox7.Visible = False
                      bnStart.Enabled = True
                  End Sub)
    End Sub

    ' Handle Click Convert
    Private Sub bnStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bnStart.Click
        RichTextBox3.Show()
        ' A path typed by hand never matches the dialog's FileName, so input must come from
        ' dlgOpen. Under Option Compare Text the match ignores case.
        If txtOpen.Text = "" Or txtOpen.Text <> dlgOpen.FileName Then
            MsgBox("Please Select File", vbInformation, "Select a file")
            Exit Sub

        ElseIf txtSave.Text = "" Or txtSave.Text <> dlgSave.FileName Then
            MsgBox("Choose output filename", vbInformation, "Select a file")
            Exit Sub
        Else
            ' RunWorkerAsync throws if the worker is still busy. startConversion disables bnStart
            ' while it runs, and Open and Save leave it so.
            BackgroundWorker1.RunWorkerAsync()
            PictureBox6.Visible = True
            PictureBox7.Visible = True

        End If
    End Sub

    Private Sub dlgSave_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles dlgSave.FileOk
        ' The option settings below change the dialog only for its next ShowDialog, since this one
        ' is already closing.
        bnStart.Enabled = Not BackgroundWorker1.IsBusy
        dlgSave.OverwritePrompt = True
        dlgSave.DereferenceLinks = True
        dlgSave.CreatePrompt = True
        dlgSave.DefaultExt = ".mp3"
        txtSave.Text = dlgSave.FileName

        bnStart.Enabled = Not BackgroundWorker1.IsBusy
    End Sub

    Private Sub bnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bnSave.Click
        bnStart.Enabled = Not BackgroundWorker1.IsBusy
        dlgSave.ShowDialog()
    End Sub

    Private Sub btnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bnOpen.Click
        bnStart.Enabled = Not BackgroundWorker1.IsBusy
        dlgOpen.ShowDialog()
    End Sub

    Private Sub dlgOpen_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles dlgOpen.FileOk
        ' As with dlgSave, this setting takes effect from the next time the dialog is shown.
        dlgOpen.CheckFileExists = True
        txtOpen.Text = dlgOpen.FileName
    End Sub

    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        startConversion()
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub btnDownload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDownload.Click
        ' A comparison with Nothing is also true for an empty box, so a blank URL stops here as
        ' well.
        If txtUrl.Text = Nothing Then
            Timer1.Enabled = False
            MsgBox("Empty Url", vbInformation, "Get Url")
            Exit Sub
        End If

        Dim result As DialogResult = FolderBrowserDialog1.ShowDialog()
        If (result = DialogResult.OK) Then
            lblStatus.Text = "Please Wait DownLoading ..."
            Timer1.Start()

            ' The download runs on the UI thread and holds the whole video in memory before
            ' writing it under its FullName. The form stays unresponsive until it finishes, and
            ' Timer1 ticks queue until then.
            Dim video = YouTube.[Default].GetVideo(txtUrl.Text)
            File.WriteAllBytes(FolderBrowserDialog1.SelectedPath & "\" & video.FullName, video.GetBytes())
        End If

    End Sub

    Private Sub btnPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPaste.Click
        ProgressBar2.Value = 0
        Label.Text = ProgressBar2.Value & " %"
        lblStatus.Text = "Status"
        Timer1.Stop()
        lblInfo.Text = "Ready"
        txtOpen.Text = ""
        txtSave.Text = ""
        ' Assigning Text raises txtUrl_TextChanged, which validates the link and loads the
        ' thumbnail before this handler does both again.
        txtUrl.Text = My.Computer.Clipboard.GetText()

        Dim index As Integer = txtUrl.Text.IndexOf("?v=")
        ' The length check makes sure the 11-character Substring below cannot run past the end of
        ' the text.
        If index < 0 OrElse txtUrl.Text.Length < index + 3 + 11 Then
            MessageBox.Show("Please enter a valid url.", "Invalid Input",
                        MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Else
            Dim videoIdstartindex As Integer = index + 3
            ' The id is the 11 characters after "?v=". For "watch?v=abcdefghijk", index is 5 and
            ' videoIdstartindex is 8. A link with fewer than 11 trailing characters is invalid.
            Dim Videocode As String = txtUrl.Text.Substring(videoIdstartindex, 11)
            Dim thumbnailUrl As String = "http://img.youtube.com/vi/" + Videocode + "/0.jpg"

            Try
                ' PictureBox.Load downloads the image synchronously; any network or decode failure
                ' lands in the Catch, which blanks the picture.
                PictureBox3.Load(thumbnailUrl)
            Catch ex As Exception
                PictureBox3.Image = Nothing
                MsgBox("Can not download, check your internet connecton and try again.", vbCritical, "Error")
            End Try
        End If
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Start()
        ' The bar advances one step per tick, with no link to the bytes actually transferred;
        ' lblStatus reads Completed once the value reaches 100.
        ProgressBar2.Increment(1)
        If ProgressBar2.Value = 100 Then
            lblStatus.Text = "Completed"
        End If
        Label.Text = ProgressBar2.Value & " %"
    End Sub


    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        ' Clearing txtUrl below raises txtUrl_TextChanged, which finds no "?v" and shows the
        ' invalid-url message as well.
        MessageBox.Show("Url Box Will Be Cleared.")
        bnStart.Enabled = True
        Button13.Enabled = True
        ProgressBar2.Value = 0
        Label13.Text = ProgressBar2.Value & " %"
        Timer1.Stop()
        txtUrl.Text = ""
        ProgressBar2.Value = 0
        lblStatus.Text = "Status"
        Label.Text = ProgressBar2.Value & " %"
        lblInfo.Text = "Ready"
        txtOpen.Text = ""
        txtSave.Text = ""
        PictureBox3.Image = Nothing
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' close Application 
        Me.Close()
    End Sub

    Private Sub Label10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label10.Click
        MessageBox.Show(" When Clearing Url Box Use Reset Button Or High Light All The Text In Url Box And " &
        "Press Backspace Url Text Box Will Not Backspce One Character At A Time In Url SubString  You Will See Exception Message. ," &
        "Some older youtube videos must be converted from webm to capable formats to be played in windows, all can be converted to any audio " &
        "or video format type with this software. If you wish to play webm videos, vlc." &
        " player is recommended. ", "Thanks for choosing. Tube Converter Youtube Downloader", MessageBoxButtons.OK, MessageBoxIcon.Question)
    End Sub

    Private Sub Label11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label11.Click
        MessageBox.Show("Tube Converter can convert all video types,and all audio format types Mp3 is the default conversion type, " &
                        "when converting to other video or" &
                        " audio formats, just select the extention type in save as menu. Tube Converter is an all in one software. " &
                        "Thanks for choosing Tube Converter.",
    "Tube Converter converts all video and audio  file types", MessageBoxButtons.OK, MessageBoxIcon.None)
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged

    End Sub


    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim frm3 As New Form3()
        frm3.Show()
    End Sub

    Private Sub PictureBox5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox5.Click
        ' Every click creates a new, independent Form3 shown without blocking this form.
        Dim frm3 As New Form3()
        frm3.Show()
    End Sub

    Private Sub Label14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label14.Click
        MessageBox.Show("Product Fully Activated, Thanks for choosing tube converter,Life " &
                        "Time Activation Engaged .", "TorneNex", MessageBoxButtons.OK, MessageBoxIcon.None)
    End Sub

    ''' <summary>
    ''' Runs on every edit, so each keystroke that leaves an incomplete link shows the invalid-url
    ''' box. It also clears txtOpen and txtSave, so bnStart_Click then rejects the conversion until
    ''' files are picked again.
    ''' </summary>
    Private Sub txtUrl_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtUrl.TextChanged
        Button13.Enabled = True
        ProgressBar2.Value = 0
        Label.Text = ProgressBar2.Value & " %"
        lblStatus.Text = "Status"
        Timer1.Stop()
        lblInfo.Text = "Ready"
        txtOpen.Text = ""
        txtSave.Text = ""
        ' Searching "?v" finds the same index as "?v=" when the equals sign follows, so adding 3
        ' still lands on the first id character.
        Dim index As Integer = txtUrl.Text.IndexOf("?v")
        If index < 0 OrElse txtUrl.Text.Length < index + 3 + 11 Then PictureBox3.Image = Nothing
        If index < 0 OrElse txtUrl.Text.Length < index + 3 + 11 Then

            MessageBox.Show("Please enter a valid url.", "Invalid Input",
                        MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Else
            Dim videoIdstartindex As Integer = index + 3
            Dim Videocode As String = txtUrl.Text.Substring(videoIdstartindex, 11)
            Dim thumbnailUrl As String = "http://img.youtube.com/vi/" + Videocode + "/0.jpg"

            Try
                PictureBox3.Load(thumbnailUrl)
            Catch ex As Exception
                PictureBox3.Image = Nothing
                MsgBox("Can not download, check your internet connecton and try again.", vbCritical, "Error")
            End Try
        End If
    End Sub

    Private Sub PStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStop.Click
        If btnStop.Enabled = True Then
            bnStart.Enabled = True
            txtOpen.Text = ""
            txtSave.Text = ""
            bnStart.Enabled = True
        End If
        bnStart.Enabled = True
        RichTextBox3.Hide()
        PictureBox6.Visible = False
        PictureBox7.Visible = False
        ' From here on, any error, such as Kill on a process that was never started, jumps to the
        ' empty handler and is dropped, skipping the remaining steps.
        On Error GoTo err_handler
        ' CancelAsync only raises CancellationPending. A running worker stays busy until its loop
        ' sees the flag, so IsBusy right after this still reports a running conversion.
        BackgroundWorker1.CancelAsync()
        ' bnStart is left disabled after a stop, overriding the enables above; bnOpen and bnSave
        ' turn it back on once the worker is idle.
        bnStart.Enabled = False
        lblInfo.Text = "Canceled"

        If BackgroundWorker1.IsBusy Then
            MsgBox("Conversion cancelled!", vbExclamation)
            bnStart.Enabled = False
        Else
            MsgBox("Start conversion first", vbCritical)
            lblInfo.Text = "Please Select File"
        End If

        ' Killing ffmpeg ends the worker's blocked ReadLine so it can reach the cancellation check
        ' and exit.
        proc.Kill()


        Exit Sub
err_handler:
        ' error handling


    End Sub

    ''' <summary>
    ''' Pausing cancels the worker and kills ffmpeg just as Stop does, so starting again runs the
    ''' whole conversion from the start.
    ''' </summary>
    Private Sub bPause_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        bnStart.Enabled = True
        On Error GoTo err_handler

        RichTextBox3.Show()
        BackgroundWorker1.CancelAsync()

        PictureBox6.Visible = False
        PictureBox7.Visible = False
        lblInfo.Text = "Paused"

        ' bnStart was enabled at the top of this handler, so the Else message is the one shown.
        If bnStart.Enabled = False Then
            MsgBox("Conversion Paused!", vbExclamation)
            bnStart.Enabled = True
        Else
            MsgBox("Conversion Paused", vbExclamation)
        End If
        proc.Kill()
        Exit Sub
err_handler:
        ' error handling

    End Sub

    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click
        ' Passing an address rather than a file makes the shell open it with the system's default
        ' handler.
        Process.Start("www.youtube.com")
    End Sub
    Private Sub FolderBrowserDialog1_HelpRequest(sender As Object, e As EventArgs) Handles FolderBrowserDialog1.HelpRequest

    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click

    End Sub


End Class
