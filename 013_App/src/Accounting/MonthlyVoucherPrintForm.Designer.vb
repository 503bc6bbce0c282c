Imports App
Namespace Global.Accounting
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MonthlyVoucherPrintForm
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

    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MainGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents TemplateOptions As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents TemplateGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents VoucherDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents VoucherDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents ToMonthEdit As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents ToMonthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FromMonthEdit As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents FromMonthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MonthEdit As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents MonthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProjectGroupLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PrintMultipleMonthsCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents OptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ProjectCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ProjectGroupLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents ProjectGroupView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ThisYearOnlyCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CompletedOnlyCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ContractLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents ContractView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ContractLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PrintAllProjectGroupsCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PrintAllContractsCheck As DevExpress.XtraEditors.CheckEdit
End Class
End Namespace
