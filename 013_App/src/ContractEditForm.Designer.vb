<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ContractEditForm
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Private components As System.ComponentModel.IContainer
    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MainPanel As DevExpress.XtraEditors.PanelControl
    Friend WithEvents ContractNameLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ContractNameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ContractDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ContractDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ContractCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ContentLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ContentEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ContractNumberLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ContractNumberEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CompletionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CompletionEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ContractValueVndLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ContractValueVndEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ContractValueUsdLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ContractValueUsdEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LiquidationValueUsdLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LiquidationValueUsdEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LiquidationValueVndLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LiquidationValueVndEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PaymentDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PaymentDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ClosingDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ClosingDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents InvoiceListLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents InvoiceListEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents WorkingDaysLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents WorkingDaysEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CostAccountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CostAccountEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CurrentAccountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CurrentAccountEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DetailPanel As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Dddk622Label As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Dddk622Edit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Dddk621Label As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Dddk621Edit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Dddk627Label As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Dddk627Edit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Dddk623Label As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Dddk623Edit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DddkLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DddkEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents VatRegistrationLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents VatRegistrationEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents RevenueRegistrationLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RevenueRegistrationEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents UpdateButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ContractCodeEdit As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents ContractCodeGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LimitTotalLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LimitTotalEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Limit627Label As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Limit627Edit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Limit623Label As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Limit623Edit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Limit622Label As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Limit622Edit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Limit621Label As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Limit621Edit As DevExpress.XtraEditors.TextEdit
End Class
