''' <summary>
''' The designer partial holds its only control, the rich text box.
''' </summary>
Public Class NoteForm

    ''' <summary>The notebook's file, in the user's local application data.</summary>
    Friend Shared ReadOnly NoteFile As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "App", "Note.txt")

    Private Sub NoteForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        If IO.File.Exists(NoteFile) Then NoteText.Text = IO.File.ReadAllText(NoteFile)
    End Sub

    ''' <summary>The notes are kept when the notebook closes.</summary>
    Private Sub NoteForm_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(NoteFile))
        IO.File.WriteAllText(NoteFile, NoteText.Text)
    End Sub
End Class
