<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NoteForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        NoteText = New RichTextBox()
        SuspendLayout()
        NoteText.Dock = DockStyle.Fill
        ClientSize = New Size(520, 400)
        StartPosition = FormStartPosition.CenterScreen
        Text = "Sổ tay ghi chú"
        Controls.Add(NoteText)
        Name = "NoteForm"
        ResumeLayout(False)
    End Sub

    Friend WithEvents NoteText As System.Windows.Forms.RichTextBox
End Class
