<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ColumnFilterForm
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

    Friend WithEvents ColumnNameLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TableNameLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ColumnTitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TableNameValueLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ConditionGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents FilterInputEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Lst_KieuLoc As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents ConditionOptionGroup As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents ValueGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents FilterValueCombo As DevExpress.XtraEditors.ComboBoxEdit
End Class
