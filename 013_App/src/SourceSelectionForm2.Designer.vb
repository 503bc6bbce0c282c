<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SourceSelectionForm2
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

    Friend WithEvents SourceGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SourceListBox As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents CloseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents InButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents QueryOption As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents opt_in_ten_cot As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SourceLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FilterGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SourceGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents SourceGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents InvoiceCountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TitleEdit As DevExpress.XtraEditors.TextEdit
End Class
