''' <summary>
''' The designer partial holds its only control, the rich text box.
''' </summary>
Public Class NoteForm

End Class
