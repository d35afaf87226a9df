''' <summary>
''' Has no members, and nothing in Form3 refers to it.
''' </summary>
Class Form1

End Class
