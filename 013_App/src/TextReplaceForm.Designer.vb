<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TextReplaceForm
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

    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FindLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ReplaceLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TableNameLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ColumnNameLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ResultLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FindTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ReplaceTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ProcessButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
End Class
