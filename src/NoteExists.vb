''' <summary>
''' The dialog shown for a taken note title; its body declares nothing.
''' </summary>
Public Class NoteExists

End Class
