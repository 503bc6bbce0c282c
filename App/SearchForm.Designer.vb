<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SearchForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        SearchLabel = New Label() : SearchTextEditor = New Infragistics.Win.UltraWinEditors.UltraTextEditor() : OkButton = New Infragistics.Win.Misc.UltraButton()
        SuspendLayout()
        SearchLabel.Bounds = New Rectangle(12, 14, 70, 20) : SearchLabel.Text = "Tìm chuỗi"
        SearchTextEditor.Bounds = New Rectangle(86, 12, 220, 20)
        OkButton.Bounds = New Rectangle(314, 9, 80, 26) : OkButton.Text = "Tìm tiếp"
        ClientSize = New Size(406, 46)
        StartPosition = FormStartPosition.CenterScreen
        Text = "Tìm kiếm"
        Controls.AddRange(New Control() {SearchLabel, SearchTextEditor, OkButton})
        Name = "SearchForm"
        ResumeLayout(False)
    End Sub

    Friend WithEvents SearchLabel As System.Windows.Forms.Label
    Friend WithEvents SearchTextEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents OkButton As Infragistics.Win.Misc.UltraButton
End Class
