<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReportPrintForm2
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

    Friend WithEvents SearchGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents VoucherDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ToDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DatabaseListLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MonthComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents txt_tu_ngay As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PeriodGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SelectionRadioGroup As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents SelectionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PrintButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToNumberEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FromNumberLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FromNumberEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GroupControl3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PrintSignatoryCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents AccountCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CategoryLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents CategoryLookupView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PrintWarehouseCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PrintTotalSalaryCheck As DevExpress.XtraEditors.CheckEdit
End Class
