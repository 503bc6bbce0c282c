<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FilterPreviewForm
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

    Friend WithEvents FilterGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LocationEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SecondValueEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DescriptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FirstValueEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents MethodList As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents ColumnNameCaption As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TableNameLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TableNameCaption As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ConditionSourceGroup As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents ColumnNameLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ValueGroup As DevExpress.XtraEditors.GroupControl
End Class
