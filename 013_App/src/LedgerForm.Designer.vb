<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LedgerForm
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

    Friend WithEvents MainBarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents ToolbarPrimary As DevExpress.XtraBars.Bar
    Friend WithEvents ToolbarSecondary As DevExpress.XtraBars.Bar
    Friend WithEvents ReportMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents OpenEntryItem As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents OpenCashBookItem As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents OpenAccountItem As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents OpenReceivablePayableItem As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents OpenCategoryItem As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents OpenWarehouseCategoryItem As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents OpenLotCategoryItem As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents OpenLiabilityItem As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents OpenInvoiceItem As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents OpenContractItem As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents OpenLiabilityDetailItem As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents OpenLiabilityUnpaidItem As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents OpenShareCapitalItem As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents OpenExpenseItem As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents OpenEquityDetailItem As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents OpenValueItem As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents OpenFixedAssetItem As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents OpenDividendItem As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents OpenQuotaItem As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents OpenCostItem As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents BalanceMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents ViewBalanceAccountItem As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents ViewBalanceCategoryItem As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents ViewBalanceWarehouseItem As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents ViewBalanceLotItem As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents ViewBalanceLiabilityItem As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents ViewBalanceInvoiceItem As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents ViewBalanceContractItem As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents ViewBalanceLiabilityDetailItem As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents ViewBalanceLiabilityUnpaidItem As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents ViewBalanceValueItem As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents ContractMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents ContractItem01 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents ContractItem02 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents ContractItem03 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents ContractItem04 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents ContractItem05 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents ContractItem06 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents ContractItem07 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents ContractItem08 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents ContractItem09 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents ContractItem10 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents ContractItem11 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents ContractItem12 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents ContractItem13 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents ContractItem14 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents ContractItem15 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents ContractItem16 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents ContractItem17 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents DetailMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents DetailItem01 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents DetailItem02 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents DetailItem03 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents DetailItem04 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents DetailItem05 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents DetailItem06 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents DetailItem07 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents DetailItem08 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents DetailItem09 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents DetailItem10 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents DetailItem11 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents DetailItem12 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents SummaryMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents SummaryItem01 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents SummaryItem02 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents SummaryItem03 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents SummaryItem04 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents SummaryItem05 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents SummaryItem06 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents OtherMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents OtherItem01 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents OtherItem02 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents OtherItem03 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents OtherItem04 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents OtherItem05 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents OtherItem06 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents OtherItem07 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents OtherItem08 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents UtilityBar As DevExpress.XtraBars.Bar
    Friend WithEvents StatusItem1 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents StatusItem2 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents StatusItem3 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents StatusItem4 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents DockingController As DevExpress.XtraBars.BarAndDockingController
    Friend WithEvents DockTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents DockBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents DockLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents DockRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents PeriodListItem As DevExpress.XtraBars.BarListItem
    Friend WithEvents ExportMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents ToolButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ExitButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents CompanyNameLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FilterRowCountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents HeaderGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents DatabaseLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DatabaseTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents YearLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MonthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents YearTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents MonthTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ComputerNameTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GridCell As Xceed.Grid.DataCell
    Friend WithEvents DataRowTemplate As Xceed.Grid.DataRow
    Friend WithEvents GridGroupByRow As Xceed.Grid.GroupByRow
    Friend WithEvents ColumnManagerRow As Xceed.Grid.ColumnManagerRow
    Friend WithEvents SummaryItem07 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents TableNameTextBox As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TableNameLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupWindowLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents GroupItem01 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents GroupItem02 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents GroupItem03 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents GroupItem04 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents GroupItem05 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents GroupItem06 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents GroupItem07 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents GroupItem08 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents GroupItem09 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents PagingGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LastRowButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FirstRowButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents RowLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RefreshButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PageLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PageCountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RowCountTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CurrentRowTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PageNumberLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PageCountTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CurrentPageTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LastPageButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents NextPageButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PreviousPageButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FirstPageButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ShowAllButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DetailItem13 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents OtherItem09 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents OtherItem10 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents DetailItem14 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents LedgerGridControl As CustomFocusGridControl
End Class
