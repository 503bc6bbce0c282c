<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MonthlyLedgerForm
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents VoucherDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MonthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MonthCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents CaptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ActionGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CloseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProcessButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SoleProcessCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents ToDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FromDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FromDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ToDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ResultGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents AccountCodeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FilterGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CurrencyTypeRadio As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents CostValueCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents TransferCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PickAccountButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PickAllAccountsButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ToMonthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToMonthCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents FromMonthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FromMonthCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents MonthProcessingGroup As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents OptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LoanTypeGroup As DevExpress.XtraEditors.RadioGroup
End Class
