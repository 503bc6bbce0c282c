Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NoteEditForm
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
        UltraLabel1 = New UltraLabel() : TxtDienGiai2 = New UltraTextEditor() : CmdSave = New Button()
        SuspendLayout()
        UltraLabel1.Bounds = New Rectangle(12, 15, 80, 20) : UltraLabel1.Text = "Diễn giải"
        TxtDienGiai2.Bounds = New Rectangle(95, 12, 310, 20)
        CmdSave.Bounds = New Rectangle(325, 46, 80, 26) : CmdSave.Text = "Lưu"
        AcceptButton = CmdSave
        ClientSize = New Size(420, 84)
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Text = "Danh mục diễn giải"
        Controls.AddRange(New Control() {UltraLabel1, TxtDienGiai2, CmdSave})
        Name = "NoteEditForm"
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents CmdSave As System.Windows.Forms.Button
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtDienGiai2 As Infragistics.Win.UltraWinEditors.UltraTextEditor
End Class
