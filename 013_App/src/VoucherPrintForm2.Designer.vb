<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VoucherPrintForm2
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

    Friend WithEvents GroupOutput As DevExpress.XtraEditors.GroupControl
    Friend WithEvents VoucherDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelNote8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DatabaseListLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MonthComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents FromDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GroupFilter As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PrintChoiceGroup As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents LabelNote1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PrintButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PrintProgress As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents LabelNote4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToNumberEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelNote6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FromNumberEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GroupNumberRange As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PrintSignerCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents AccountCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents VoucherTypeLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents VoucherTypeView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PrintWarehouseCheck As DevExpress.XtraEditors.CheckEdit
End Class
