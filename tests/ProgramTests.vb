''' <summary>
''' Runs the program from its Sub Main and inspects its first window. Run arms a timer whose first
''' tick can come only once Main's message loop is running; that tick stops the timer, takes the
''' first open form and hands it to the test's action. Main returns when that window closes, so each
''' action ends the program, either by closing the form or by pressing Button2. Dialogs answers any
''' message box meanwhile.
''' </summary>
Public Class ProgramTests
    Implements IDisposable
    Private ReadOnly dialogs As New Dialogs()

    ''' <summary>Starts the program through its Sub Main and hands its main window, once shown, to the action.</summary>
    Private Shared Function Run(ByVal action As Action(Of Form)) As Form
        Dim main As Form = Nothing
        Dim timer As New Timer()
        AddHandler timer.Tick, Sub()
                                   timer.Stop()
                                   main = Application.OpenForms(0)
                                   action(main)
                               End Sub
        timer.Start()
        flvConvert.My.MyApplication.Main(New String() {})
        Return main
    End Function

    <Fact>
    Public Sub StartOpensForm2WithAutoQualityAndTheBusyPicturesHidden()
        Dim quality As String = Nothing
        Dim busyShown As Boolean = True
        Dim main = Run(Sub(form)
                           Dim form2 = CType(form, flvConvert.Form2)
                           quality = form2.ComboBox1.Text
                           busyShown = form2.PictureBox6.Visible Or form2.PictureBox7.Visible
                           form.Close()
                       End Sub)
        Assert.IsType(Of flvConvert.Form2)(main)
        Assert.Equal("Auto", quality)
        Assert.False(busyShown)
    End Sub

    <Fact>
    Public Sub ExitEndsTheProgram()
        Dim main = Run(Sub(form) CType(form, flvConvert.Form2).Button2.PerformClick())
        Assert.True(main.IsDisposed)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        dialogs.Dispose()
    End Sub
End Class
