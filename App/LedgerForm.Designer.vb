Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container()
        MainBarManager = New BarManager(components) : ToolbarPrimary = New Bar() : ToolbarSecondary = New Bar() : UtilityBar = New Bar() : DockingController = New BarAndDockingController(components)
        DockTop = New BarDockControl() : DockBottom = New BarDockControl() : DockLeft = New BarDockControl() : DockRight = New BarDockControl()
        ReportMenu = New BarSubItem() : BalanceMenu = New BarSubItem() : ContractMenu = New BarSubItem() : DetailMenu = New BarSubItem() : SummaryMenu = New BarSubItem() : OtherMenu = New BarSubItem() : GroupMenu = New BarSubItem() : ExportMenu = New BarSubItem()
        OpenEntryItem = New BarLargeButtonItem() : OpenCashBookItem = New BarLargeButtonItem() : OpenAccountItem = New BarLargeButtonItem() : OpenReceivablePayableItem = New BarLargeButtonItem() : OpenCategoryItem = New BarLargeButtonItem()
        OpenWarehouseCategoryItem = New BarLargeButtonItem() : OpenLotCategoryItem = New BarLargeButtonItem() : OpenLiabilityItem = New BarLargeButtonItem() : OpenInvoiceItem = New BarLargeButtonItem() : OpenContractItem = New BarLargeButtonItem()
        OpenLiabilityDetailItem = New BarLargeButtonItem() : OpenLiabilityUnpaidItem = New BarLargeButtonItem() : OpenShareCapitalItem = New BarLargeButtonItem() : OpenExpenseItem = New BarLargeButtonItem() : OpenEquityDetailItem = New BarLargeButtonItem()
        OpenValueItem = New BarLargeButtonItem() : OpenFixedAssetItem = New BarLargeButtonItem() : OpenDividendItem = New BarLargeButtonItem() : OpenQuotaItem = New BarLargeButtonItem() : OpenCostItem = New BarLargeButtonItem()
        ViewBalanceAccountItem = New BarLargeButtonItem() : ViewBalanceCategoryItem = New BarLargeButtonItem() : ViewBalanceWarehouseItem = New BarLargeButtonItem() : ViewBalanceLotItem = New BarLargeButtonItem() : ViewBalanceLiabilityItem = New BarLargeButtonItem()
        ViewBalanceInvoiceItem = New BarLargeButtonItem() : ViewBalanceContractItem = New BarLargeButtonItem() : ViewBalanceLiabilityDetailItem = New BarLargeButtonItem() : ViewBalanceLiabilityUnpaidItem = New BarLargeButtonItem() : ViewBalanceValueItem = New BarLargeButtonItem()
        ContractItem01 = New BarLargeButtonItem() : ContractItem02 = New BarLargeButtonItem() : ContractItem03 = New BarLargeButtonItem() : ContractItem04 = New BarLargeButtonItem() : ContractItem05 = New BarLargeButtonItem() : ContractItem06 = New BarLargeButtonItem()
        ContractItem07 = New BarLargeButtonItem() : ContractItem08 = New BarLargeButtonItem() : ContractItem09 = New BarLargeButtonItem() : ContractItem10 = New BarLargeButtonItem() : ContractItem11 = New BarLargeButtonItem() : ContractItem12 = New BarLargeButtonItem()
        ContractItem13 = New BarLargeButtonItem() : ContractItem14 = New BarLargeButtonItem() : ContractItem15 = New BarLargeButtonItem() : ContractItem16 = New BarLargeButtonItem() : ContractItem17 = New BarLargeButtonItem()
        DetailItem01 = New BarLargeButtonItem() : DetailItem02 = New BarLargeButtonItem() : DetailItem03 = New BarLargeButtonItem() : DetailItem04 = New BarLargeButtonItem() : DetailItem05 = New BarLargeButtonItem() : DetailItem06 = New BarLargeButtonItem() : DetailItem07 = New BarLargeButtonItem()
        DetailItem08 = New BarLargeButtonItem() : DetailItem09 = New BarLargeButtonItem() : DetailItem10 = New BarLargeButtonItem() : DetailItem11 = New BarLargeButtonItem() : DetailItem12 = New BarLargeButtonItem() : DetailItem13 = New BarLargeButtonItem() : DetailItem14 = New BarLargeButtonItem()
        SummaryItem01 = New BarLargeButtonItem() : SummaryItem02 = New BarLargeButtonItem() : SummaryItem03 = New BarLargeButtonItem() : SummaryItem04 = New BarLargeButtonItem() : SummaryItem05 = New BarLargeButtonItem() : SummaryItem06 = New BarLargeButtonItem() : SummaryItem07 = New BarLargeButtonItem()
        OtherItem01 = New BarLargeButtonItem() : OtherItem02 = New BarLargeButtonItem() : OtherItem03 = New BarLargeButtonItem() : OtherItem04 = New BarLargeButtonItem() : OtherItem05 = New BarLargeButtonItem()
        OtherItem06 = New BarLargeButtonItem() : OtherItem07 = New BarLargeButtonItem() : OtherItem08 = New BarLargeButtonItem() : OtherItem09 = New BarLargeButtonItem() : OtherItem10 = New BarLargeButtonItem()
        GroupItem01 = New BarLargeButtonItem() : GroupItem02 = New BarLargeButtonItem() : GroupItem03 = New BarLargeButtonItem() : GroupItem04 = New BarLargeButtonItem() : GroupItem05 = New BarLargeButtonItem()
        GroupItem06 = New BarLargeButtonItem() : GroupItem07 = New BarLargeButtonItem() : GroupItem08 = New BarLargeButtonItem() : GroupItem09 = New BarLargeButtonItem()
        StatusItem1 = New BarStaticItem() : StatusItem2 = New BarStaticItem() : StatusItem3 = New BarStaticItem() : StatusItem4 = New BarStaticItem() : PeriodListItem = New BarListItem() : ToolButtonItem = New BarButtonItem() : ExitButtonItem = New BarButtonItem()
        CompanyNameLabel = New LabelControl() : FilterRowCountLabel = New LabelControl() : HeaderGroup = New GroupControl() : DatabaseLabel = New LabelControl() : DatabaseTextBox = New TextEdit() : YearLabel = New LabelControl() : YearTextBox = New TextEdit()
        MonthLabel = New LabelControl() : MonthTextBox = New TextEdit() : ComputerNameTextBox = New TextEdit() : TableNameLabel = New LabelControl() : TableNameTextBox = New LabelControl() : GroupWindowLabel = New LabelControl()
        LedgerGridControl = New CustomFocusGridControl() : GridCell = New Xceed.Grid.DataCell() : DataRowTemplate = New Xceed.Grid.DataRow() : GridGroupByRow = New Xceed.Grid.GroupByRow() : ColumnManagerRow = New Xceed.Grid.ColumnManagerRow()
        PagingGroup = New GroupControl() : FirstPageButton = New SimpleButton() : PreviousPageButton = New SimpleButton() : PageLabel = New LabelControl() : CurrentPageTextBox = New TextEdit() : PageNumberLabel = New LabelControl() : PageCountTextBox = New TextEdit()
        NextPageButton = New SimpleButton() : LastPageButton = New SimpleButton() : PageCountLabel = New LabelControl() : RowCountTextBox = New TextEdit() : RowLabel = New LabelControl() : CurrentRowTextBox = New TextEdit()
        FirstRowButton = New SimpleButton() : LastRowButton = New SimpleButton() : RefreshButton = New SimpleButton() : ShowAllButton = New SimpleButton()
        SuspendLayout()
        MainBarManager.Controller = DockingController
        MainBarManager.DockControls.AddRange(New BarDockControl() {DockTop, DockBottom, DockLeft, DockRight})
        DockTop.Dock = DockStyle.Top : DockBottom.Dock = DockStyle.Bottom : DockLeft.Dock = DockStyle.Left : DockRight.Dock = DockStyle.Right
        MainBarManager.Form = Me
        MainBarManager.Items.AddRange(New BarItem() {ReportMenu, BalanceMenu, ContractMenu, DetailMenu, SummaryMenu, OtherMenu, GroupMenu, ExportMenu, PeriodListItem, ToolButtonItem, ExitButtonItem, StatusItem1, StatusItem2, StatusItem3, StatusItem4})
        MainBarManager.Bars.AddRange(New Bar() {ToolbarSecondary, ToolbarPrimary, UtilityBar})
        MainBarManager.MainMenu = ToolbarPrimary : MainBarManager.StatusBar = UtilityBar : UtilityBar.DockStyle = BarDockStyle.Bottom
        ToolbarPrimary.AddItems(New BarItem() {ReportMenu, BalanceMenu, ContractMenu, DetailMenu, SummaryMenu, OtherMenu, GroupMenu, ExportMenu})
        ToolbarSecondary.AddItems(New BarItem() {PeriodListItem, ToolButtonItem, ExitButtonItem}) : UtilityBar.AddItems(New BarItem() {StatusItem1, StatusItem2, StatusItem3, StatusItem4})
        ReportMenu.Caption = "Mở sổ" : ReportMenu.AddItems(New BarItem() {OpenEntryItem, OpenCashBookItem, OpenAccountItem, OpenReceivablePayableItem, OpenCategoryItem, OpenWarehouseCategoryItem, OpenLotCategoryItem, OpenLiabilityItem, OpenInvoiceItem, OpenContractItem,
            OpenLiabilityDetailItem, OpenLiabilityUnpaidItem, OpenShareCapitalItem, OpenExpenseItem, OpenEquityDetailItem, OpenValueItem, OpenFixedAssetItem, OpenDividendItem, OpenQuotaItem, OpenCostItem})
        BalanceMenu.Caption = "Số dư" : BalanceMenu.AddItems(New BarItem() {ViewBalanceAccountItem, ViewBalanceCategoryItem, ViewBalanceWarehouseItem, ViewBalanceLotItem, ViewBalanceLiabilityItem, ViewBalanceInvoiceItem, ViewBalanceContractItem, ViewBalanceLiabilityDetailItem, ViewBalanceLiabilityUnpaidItem, ViewBalanceValueItem})
        ContractMenu.Caption = "Hợp đồng" : ContractMenu.AddItems(New BarItem() {ContractItem01, ContractItem02, ContractItem03, ContractItem04, ContractItem05, ContractItem06, ContractItem07, ContractItem08, ContractItem09, ContractItem10, ContractItem11, ContractItem12, ContractItem13, ContractItem14, ContractItem15, ContractItem16, ContractItem17})
        DetailMenu.Caption = "Sổ chi tiết" : DetailMenu.AddItems(New BarItem() {DetailItem02, DetailItem13, DetailItem14, DetailItem01, DetailItem03, DetailItem04, DetailItem05, DetailItem06, DetailItem07, DetailItem08, DetailItem09, DetailItem10, DetailItem11, DetailItem12})
        DetailItem02.Caption = "Sổ quỹ tiền mặt (111)" : DetailItem13.Caption = "Sổ tiền gửi ngân hàng (112)" : DetailItem14.Caption = "Sổ chi tiết công nợ"
        SummaryMenu.Caption = "Sổ tổng hợp" : SummaryMenu.AddItems(New BarItem() {SummaryItem01, SummaryItem02, SummaryItem03, SummaryItem05, SummaryItem04, SummaryItem06, SummaryItem07})
        SummaryItem01.Caption = "Nhật ký chung" : SummaryItem02.Caption = "Sổ cái" : SummaryItem03.Caption = "Cân đối số phát sinh" : SummaryItem05.Caption = "Tổng hợp công nợ"
        OtherMenu.Caption = "Khác" : OtherMenu.AddItems(New BarItem() {OtherItem04, OtherItem05, OtherItem06, OtherItem07, OtherItem08, OtherItem09, OtherItem10, OtherItem01, OtherItem02, OtherItem03})
        OtherItem04.Caption = "Danh mục tài khoản" : OtherItem05.Caption = "Danh mục đối tượng" : OtherItem06.Caption = "Danh mục vật tư" : OtherItem07.Caption = "Danh mục chứng từ"
        OtherItem08.Caption = "Số dư tài khoản" : OtherItem09.Caption = "In sổ" : OtherItem10.Caption = "Xuất Excel"
        GroupMenu.Caption = "Nhóm" : GroupMenu.AddItems(New BarItem() {GroupItem01, GroupItem02, GroupItem03, GroupItem04, GroupItem05, GroupItem06, GroupItem07, GroupItem08, GroupItem09})
        For Each i In New BarItem() {DetailItem01, DetailItem03, DetailItem04, DetailItem05, DetailItem06, DetailItem07, DetailItem08, DetailItem09, DetailItem10, DetailItem11, DetailItem12, SummaryItem04, SummaryItem06, SummaryItem07, OtherItem01, OtherItem02, OtherItem03}
            i.Visibility = BarItemVisibility.Never
        Next
        ExportMenu.Caption = "Công cụ" : PeriodListItem.Caption = "Kỳ" : ToolButtonItem.Caption = "Công cụ" : ExitButtonItem.Caption = "Thoát"
        For Each i In New BarItem() {ReportMenu, BalanceMenu, ContractMenu, GroupMenu, ExportMenu, PeriodListItem, ToolButtonItem, ExitButtonItem} : i.Enabled = False : Next
        StatusItem1.Caption = "Chọn sổ: Sổ chi tiết, Sổ tổng hợp, Khác" : StatusItem2.Caption = "Sửa được: nhật ký chung, danh mục"
        CompanyNameLabel.Location = New Point(12, 58) : CompanyNameLabel.Font = New Font("Tahoma", 10!, FontStyle.Bold) : FilterRowCountLabel.Location = New Point(760, 58)
        HeaderGroup.Bounds = New Rectangle(12, 80, 976, 50) : HeaderGroup.Text = "Sổ kế toán"
        HeaderGroup.Controls.AddRange(New Control() {DatabaseLabel, DatabaseTextBox, YearLabel, YearTextBox, MonthLabel, MonthTextBox, ComputerNameTextBox, TableNameLabel, TableNameTextBox, GroupWindowLabel})
        DatabaseLabel.Location = New Point(8, 24) : DatabaseLabel.Text = "CSDL" : DatabaseTextBox.Bounds = New Rectangle(48, 21, 120, 20) : DatabaseTextBox.ReadOnly = True
        YearLabel.Location = New Point(178, 24) : YearLabel.Text = "Năm" : YearTextBox.Bounds = New Rectangle(212, 21, 50, 20)
        MonthLabel.Location = New Point(272, 24) : MonthLabel.Text = "Tháng" : MonthTextBox.Bounds = New Rectangle(314, 21, 36, 20)
        ComputerNameTextBox.Bounds = New Rectangle(360, 21, 110, 20) : ComputerNameTextBox.ReadOnly = True
        TableNameLabel.Location = New Point(482, 24) : TableNameLabel.Text = "Sổ:" : TableNameTextBox.Location = New Point(510, 24) : TableNameTextBox.Font = New Font("Tahoma", 8.25!, FontStyle.Bold)
        GroupWindowLabel.Location = New Point(800, 24) : GroupWindowLabel.Text = "Cửa sổ sổ kế toán"
        LedgerGridControl.Bounds = New Rectangle(12, 136, 976, 420) : LedgerGridControl.DataRowTemplate = DataRowTemplate : LedgerGridControl.AllowUserToAddRows = False
        PagingGroup.Bounds = New Rectangle(12, 562, 976, 56) : PagingGroup.Text = "Phân trang"
        PagingGroup.Controls.AddRange(New Control() {FirstPageButton, PreviousPageButton, PageLabel, CurrentPageTextBox, PageNumberLabel, PageCountTextBox, NextPageButton, LastPageButton, PageCountLabel, RowCountTextBox, RowLabel, CurrentRowTextBox, FirstRowButton, LastRowButton, RefreshButton, ShowAllButton})
        FirstPageButton.Bounds = New Rectangle(8, 22, 36, 24) : FirstPageButton.Text = "|<" : PreviousPageButton.Bounds = New Rectangle(46, 22, 36, 24) : PreviousPageButton.Text = "<"
        PageLabel.Location = New Point(90, 27) : PageLabel.Text = "Trang" : CurrentPageTextBox.Bounds = New Rectangle(130, 24, 40, 20)
        PageNumberLabel.Location = New Point(174, 27) : PageNumberLabel.Text = "/" : PageCountTextBox.Bounds = New Rectangle(186, 24, 40, 20) : PageCountTextBox.ReadOnly = True
        NextPageButton.Bounds = New Rectangle(232, 22, 36, 24) : NextPageButton.Text = ">" : LastPageButton.Bounds = New Rectangle(270, 22, 36, 24) : LastPageButton.Text = ">|"
        PageCountLabel.Location = New Point(316, 27) : PageCountLabel.Text = "Dòng/trang" : RowCountTextBox.Bounds = New Rectangle(384, 24, 50, 20) : RowCountTextBox.Text = "50"
        RowLabel.Location = New Point(444, 27) : RowLabel.Text = "Dòng" : CurrentRowTextBox.Bounds = New Rectangle(480, 24, 50, 20) : CurrentRowTextBox.ReadOnly = True
        FirstRowButton.Bounds = New Rectangle(540, 22, 90, 24) : FirstRowButton.Text = "Dòng đầu" : LastRowButton.Bounds = New Rectangle(634, 22, 90, 24) : LastRowButton.Text = "Dòng cuối"
        RefreshButton.Bounds = New Rectangle(728, 22, 90, 24) : RefreshButton.Text = "Nạp lại" : ShowAllButton.Bounds = New Rectangle(822, 22, 90, 24) : ShowAllButton.Text = "Xem tất cả"
        ClientSize = New Size(1000, 650) : KeyPreview = True : StartPosition = FormStartPosition.CenterScreen : Text = "Cửa sổ sổ kế toán" : Name = "LedgerForm"
        Controls.AddRange(New Control() {CompanyNameLabel, FilterRowCountLabel, HeaderGroup, LedgerGridControl, PagingGroup, DockLeft, DockRight, DockBottom, DockTop})
        ResumeLayout(False) : PerformLayout()
    End Sub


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
