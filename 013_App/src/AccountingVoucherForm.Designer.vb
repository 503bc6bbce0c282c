<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AccountingVoucherForm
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

    Friend WithEvents BarSubItemReport As DevExpress.XtraBars.BarSubItem
    Friend WithEvents ViewSingleItem As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents ViewMultiItem As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents ViewTotalItem As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents ViewDetailItem As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents EditActionItem8 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents EditActionItem7 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents EditActionItem6 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents EditActionItem5 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents EditActionItem4 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents EditActionItem3 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents EditActionItem2 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents EditActionItem9 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents ViewOtherVoucherButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CustomerCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ContractCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CustomerLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents OrderNumberLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents OrderNumberCaptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents VndTaxLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents UsdTotalPaymentLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents UsdTaxLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents UsdTotalLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CalculatorResultLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents UsdDiscountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PartnerCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PartnerCodeCaptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CompanyNameLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ContractContentLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CreditPartnerNameLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DebitPartnerNameLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CustomerNameLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents VndDiscountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DiscountButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CustomerCodeCaptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DebitMachineCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CreditPartnerCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CreditPartnerCodeCaptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents EditActionItem1 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents UpdateBatchButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ToBravaliaButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents MainBar As DevExpress.XtraBars.Bar
    Friend WithEvents BarSubItemFile As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarSubItemTools As DevExpress.XtraBars.BarSubItem
    Friend WithEvents PrintItem1 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents PrintItem2 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents BarAndDockingController1 As DevExpress.XtraBars.BarAndDockingController
    Friend WithEvents TopDockControl As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDockControl As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeftDockControl As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RightDockControl As DevExpress.XtraBars.BarDockControl
    Friend WithEvents CloseWindowButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ChooseColumnsButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExportButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PrintAlwaysButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PrintPreviewButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents MaxColumnButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ClearRowsButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SaveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ShowAllColumnsButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents AddNewRowButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LedgerGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents LedgerGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents DetailGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CalculatorResultText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TotalDiscountUsdText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TotalDiscountVndText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TotalUsdPaymentText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TotalUsdTaxText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TotalUsdText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TotalVndPaymentText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TotalVndTaxText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TotalVndText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents VndPaymentLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents VndTotalLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents HeaderGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents DebitMachineCaptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DebitPartnerCodeText As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DebitPartnerCodeCaptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents VoucherCodeText As DevExpress.XtraEditors.LabelControl
    Friend WithEvents VoucherCodeCaptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ContractNumberText As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ContractNumberCaptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CreditAccountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CreditAccountCaptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DebitAccountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DebitAccountCaptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ContractDateText As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ContractDateCaptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ContractNoText As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ContractNoCaptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ContractSrText As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ContractSrCaptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DescriptionText As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DescriptionCaptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents VoucherDateText As DevExpress.XtraEditors.LabelControl
    Friend WithEvents VoucherDateCaptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents VoucherNoText As DevExpress.XtraEditors.LabelControl
    Friend WithEvents VoucherNoCaptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CategoryText As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CategoryCaptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BarLinkContainer As DevExpress.XtraBars.BarLinkContainerItem
    Friend WithEvents BarSubItemEdit As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarSubItemView As DevExpress.XtraBars.BarSubItem
End Class
