<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LedgerPrintForm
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

    Friend WithEvents GroupFilter As DevExpress.XtraEditors.GroupControl
    Friend WithEvents VoucherDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SectionTitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DatabaseListLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MonthCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents FromDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FirstLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PrintButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PrintProgress As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents NumberRangeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToNumberEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ToNumberLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FromNumberEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents AccountCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CategoryLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents CategoryLookupView As DevExpress.XtraGrid.Views.Grid.GridView
End Class
