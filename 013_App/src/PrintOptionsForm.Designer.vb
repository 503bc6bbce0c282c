<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PrintOptionsForm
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

    Friend WithEvents FilterGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents FilterLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PrintDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents VoucherDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ToDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbl_List_Database As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MonthComboEdit As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents FromDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DateGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CurrencyOptions As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents OptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LanguageOptions As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PrintButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents lbl_Matk As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AccountLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents AccountLookUpView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PartnerLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PartnerLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents PartnerLookUpView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents MultiPrintGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents MultiPrintOptions As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents DebtGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents DebtOnlyCheck As DevExpress.XtraEditors.CheckEdit
End Class
