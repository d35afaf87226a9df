''' <summary>A test of one form, shown as the program shows it, with its dialogs answered.</summary>
Public MustInherit Class FormTest(Of TForm As {Form, New})
    Implements IDisposable
    Protected ReadOnly dialogs As New Dialogs()
    Protected ReadOnly form As New TForm()

    Public Sub New()
        form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        dialogs.Dispose()
    End Sub
End Class
