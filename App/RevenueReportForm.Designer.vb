Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RevenueReportForm
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        TitleLabel = New UltraLabel()
        PeriodGroupBox = New UltraGroupBox()
        PrintOptionsGroupBox = New UltraGroupBox()
        AccountGroupBox = New UltraGroupBox()
        ProgressBar = New ProgressBarControl()
        HelpButton = New SimpleButton()
        ListAllButton = New SimpleButton()
        OkButton = New SimpleButton()
        ExitButton = New SimpleButton()
        MonthLabel = New UltraLabel()
        MonthEditor = New UltraComboEditor()
        FromDateLabel = New UltraLabel()
        FromDateEditor = New UltraDateTimeEditor()
        ToDateLabel = New UltraLabel()
        ToDateEditor = New UltraDateTimeEditor()
        PrintDateLabel = New UltraLabel()
        PrintDateEditor = New UltraDateTimeEditor()
        RevenueLedgerLabel = New UltraLabel()
        RevenueAccountEditor = New UltraComboEditor()
        DebitAccountLabel = New UltraLabel()
        DebitAccountEditor = New UltraComboEditor()
        CustomerCodeLabel = New UltraLabel()
        CustomerLookUp = New GridLookUpEdit()
        PrintAllCustomersCheck = New CheckEdit()
        ContractLabel = New UltraLabel()
        ContractLookUp = New GridLookUpEdit()
        PrintAllContractsCheck = New CheckEdit()
        VoucherLabel = New UltraLabel()
        VoucherLookUp = New GridLookUpEdit()
        PrintAllVouchersCheck = New CheckEdit()
        CustomerGroupLabel = New UltraLabel()
        CustomerGroupLookUp = New GridLookUpEdit()
        PrintAllCustomerGroupsCheck = New CheckEdit()
        ProductGroupLabel = New UltraLabel()
        ProductGroupLookUp = New GridLookUpEdit()
        PrintAllProductGroupsCheck = New CheckEdit()
        SalesStaffLabel = New UltraLabel()
        SalesStaffLookUp = New GridLookUpEdit()
        PrintAllSalesStaffCheck = New CheckEdit()
        RegionLabel = New UltraLabel()
        RegionLookUp = New GridLookUpEdit()
        PrintAllRegionsCheck = New CheckEdit()
        SalesChannelLabel = New UltraLabel()
        SalesChannelLookUp = New GridLookUpEdit()
        PrintAllSalesChannelsCheck = New CheckEdit()
        CustomerLookUpView = New GridView()
        ContractLookUpView = New GridView()
        VoucherLookUpView = New GridView()
        CustomerGroupLookUpView = New GridView()
        ProductGroupLookUpView = New GridView()
        SalesStaffLookUpView = New GridView()
        RegionLookUpView = New GridView()
        SalesChannelLookUpView = New GridView()
        TemplateOptionSet = New UltraOptionSet()
        PrintCustomerCheck = New CheckEdit()
        PrintContractCheck = New CheckEdit()
        PrintProductGroupCheck = New CheckEdit()
        PrintSalesStaffCheck = New CheckEdit()
        PrintRegionCheck = New CheckEdit()
        PrintSalesChannelCheck = New CheckEdit()
        PrintProjectCheck = New CheckEdit()
        SuspendLayout()
        TitleLabel.Bounds = New Rectangle(12, 8, 600, 22)
        TitleLabel.Text = "BÁO CÁO DOANH THU"
        TitleLabel.Font = New Font("Tahoma", 11!, FontStyle.Bold)
        PeriodGroupBox.Bounds = New Rectangle(12, 34, 600, 252)
        PeriodGroupBox.Text = "Điều kiện lọc"
        PrintOptionsGroupBox.Bounds = New Rectangle(12, 292, 600, 50)
        PrintOptionsGroupBox.Text = "Mẫu in"
        AccountGroupBox.Bounds = New Rectangle(12, 348, 600, 72)
        AccountGroupBox.Text = "Thông tin in"
        ProgressBar.Bounds = New Rectangle(12, 426, 600, 14)
        HelpButton.Bounds = New Rectangle(12, 448, 86, 26)
        HelpButton.Text = "Trợ giúp"
        ListAllButton.Bounds = New Rectangle(332, 448, 86, 26)
        ListAllButton.Text = "Tất cả"
        OkButton.Bounds = New Rectangle(426, 448, 86, 26)
        OkButton.Text = "Nhận"
        ExitButton.Bounds = New Rectangle(520, 448, 86, 26)
        ExitButton.Text = "Thoát"
        MonthLabel.Bounds = New Rectangle(10, 24, 75, 20)
        MonthLabel.Text = "Tháng"
        MonthEditor.Bounds = New Rectangle(90, 22, 60, 21)
        FromDateLabel.Bounds = New Rectangle(170, 24, 55, 20)
        FromDateLabel.Text = "Từ ngày"
        FromDateEditor.Bounds = New Rectangle(230, 22, 100, 21)
        ToDateLabel.Bounds = New Rectangle(345, 24, 60, 20)
        ToDateLabel.Text = "Đến ngày"
        ToDateEditor.Bounds = New Rectangle(410, 22, 100, 21)
        PrintDateLabel.Bounds = New Rectangle(10, 52, 75, 20)
        PrintDateLabel.Text = "Ngày in"
        PrintDateEditor.Bounds = New Rectangle(90, 50, 100, 21)
        RevenueLedgerLabel.Bounds = New Rectangle(210, 52, 90, 20)
        RevenueLedgerLabel.Text = "TK doanh thu"
        RevenueAccountEditor.Bounds = New Rectangle(300, 50, 90, 21)
        DebitAccountLabel.Bounds = New Rectangle(400, 52, 60, 20)
        DebitAccountLabel.Text = "TK nợ"
        DebitAccountEditor.Bounds = New Rectangle(465, 50, 90, 21)
        CustomerCodeLabel.Bounds = New Rectangle(10, 80, 75, 20)
        CustomerCodeLabel.Text = "Khách hàng"
        CustomerLookUp.Bounds = New Rectangle(90, 78, 180, 21)
        PrintAllCustomersCheck.Bounds = New Rectangle(280, 78, 60, 21)
        PrintAllCustomersCheck.Text = "Tất cả"
        ContractLabel.Bounds = New Rectangle(10, 108, 75, 20)
        ContractLabel.Text = "Hợp đồng"
        ContractLookUp.Bounds = New Rectangle(90, 106, 180, 21)
        PrintAllContractsCheck.Bounds = New Rectangle(280, 106, 60, 21)
        PrintAllContractsCheck.Text = "Tất cả"
        VoucherLabel.Bounds = New Rectangle(10, 136, 75, 20)
        VoucherLabel.Text = "Chứng từ"
        VoucherLookUp.Bounds = New Rectangle(90, 134, 180, 21)
        PrintAllVouchersCheck.Bounds = New Rectangle(280, 134, 60, 21)
        PrintAllVouchersCheck.Text = "Tất cả"
        CustomerGroupLabel.Bounds = New Rectangle(10, 164, 75, 20)
        CustomerGroupLabel.Text = "Nhóm KH"
        CustomerGroupLookUp.Bounds = New Rectangle(90, 162, 180, 21)
        PrintAllCustomerGroupsCheck.Bounds = New Rectangle(280, 162, 60, 21)
        PrintAllCustomerGroupsCheck.Text = "Tất cả"
        ProductGroupLabel.Bounds = New Rectangle(10, 192, 75, 20)
        ProductGroupLabel.Text = "Nhóm hàng"
        ProductGroupLookUp.Bounds = New Rectangle(90, 190, 180, 21)
        PrintAllProductGroupsCheck.Bounds = New Rectangle(280, 190, 60, 21)
        PrintAllProductGroupsCheck.Text = "Tất cả"
        SalesStaffLabel.Bounds = New Rectangle(345, 80, 70, 20)
        SalesStaffLabel.Text = "NV bán"
        SalesStaffLookUp.Bounds = New Rectangle(420, 78, 110, 21)
        PrintAllSalesStaffCheck.Bounds = New Rectangle(535, 78, 60, 21)
        PrintAllSalesStaffCheck.Text = "Tất cả"
        RegionLabel.Bounds = New Rectangle(345, 108, 70, 20)
        RegionLabel.Text = "Vùng"
        RegionLookUp.Bounds = New Rectangle(420, 106, 110, 21)
        PrintAllRegionsCheck.Bounds = New Rectangle(535, 106, 60, 21)
        PrintAllRegionsCheck.Text = "Tất cả"
        SalesChannelLabel.Bounds = New Rectangle(345, 136, 70, 20)
        SalesChannelLabel.Text = "Kênh bán"
        SalesChannelLookUp.Bounds = New Rectangle(420, 134, 110, 21)
        PrintAllSalesChannelsCheck.Bounds = New Rectangle(535, 134, 60, 21)
        PrintAllSalesChannelsCheck.Text = "Tất cả"
        CustomerLookUp.Properties.View = CustomerLookUpView : ContractLookUp.Properties.View = ContractLookUpView : VoucherLookUp.Properties.View = VoucherLookUpView : CustomerGroupLookUp.Properties.View = CustomerGroupLookUpView
        ProductGroupLookUp.Properties.View = ProductGroupLookUpView : SalesStaffLookUp.Properties.View = SalesStaffLookUpView : RegionLookUp.Properties.View = RegionLookUpView : SalesChannelLookUp.Properties.View = SalesChannelLookUpView
        TemplateOptionSet.Bounds = New Rectangle(8, 18, 580, 26)
        TemplateOptionSet.Items.Add(0, "Theo khách hàng") : TemplateOptionSet.Items.Add(1, "Theo mặt hàng") : TemplateOptionSet.Items.Add(2, "Bảng kê chi tiết")
        PrintCustomerCheck.Bounds = New Rectangle(10, 20, 110, 20)
        PrintCustomerCheck.Text = "Khách hàng"
        PrintContractCheck.Bounds = New Rectangle(125, 20, 110, 20)
        PrintContractCheck.Text = "Hợp đồng"
        PrintProductGroupCheck.Bounds = New Rectangle(240, 20, 110, 20)
        PrintProductGroupCheck.Text = "Nhóm hàng"
        PrintSalesStaffCheck.Bounds = New Rectangle(355, 20, 110, 20)
        PrintSalesStaffCheck.Text = "NV bán"
        PrintRegionCheck.Bounds = New Rectangle(470, 20, 110, 20)
        PrintRegionCheck.Text = "Vùng"
        PrintSalesChannelCheck.Bounds = New Rectangle(10, 44, 110, 20)
        PrintSalesChannelCheck.Text = "Kênh bán"
        PrintProjectCheck.Bounds = New Rectangle(125, 44, 110, 20)
        PrintProjectCheck.Text = "Công trình"
        PeriodGroupBox.Controls.AddRange(New Control() {MonthLabel, MonthEditor, FromDateLabel, FromDateEditor, ToDateLabel, ToDateEditor, PrintDateLabel, PrintDateEditor, RevenueLedgerLabel, RevenueAccountEditor, DebitAccountLabel, DebitAccountEditor, CustomerCodeLabel, CustomerLookUp, PrintAllCustomersCheck, ContractLabel, ContractLookUp, PrintAllContractsCheck, VoucherLabel, VoucherLookUp, PrintAllVouchersCheck, CustomerGroupLabel, CustomerGroupLookUp, PrintAllCustomerGroupsCheck, ProductGroupLabel, ProductGroupLookUp, PrintAllProductGroupsCheck, SalesStaffLabel, SalesStaffLookUp, PrintAllSalesStaffCheck, RegionLabel, RegionLookUp, PrintAllRegionsCheck, SalesChannelLabel, SalesChannelLookUp, PrintAllSalesChannelsCheck})
        PrintOptionsGroupBox.Controls.AddRange(New Control() {TemplateOptionSet})
        AccountGroupBox.Controls.AddRange(New Control() {PrintCustomerCheck, PrintContractCheck, PrintProductGroupCheck, PrintSalesStaffCheck, PrintRegionCheck, PrintSalesChannelCheck, PrintProjectCheck})
        ClientSize = New Size(624, 484)
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Text = "Báo cáo doanh thu"
        Controls.AddRange(New Control() {TitleLabel, PeriodGroupBox, PrintOptionsGroupBox, AccountGroupBox, ProgressBar, HelpButton, ListAllButton, OkButton, ExitButton})
        Name = "RevenueReportForm"
        ResumeLayout(False)
        PerformLayout()
    End Sub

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

    Friend WithEvents FromDateEditor As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents MonthEditor As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ToDateLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents FromDateLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TitleLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents MonthLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ToDateEditor As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents PrintDateEditor As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents PrintDateLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents PeriodGroupBox As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents PrintOptionsGroupBox As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents TemplateOptionSet As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Friend WithEvents CustomerCodeLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ContractLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents HelpButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ListAllButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents RevenueLedgerLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ContractLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents ContractLookUpView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents CustomerLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents CustomerLookUpView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RevenueAccountEditor As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents VoucherLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents VoucherLookUpView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents VoucherLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents PrintAllVouchersCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PrintAllContractsCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PrintAllCustomersCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PrintAllSalesStaffCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PrintAllRegionsCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PrintAllSalesChannelsCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PrintAllProductGroupsCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ProductGroupLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents ProductGroupLookUpView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ProductGroupLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents SalesStaffLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents SalesStaffLookUpView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents SalesStaffLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents RegionLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents RegionLookUpView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RegionLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents SalesChannelLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents SalesChannelLookUpView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents SalesChannelLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents DebitAccountEditor As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents DebitAccountLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents AccountGroupBox As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents PrintSalesStaffCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PrintRegionCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PrintSalesChannelCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PrintProjectCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PrintContractCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PrintProductGroupCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PrintCustomerCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PrintAllCustomerGroupsCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CustomerGroupLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents CustomerGroupLookUpView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents CustomerGroupLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
End Class
