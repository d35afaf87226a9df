' Answers the modal message boxes and file dialogs that the forms open, as a user would: the first
' button of a message box, a typed name and the Open or Save button of a file dialog, OK of a folder
' dialog. It keeps the text of each message box.
Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class Dialogs
    Implements IDisposable

    Private ReadOnly said As New List(Of String)
    ''' <summary>The names to type into the next file dialogs, in order.</summary>
    Public ReadOnly FileNames As New Queue(Of String)
    Private ReadOnly answered As New List(Of Form)
    Private running As Boolean = True
    Private ReadOnly watcher As New Threading.Thread(AddressOf Watch)

    Public Sub New()
        watcher.IsBackground = True
        watcher.Start()
    End Sub

    Public ReadOnly Property Messages As String()
        Get
            SyncLock said
                Return said.ToArray()
            End SyncLock
        End Get
    End Property

    Private Shared Function Field(ByVal owner As Object, ByVal name As String) As Object
        Dim type = owner.GetType()
        While type.GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance) Is Nothing
            type = type.BaseType
        End While
        Return type.GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(owner)
    End Function

    Private Sub Watch()
        While running
            Threading.Thread.Sleep(50)
            Dim shown As Form()
            Try
                shown = Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Visible).ToArray()
            Catch ex As InvalidOperationException
                Continue While
            End Try
            answered.RemoveAll(Function(f) Not shown.Contains(f))
            For Each form In shown.Except(answered).ToArray()
                Dim dialog = form
                If form.GetType().Name = "MessageBoxForm" Then
                    SyncLock said
                        said.Add(CStr(Field(form, "msgbox_text")))
                    End SyncLock
                    form.BeginInvoke(Sub() CType(Field(dialog, "buttons"), Button())(0).PerformClick())
                ElseIf form.GetType().Name = "DialogForm" Then
                    Dim owner = Field(form, "owner")
                    If TypeOf owner Is FileDialog Then
                        Dim name = FileNames.Dequeue()
                        form.BeginInvoke(Sub()
                                             CType(Field(owner, "fileNameComboBox"), ComboBox).Text = name
                                             CType(Field(owner, "openSaveButton"), Button).PerformClick()
                                         End Sub)
                    Else
                        form.BeginInvoke(Sub() dialog.DialogResult = DialogResult.OK)
                    End If
                Else
                    Continue For
                End If
                answered.Add(form)
            Next
        End While
    End Sub

    ''' <summary>Pumps the form's messages until the condition holds, and fails after 30 seconds. A test that
    ''' starts a worker waits here until it is no longer busy: its completion is posted to this thread.</summary>
    Public Shared Sub WaitFor(ByVal condition As Func(Of Boolean))
        Dim until = DateTime.Now.AddSeconds(30)
        While Not condition() AndAlso DateTime.Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
        Assert.True(condition())
    End Sub

    ''' <summary>Clicks a picture or label, which has no PerformClick.</summary>
    Public Shared Sub Click(ByVal control As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(control, {EventArgs.Empty})
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        running = False
        watcher.Join()
        For Each form In Application.OpenForms.Cast(Of Form)().ToArray()
            form.Dispose()
        Next
    End Sub
End Class
