<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TableReplaceForm
    Inherits DevExpress.XtraEditors.XtraForm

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

    Friend WithEvents TableLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ReplaceTableLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ReplaceColumnLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ReplaceRowLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FilterLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SettingsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents txtBTTHAY As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ColumnLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents VietnameseCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents RowsLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ReplaceRowsEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txt_SodongFilter As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TotalLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TotalRowsEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CountLabel As DevExpress.XtraEditors.LabelControl
End Class
