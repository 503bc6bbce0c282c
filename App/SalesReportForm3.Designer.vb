Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SalesReportForm3
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        TitleLabel = New UltraLabel()
        PeriodGroupBox = New UltraGroupBox()
        OptionsGroupBox = New UltraGroupBox()
        PrintInfoGroupBox = New UltraGroupBox()
        ProgressBar = New ProgressBarControl()
        HelpButton = New SimpleButton()
        ListAllButton = New SimpleButton()
        OkButton = New SimpleButton()
        ExitButton = New SimpleButton()
        MonthLabel = New UltraLabel()
        MonthComboEditor = New UltraComboEditor()
        FromDateLabel = New UltraLabel()
        FromDateEditor = New UltraDateTimeEditor()
        ToDateLabel = New UltraLabel()
        ToDateEditor = New UltraDateTimeEditor()
        PrintDateLabel = New UltraLabel()
        PrintDateEditor = New UltraDateTimeEditor()
        RevenueListLabel = New UltraLabel()
        RevenueListCombo = New UltraComboEditor()
        ContractLabel = New UltraLabel()
        ContractLookUp = New GridLookUpEdit()
        PrintAllContractsCheck = New CheckEdit()
        CustomerCodeLabel = New UltraLabel()
        CustomerLookUp = New GridLookUpEdit()
        PrintAllCustomersCheck = New CheckEdit()
        DocumentLabel = New UltraLabel()
        DocumentLookUp = New GridLookUpEdit()
        PrintAllDocumentsCheck = New CheckEdit()
        GoodsGroupLabel = New UltraLabel()
        GoodsGroupLookUp = New GridLookUpEdit()
        PrintAllGoodsGroupsCheck = New CheckEdit()
        SalespersonLabel = New UltraLabel()
        SalespersonLookUp = New GridLookUpEdit()
        PrintAllSalespeopleCheck = New CheckEdit()
        RegionLabel = New UltraLabel()
        RegionLookUp = New GridLookUpEdit()
        PrintAllRegionsCheck = New CheckEdit()
        OutletLabel = New UltraLabel()
        OutletLookUp = New GridLookUpEdit()
        PrintAllOutletsCheck = New CheckEdit()
        DistributorLabel = New UltraLabel()
        DistributorLookUp = New GridLookUpEdit()
        PrintAllDistributorsCheck = New CheckEdit()
        ContractLookUpView = New GridView()
        CustomerLookUpView = New GridView()
        DocumentLookUpView = New GridView()
        GoodsGroupLookUpView = New GridView()
        SalespersonLookUpView = New GridView()
        RegionLookUpView = New GridView()
        OutletLookUpView = New GridView()
        DistributorLookUpView = New GridView()
        TemplateOptionSet = New UltraOptionSet()
        PrintCustomerCheck = New CheckEdit()
        PrintContractCheck = New CheckEdit()
        PrintGoodsGroupCheck = New CheckEdit()
        PrintSalespersonCheck = New CheckEdit()
        PrintRegionCheck = New CheckEdit()
        PrintOutletCheck = New CheckEdit()
        PrintProjectCheck = New CheckEdit()
        PrintLoCheck = New CheckEdit()
        SuspendLayout()
        TitleLabel.Bounds = New Rectangle(12, 8, 600, 22)
        TitleLabel.Text = "DOANH SỐ BÁN HÀNG THEO HỢP ĐỒNG"
        TitleLabel.Font = New Font("Tahoma", 11!, FontStyle.Bold)
        PeriodGroupBox.Bounds = New Rectangle(12, 34, 600, 252)
        PeriodGroupBox.Text = "Điều kiện lọc"
        OptionsGroupBox.Bounds = New Rectangle(12, 292, 600, 50)
        OptionsGroupBox.Text = "Mẫu in"
        PrintInfoGroupBox.Bounds = New Rectangle(12, 348, 600, 72)
        PrintInfoGroupBox.Text = "Thông tin in"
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
        MonthComboEditor.Bounds = New Rectangle(90, 22, 60, 21)
        FromDateLabel.Bounds = New Rectangle(170, 24, 55, 20)
        FromDateLabel.Text = "Từ ngày"
        FromDateEditor.Bounds = New Rectangle(230, 22, 100, 21)
        ToDateLabel.Bounds = New Rectangle(345, 24, 60, 20)
        ToDateLabel.Text = "Đến ngày"
        ToDateEditor.Bounds = New Rectangle(410, 22, 100, 21)
        PrintDateLabel.Bounds = New Rectangle(10, 52, 75, 20)
        PrintDateLabel.Text = "Ngày in"
        PrintDateEditor.Bounds = New Rectangle(90, 50, 100, 21)
        RevenueListLabel.Bounds = New Rectangle(210, 52, 115, 20)
        RevenueListLabel.Text = "TK doanh thu"
        RevenueListCombo.Bounds = New Rectangle(330, 50, 180, 21)
        ContractLabel.Bounds = New Rectangle(10, 80, 75, 20)
        ContractLabel.Text = "Hợp đồng"
        ContractLookUp.Bounds = New Rectangle(90, 78, 180, 21)
        PrintAllContractsCheck.Bounds = New Rectangle(280, 78, 60, 21)
        PrintAllContractsCheck.Text = "Tất cả"
        CustomerCodeLabel.Bounds = New Rectangle(10, 108, 75, 20)
        CustomerCodeLabel.Text = "Khách hàng"
        CustomerLookUp.Bounds = New Rectangle(90, 106, 180, 21)
        PrintAllCustomersCheck.Bounds = New Rectangle(280, 106, 60, 21)
        PrintAllCustomersCheck.Text = "Tất cả"
        DocumentLabel.Bounds = New Rectangle(10, 136, 75, 20)
        DocumentLabel.Text = "Chứng từ"
        DocumentLookUp.Bounds = New Rectangle(90, 134, 180, 21)
        PrintAllDocumentsCheck.Bounds = New Rectangle(280, 134, 60, 21)
        PrintAllDocumentsCheck.Text = "Tất cả"
        GoodsGroupLabel.Bounds = New Rectangle(10, 164, 75, 20)
        GoodsGroupLabel.Text = "Nhóm hàng"
        GoodsGroupLookUp.Bounds = New Rectangle(90, 162, 180, 21)
        PrintAllGoodsGroupsCheck.Bounds = New Rectangle(280, 162, 60, 21)
        PrintAllGoodsGroupsCheck.Text = "Tất cả"
        SalespersonLabel.Bounds = New Rectangle(10, 192, 75, 20)
        SalespersonLabel.Text = "NV bán"
        SalespersonLookUp.Bounds = New Rectangle(90, 190, 180, 21)
        PrintAllSalespeopleCheck.Bounds = New Rectangle(280, 190, 60, 21)
        PrintAllSalespeopleCheck.Text = "Tất cả"
        RegionLabel.Bounds = New Rectangle(345, 80, 70, 20)
        RegionLabel.Text = "Vùng"
        RegionLookUp.Bounds = New Rectangle(420, 78, 110, 21)
        PrintAllRegionsCheck.Bounds = New Rectangle(535, 78, 60, 21)
        PrintAllRegionsCheck.Text = "Tất cả"
        OutletLabel.Bounds = New Rectangle(345, 108, 70, 20)
        OutletLabel.Text = "Điểm bán"
        OutletLookUp.Bounds = New Rectangle(420, 106, 110, 21)
        PrintAllOutletsCheck.Bounds = New Rectangle(535, 106, 60, 21)
        PrintAllOutletsCheck.Text = "Tất cả"
        DistributorLabel.Bounds = New Rectangle(345, 136, 70, 20)
        DistributorLabel.Text = "Nhà PP"
        DistributorLookUp.Bounds = New Rectangle(420, 134, 110, 21)
        PrintAllDistributorsCheck.Bounds = New Rectangle(535, 134, 60, 21)
        PrintAllDistributorsCheck.Text = "Tất cả"
        ContractLookUp.Properties.View = ContractLookUpView : CustomerLookUp.Properties.View = CustomerLookUpView : DocumentLookUp.Properties.View = DocumentLookUpView : GoodsGroupLookUp.Properties.View = GoodsGroupLookUpView
        SalespersonLookUp.Properties.View = SalespersonLookUpView : RegionLookUp.Properties.View = RegionLookUpView : OutletLookUp.Properties.View = OutletLookUpView : DistributorLookUp.Properties.View = DistributorLookUpView
        TemplateOptionSet.Bounds = New Rectangle(8, 18, 580, 26)
        TemplateOptionSet.Items.Add(0, "Tổng hợp theo hợp đồng") : TemplateOptionSet.Items.Add(1, "Chi tiết theo hợp đồng")
        PrintCustomerCheck.Bounds = New Rectangle(10, 20, 110, 20)
        PrintCustomerCheck.Text = "Khách hàng"
        PrintContractCheck.Bounds = New Rectangle(125, 20, 110, 20)
        PrintContractCheck.Text = "Hợp đồng"
        PrintGoodsGroupCheck.Bounds = New Rectangle(240, 20, 110, 20)
        PrintGoodsGroupCheck.Text = "Mặt hàng"
        PrintSalespersonCheck.Bounds = New Rectangle(355, 20, 110, 20)
        PrintSalespersonCheck.Text = "NV bán"
        PrintRegionCheck.Bounds = New Rectangle(470, 20, 110, 20)
        PrintRegionCheck.Text = "Vùng"
        PrintOutletCheck.Bounds = New Rectangle(10, 44, 110, 20)
        PrintOutletCheck.Text = "Điểm bán"
        PrintProjectCheck.Bounds = New Rectangle(125, 44, 110, 20)
        PrintProjectCheck.Text = "Công trình"
        PrintLoCheck.Bounds = New Rectangle(240, 44, 110, 20)
        PrintLoCheck.Text = "Lô hàng"
        PeriodGroupBox.Controls.AddRange(New Control() {MonthLabel, MonthComboEditor, FromDateLabel, FromDateEditor, ToDateLabel, ToDateEditor, PrintDateLabel, PrintDateEditor, RevenueListLabel, RevenueListCombo, ContractLabel, ContractLookUp, PrintAllContractsCheck, CustomerCodeLabel, CustomerLookUp, PrintAllCustomersCheck, DocumentLabel, DocumentLookUp, PrintAllDocumentsCheck, GoodsGroupLabel, GoodsGroupLookUp, PrintAllGoodsGroupsCheck, SalespersonLabel, SalespersonLookUp, PrintAllSalespeopleCheck, RegionLabel, RegionLookUp, PrintAllRegionsCheck, OutletLabel, OutletLookUp, PrintAllOutletsCheck, DistributorLabel, DistributorLookUp, PrintAllDistributorsCheck})
        OptionsGroupBox.Controls.AddRange(New Control() {TemplateOptionSet})
        PrintInfoGroupBox.Controls.AddRange(New Control() {PrintCustomerCheck, PrintContractCheck, PrintGoodsGroupCheck, PrintSalespersonCheck, PrintRegionCheck, PrintOutletCheck, PrintProjectCheck, PrintLoCheck})
        ClientSize = New Size(624, 484)
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Text = "Doanh số bán hàng theo hợp đồng"
        Controls.AddRange(New Control() {TitleLabel, PeriodGroupBox, OptionsGroupBox, PrintInfoGroupBox, ProgressBar, HelpButton, ListAllButton, OkButton, ExitButton})
        Name = "SalesReportForm3"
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
    Friend WithEvents MonthComboEditor As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ToDateLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents FromDateLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TitleLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents MonthLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ToDateEditor As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents PrintDateEditor As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents PrintDateLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents PeriodGroupBox As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents OptionsGroupBox As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents TemplateOptionSet As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Friend WithEvents CustomerCodeLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ContractLabel As Infragistics.Win.Misc.UltraLabel
    Friend Shadows WithEvents HelpButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ListAllButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents RevenueListLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ContractLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents ContractLookUpView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents CustomerLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents CustomerLookUpView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RevenueListCombo As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents DocumentLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents DocumentLookUpView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents DocumentLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents PrintAllDocumentsCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PrintAllContractsCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PrintAllCustomersCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PrintAllSalespeopleCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PrintAllRegionsCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PrintAllOutletsCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PrintAllGoodsGroupsCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GoodsGroupLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents GoodsGroupLookUpView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GoodsGroupLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents SalespersonLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents SalespersonLookUpView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents SalespersonLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents RegionLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents RegionLookUpView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RegionLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents OutletLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents OutletLookUpView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents OutletLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents PrintInfoGroupBox As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents PrintSalespersonCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PrintRegionCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PrintOutletCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PrintProjectCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PrintContractCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PrintGoodsGroupCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PrintCustomerCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PrintAllDistributorsCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents DistributorLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents DistributorLookUpView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents DistributorLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents PrintLoCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
End Class
