<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MonthlySalesReportForm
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
    Friend WithEvents OptionsGroupBox As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents TemplateOptionSet As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Friend WithEvents CustomerCodeLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ContractNumberLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ListAllButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents RevenueListLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ContractNumberLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents ContractNumberView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents CustomerLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents CustomerView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RevenueListEditor As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents VoucherLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents VoucherView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents VoucherLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents PrintAllVouchersCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PrintAllContractsCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PrintAllCustomersCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PrintAllRegionsCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PrintAllOutletsCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PrintAllProductGroupsCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ProductGroupLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents ProductGroupView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ProductGroupLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents RegionLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents RegionView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RegionLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents OutletLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents OutletView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents OutletLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents PrintAllDistributorsCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents DistributorLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents DistributorView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents DistributorLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents PrintAllSalesStaffCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SalesStaffLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents SalesStaffView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents SalesStaffLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents SortLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents SortEditor As DevExpress.XtraEditors.TextEdit
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.FromDateEditor = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.MonthEditor = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.ToDateLabel = New Infragistics.Win.Misc.UltraLabel()
        Me.FromDateLabel = New Infragistics.Win.Misc.UltraLabel()
        Me.TitleLabel = New Infragistics.Win.Misc.UltraLabel()
        Me.MonthLabel = New Infragistics.Win.Misc.UltraLabel()
        Me.ToDateEditor = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.PrintDateEditor = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.PrintDateLabel = New Infragistics.Win.Misc.UltraLabel()
        Me.PeriodGroupBox = New Infragistics.Win.Misc.UltraGroupBox()
        Me.OptionsGroupBox = New Infragistics.Win.Misc.UltraGroupBox()
        Me.TemplateOptionSet = New Infragistics.Win.UltraWinEditors.UltraOptionSet()
        Me.CustomerCodeLabel = New Infragistics.Win.Misc.UltraLabel()
        Me.ContractNumberLabel = New Infragistics.Win.Misc.UltraLabel()
        Me.ListAllButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ExitButton = New DevExpress.XtraEditors.SimpleButton()
        Me.OkButton = New DevExpress.XtraEditors.SimpleButton()
        Me.RevenueListLabel = New Infragistics.Win.Misc.UltraLabel()
        Me.ContractNumberLookup = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.ContractNumberView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.CustomerLookup = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.CustomerView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.RevenueListEditor = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.VoucherLookup = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.VoucherView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.VoucherLabel = New Infragistics.Win.Misc.UltraLabel()
        Me.PrintAllVouchersCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.PrintAllContractsCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.PrintAllCustomersCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.PrintAllRegionsCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.PrintAllOutletsCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.PrintAllProductGroupsCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.ProductGroupLookup = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.ProductGroupView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ProductGroupLabel = New Infragistics.Win.Misc.UltraLabel()
        Me.RegionLookup = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.RegionView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.RegionLabel = New Infragistics.Win.Misc.UltraLabel()
        Me.OutletLookup = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.OutletView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.OutletLabel = New Infragistics.Win.Misc.UltraLabel()
        Me.PrintAllDistributorsCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.DistributorLookup = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.DistributorView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.DistributorLabel = New Infragistics.Win.Misc.UltraLabel()
        Me.PrintAllSalesStaffCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.SalesStaffLookup = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.SalesStaffView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.SalesStaffLabel = New Infragistics.Win.Misc.UltraLabel()
        Me.ProgressBar = New DevExpress.XtraEditors.ProgressBarControl()
        Me.SortLabel = New Infragistics.Win.Misc.UltraLabel()
        Me.SortEditor = New DevExpress.XtraEditors.TextEdit()
        Me.SuspendLayout()
        '
        'TitleLabel
        '
        Me.TitleLabel.Location = New Point(12, 10)
        Me.TitleLabel.Name = "TitleLabel"
        Me.TitleLabel.Size = New Size(600, 18)
        Me.TitleLabel.Text = "BẢNG KÊ DOANH THU THEO HỢP ĐỒNG"
        '
        'PeriodGroupBox
        '
        Me.PeriodGroupBox.Controls.Add(Me.MonthLabel)
        Me.PeriodGroupBox.Controls.Add(Me.MonthEditor)
        Me.PeriodGroupBox.Controls.Add(Me.FromDateLabel)
        Me.PeriodGroupBox.Controls.Add(Me.FromDateEditor)
        Me.PeriodGroupBox.Controls.Add(Me.ToDateLabel)
        Me.PeriodGroupBox.Controls.Add(Me.ToDateEditor)
        Me.PeriodGroupBox.Controls.Add(Me.PrintDateLabel)
        Me.PeriodGroupBox.Controls.Add(Me.PrintDateEditor)
        Me.PeriodGroupBox.Location = New Point(12, 36)
        Me.PeriodGroupBox.Name = "PeriodGroupBox"
        Me.PeriodGroupBox.Size = New Size(736, 90)
        Me.PeriodGroupBox.TabIndex = 1
        Me.PeriodGroupBox.Text = "Thời gian"
        '
        'MonthLabel
        '
        Me.MonthLabel.Location = New Point(12, 26)
        Me.MonthLabel.Name = "MonthLabel"
        Me.MonthLabel.Size = New Size(60, 16)
        Me.MonthLabel.Text = "Tháng"
        '
        'MonthEditor
        '
        Me.MonthEditor.Location = New Point(80, 23)
        Me.MonthEditor.Name = "MonthEditor"
        Me.MonthEditor.Size = New Size(70, 20)
        Me.MonthEditor.TabIndex = 1
        Me.MonthEditor.Items.AddRange(Enumerable.Range(1, 12).Select(Function(m) New Infragistics.Win.ValueListItem(m, CStr(m))).ToArray())
        '
        'FromDateLabel
        '
        Me.FromDateLabel.Location = New Point(170, 26)
        Me.FromDateLabel.Name = "FromDateLabel"
        Me.FromDateLabel.Size = New Size(60, 16)
        Me.FromDateLabel.Text = "Từ ngày"
        '
        'FromDateEditor
        '
        Me.FromDateEditor.Location = New Point(236, 23)
        Me.FromDateEditor.Name = "FromDateEditor"
        Me.FromDateEditor.Size = New Size(110, 20)
        Me.FromDateEditor.TabIndex = 3
        '
        'ToDateLabel
        '
        Me.ToDateLabel.Location = New Point(366, 26)
        Me.ToDateLabel.Name = "ToDateLabel"
        Me.ToDateLabel.Size = New Size(60, 16)
        Me.ToDateLabel.Text = "Đến ngày"
        '
        'ToDateEditor
        '
        Me.ToDateEditor.Location = New Point(432, 23)
        Me.ToDateEditor.Name = "ToDateEditor"
        Me.ToDateEditor.Size = New Size(110, 20)
        Me.ToDateEditor.TabIndex = 5
        '
        'PrintDateLabel
        '
        Me.PrintDateLabel.Location = New Point(12, 58)
        Me.PrintDateLabel.Name = "PrintDateLabel"
        Me.PrintDateLabel.Size = New Size(60, 16)
        Me.PrintDateLabel.Text = "Ngày in"
        '
        'PrintDateEditor
        '
        Me.PrintDateEditor.Location = New Point(80, 55)
        Me.PrintDateEditor.Name = "PrintDateEditor"
        Me.PrintDateEditor.Size = New Size(110, 20)
        Me.PrintDateEditor.TabIndex = 7
        '
        'OptionsGroupBox
        '
        Me.OptionsGroupBox.Controls.Add(Me.ContractNumberLabel)
        Me.OptionsGroupBox.Controls.Add(Me.ContractNumberLookup)
        Me.OptionsGroupBox.Controls.Add(Me.PrintAllContractsCheck)
        Me.OptionsGroupBox.Controls.Add(Me.CustomerCodeLabel)
        Me.OptionsGroupBox.Controls.Add(Me.CustomerLookup)
        Me.OptionsGroupBox.Controls.Add(Me.PrintAllCustomersCheck)
        Me.OptionsGroupBox.Controls.Add(Me.RevenueListLabel)
        Me.OptionsGroupBox.Controls.Add(Me.RevenueListEditor)
        Me.OptionsGroupBox.Controls.Add(Me.VoucherLabel)
        Me.OptionsGroupBox.Controls.Add(Me.VoucherLookup)
        Me.OptionsGroupBox.Controls.Add(Me.PrintAllVouchersCheck)
        Me.OptionsGroupBox.Controls.Add(Me.ProductGroupLabel)
        Me.OptionsGroupBox.Controls.Add(Me.ProductGroupLookup)
        Me.OptionsGroupBox.Controls.Add(Me.PrintAllProductGroupsCheck)
        Me.OptionsGroupBox.Controls.Add(Me.RegionLabel)
        Me.OptionsGroupBox.Controls.Add(Me.RegionLookup)
        Me.OptionsGroupBox.Controls.Add(Me.PrintAllRegionsCheck)
        Me.OptionsGroupBox.Controls.Add(Me.OutletLabel)
        Me.OptionsGroupBox.Controls.Add(Me.OutletLookup)
        Me.OptionsGroupBox.Controls.Add(Me.PrintAllOutletsCheck)
        Me.OptionsGroupBox.Controls.Add(Me.DistributorLabel)
        Me.OptionsGroupBox.Controls.Add(Me.DistributorLookup)
        Me.OptionsGroupBox.Controls.Add(Me.PrintAllDistributorsCheck)
        Me.OptionsGroupBox.Controls.Add(Me.SalesStaffLabel)
        Me.OptionsGroupBox.Controls.Add(Me.SalesStaffLookup)
        Me.OptionsGroupBox.Controls.Add(Me.PrintAllSalesStaffCheck)
        Me.OptionsGroupBox.Controls.Add(Me.SortLabel)
        Me.OptionsGroupBox.Controls.Add(Me.SortEditor)
        Me.OptionsGroupBox.Controls.Add(Me.TemplateOptionSet)
        Me.OptionsGroupBox.Location = New Point(12, 132)
        Me.OptionsGroupBox.Name = "OptionsGroupBox"
        Me.OptionsGroupBox.Size = New Size(736, 360)
        Me.OptionsGroupBox.TabIndex = 2
        Me.OptionsGroupBox.Text = "Điều kiện lọc"
        '
        'ContractNumberLabel
        '
        Me.ContractNumberLabel.Location = New Point(12, 29)
        Me.ContractNumberLabel.Name = "ContractNumberLabel"
        Me.ContractNumberLabel.Size = New Size(110, 16)
        Me.ContractNumberLabel.Text = "Số hợp đồng"
        '
        'ContractNumberLookup
        '
        Me.ContractNumberLookup.Location = New Point(130, 26)
        Me.ContractNumberLookup.Name = "ContractNumberLookup"
        Me.ContractNumberLookup.Size = New Size(300, 20)
        Me.ContractNumberLookup.TabIndex = 1
        Me.ContractNumberLookup.Properties.View = Me.ContractNumberView
        '
        'ContractNumberView
        '
        Me.ContractNumberView.Name = "ContractNumberView"
        Me.ContractNumberView.Columns.Add(New DevExpress.XtraGrid.Columns.GridColumn() With {.FieldName = "SO_HOP_DONG", .Caption = "Số hợp đồng", .VisibleIndex = 0})
        '
        'PrintAllContractsCheck
        '
        Me.PrintAllContractsCheck.Location = New Point(440, 27)
        Me.PrintAllContractsCheck.Name = "PrintAllContractsCheck"
        Me.PrintAllContractsCheck.Size = New Size(120, 19)
        Me.PrintAllContractsCheck.TabIndex = 2
        Me.PrintAllContractsCheck.Text = "In tất cả"
        '
        'CustomerCodeLabel
        '
        Me.CustomerCodeLabel.Location = New Point(12, 59)
        Me.CustomerCodeLabel.Name = "CustomerCodeLabel"
        Me.CustomerCodeLabel.Size = New Size(110, 16)
        Me.CustomerCodeLabel.Text = "Mã khách hàng"
        '
        'CustomerLookup
        '
        Me.CustomerLookup.Location = New Point(130, 56)
        Me.CustomerLookup.Name = "CustomerLookup"
        Me.CustomerLookup.Size = New Size(300, 20)
        Me.CustomerLookup.TabIndex = 4
        Me.CustomerLookup.Properties.View = Me.CustomerView
        '
        'CustomerView
        '
        Me.CustomerView.Name = "CustomerView"
        Me.CustomerView.Columns.Add(New DevExpress.XtraGrid.Columns.GridColumn() With {.FieldName = "MA_DT", .Caption = "Mã khách hàng", .VisibleIndex = 0})
        '
        'PrintAllCustomersCheck
        '
        Me.PrintAllCustomersCheck.Location = New Point(440, 57)
        Me.PrintAllCustomersCheck.Name = "PrintAllCustomersCheck"
        Me.PrintAllCustomersCheck.Size = New Size(120, 19)
        Me.PrintAllCustomersCheck.TabIndex = 5
        Me.PrintAllCustomersCheck.Text = "In tất cả"
        '
        'RevenueListLabel
        '
        Me.RevenueListLabel.Location = New Point(12, 89)
        Me.RevenueListLabel.Name = "RevenueListLabel"
        Me.RevenueListLabel.Size = New Size(110, 16)
        Me.RevenueListLabel.Text = "TK doanh thu"
        '
        'RevenueListEditor
        '
        Me.RevenueListEditor.Location = New Point(130, 86)
        Me.RevenueListEditor.Name = "RevenueListEditor"
        Me.RevenueListEditor.Size = New Size(300, 20)
        Me.RevenueListEditor.TabIndex = 7
        '
        'VoucherLabel
        '
        Me.VoucherLabel.Location = New Point(12, 119)
        Me.VoucherLabel.Name = "VoucherLabel"
        Me.VoucherLabel.Size = New Size(110, 16)
        Me.VoucherLabel.Text = "Loại chứng từ"
        '
        'VoucherLookup
        '
        Me.VoucherLookup.Location = New Point(130, 116)
        Me.VoucherLookup.Name = "VoucherLookup"
        Me.VoucherLookup.Size = New Size(300, 20)
        Me.VoucherLookup.TabIndex = 9
        Me.VoucherLookup.Properties.View = Me.VoucherView
        '
        'VoucherView
        '
        Me.VoucherView.Name = "VoucherView"
        Me.VoucherView.Columns.Add(New DevExpress.XtraGrid.Columns.GridColumn() With {.FieldName = "MA_CT", .Caption = "Loại chứng từ", .VisibleIndex = 0})
        '
        'PrintAllVouchersCheck
        '
        Me.PrintAllVouchersCheck.Location = New Point(440, 117)
        Me.PrintAllVouchersCheck.Name = "PrintAllVouchersCheck"
        Me.PrintAllVouchersCheck.Size = New Size(120, 19)
        Me.PrintAllVouchersCheck.TabIndex = 10
        Me.PrintAllVouchersCheck.Text = "In tất cả"
        '
        'ProductGroupLabel
        '
        Me.ProductGroupLabel.Location = New Point(12, 149)
        Me.ProductGroupLabel.Name = "ProductGroupLabel"
        Me.ProductGroupLabel.Size = New Size(110, 16)
        Me.ProductGroupLabel.Text = "Nhóm hàng"
        '
        'ProductGroupLookup
        '
        Me.ProductGroupLookup.Location = New Point(130, 146)
        Me.ProductGroupLookup.Name = "ProductGroupLookup"
        Me.ProductGroupLookup.Size = New Size(300, 20)
        Me.ProductGroupLookup.TabIndex = 12
        Me.ProductGroupLookup.Properties.View = Me.ProductGroupView
        '
        'ProductGroupView
        '
        Me.ProductGroupView.Name = "ProductGroupView"
        '
        'PrintAllProductGroupsCheck
        '
        Me.PrintAllProductGroupsCheck.Location = New Point(440, 147)
        Me.PrintAllProductGroupsCheck.Name = "PrintAllProductGroupsCheck"
        Me.PrintAllProductGroupsCheck.Size = New Size(120, 19)
        Me.PrintAllProductGroupsCheck.TabIndex = 13
        Me.PrintAllProductGroupsCheck.Text = "In tất cả"
        '
        'RegionLabel
        '
        Me.RegionLabel.Location = New Point(12, 179)
        Me.RegionLabel.Name = "RegionLabel"
        Me.RegionLabel.Size = New Size(110, 16)
        Me.RegionLabel.Text = "Vùng"
        '
        'RegionLookup
        '
        Me.RegionLookup.Location = New Point(130, 176)
        Me.RegionLookup.Name = "RegionLookup"
        Me.RegionLookup.Size = New Size(300, 20)
        Me.RegionLookup.TabIndex = 15
        Me.RegionLookup.Properties.View = Me.RegionView
        '
        'RegionView
        '
        Me.RegionView.Name = "RegionView"
        '
        'PrintAllRegionsCheck
        '
        Me.PrintAllRegionsCheck.Location = New Point(440, 177)
        Me.PrintAllRegionsCheck.Name = "PrintAllRegionsCheck"
        Me.PrintAllRegionsCheck.Size = New Size(120, 19)
        Me.PrintAllRegionsCheck.TabIndex = 16
        Me.PrintAllRegionsCheck.Text = "In tất cả"
        '
        'OutletLabel
        '
        Me.OutletLabel.Location = New Point(12, 209)
        Me.OutletLabel.Name = "OutletLabel"
        Me.OutletLabel.Size = New Size(110, 16)
        Me.OutletLabel.Text = "Điểm tiếp thị"
        '
        'OutletLookup
        '
        Me.OutletLookup.Location = New Point(130, 206)
        Me.OutletLookup.Name = "OutletLookup"
        Me.OutletLookup.Size = New Size(300, 20)
        Me.OutletLookup.TabIndex = 18
        Me.OutletLookup.Properties.View = Me.OutletView
        '
        'OutletView
        '
        Me.OutletView.Name = "OutletView"
        '
        'PrintAllOutletsCheck
        '
        Me.PrintAllOutletsCheck.Location = New Point(440, 207)
        Me.PrintAllOutletsCheck.Name = "PrintAllOutletsCheck"
        Me.PrintAllOutletsCheck.Size = New Size(120, 19)
        Me.PrintAllOutletsCheck.TabIndex = 19
        Me.PrintAllOutletsCheck.Text = "In tất cả"
        '
        'DistributorLabel
        '
        Me.DistributorLabel.Location = New Point(12, 239)
        Me.DistributorLabel.Name = "DistributorLabel"
        Me.DistributorLabel.Size = New Size(110, 16)
        Me.DistributorLabel.Text = "Nhà phân phối"
        '
        'DistributorLookup
        '
        Me.DistributorLookup.Location = New Point(130, 236)
        Me.DistributorLookup.Name = "DistributorLookup"
        Me.DistributorLookup.Size = New Size(300, 20)
        Me.DistributorLookup.TabIndex = 21
        Me.DistributorLookup.Properties.View = Me.DistributorView
        '
        'DistributorView
        '
        Me.DistributorView.Name = "DistributorView"
        '
        'PrintAllDistributorsCheck
        '
        Me.PrintAllDistributorsCheck.Location = New Point(440, 237)
        Me.PrintAllDistributorsCheck.Name = "PrintAllDistributorsCheck"
        Me.PrintAllDistributorsCheck.Size = New Size(120, 19)
        Me.PrintAllDistributorsCheck.TabIndex = 22
        Me.PrintAllDistributorsCheck.Text = "In tất cả"
        '
        'SalesStaffLabel
        '
        Me.SalesStaffLabel.Location = New Point(12, 269)
        Me.SalesStaffLabel.Name = "SalesStaffLabel"
        Me.SalesStaffLabel.Size = New Size(110, 16)
        Me.SalesStaffLabel.Text = "Nhân viên bán"
        '
        'SalesStaffLookup
        '
        Me.SalesStaffLookup.Location = New Point(130, 266)
        Me.SalesStaffLookup.Name = "SalesStaffLookup"
        Me.SalesStaffLookup.Size = New Size(300, 20)
        Me.SalesStaffLookup.TabIndex = 24
        Me.SalesStaffLookup.Properties.View = Me.SalesStaffView
        '
        'SalesStaffView
        '
        Me.SalesStaffView.Name = "SalesStaffView"
        '
        'PrintAllSalesStaffCheck
        '
        Me.PrintAllSalesStaffCheck.Location = New Point(440, 267)
        Me.PrintAllSalesStaffCheck.Name = "PrintAllSalesStaffCheck"
        Me.PrintAllSalesStaffCheck.Size = New Size(120, 19)
        Me.PrintAllSalesStaffCheck.TabIndex = 25
        Me.PrintAllSalesStaffCheck.Text = "In tất cả"
        '
        'SortLabel
        '
        Me.SortLabel.Location = New Point(12, 299)
        Me.SortLabel.Name = "SortLabel"
        Me.SortLabel.Size = New Size(110, 16)
        Me.SortLabel.Text = "Sắp xếp theo"
        '
        'SortEditor
        '
        Me.SortEditor.Location = New Point(130, 296)
        Me.SortEditor.Name = "SortEditor"
        Me.SortEditor.Size = New Size(300, 20)
        Me.SortEditor.TabIndex = 27
        '
        'TemplateOptionSet
        '
        Me.TemplateOptionSet.Location = New Point(130, 326)
        Me.TemplateOptionSet.Name = "TemplateOptionSet"
        Me.TemplateOptionSet.Size = New Size(430, 24)
        Me.TemplateOptionSet.TabIndex = 28
        Me.TemplateOptionSet.Items.Add(0, "Mẫu A4 dọc")
        Me.TemplateOptionSet.Items.Add(1, "Mẫu A4 ngang")
        '
        'ProgressBar
        '
        Me.ProgressBar.Location = New Point(12, 506)
        Me.ProgressBar.Name = "ProgressBar"
        Me.ProgressBar.Size = New Size(300, 20)
        Me.ProgressBar.TabIndex = 3
        '
        'OkButton
        '
        Me.OkButton.Location = New Point(400, 500)
        Me.OkButton.Name = "OkButton"
        Me.OkButton.Size = New Size(110, 28)
        Me.OkButton.TabIndex = 4
        Me.OkButton.Text = "Đồng ý"
        '
        'ListAllButton
        '
        Me.ListAllButton.Location = New Point(518, 500)
        Me.ListAllButton.Name = "ListAllButton"
        Me.ListAllButton.Size = New Size(110, 28)
        Me.ListAllButton.TabIndex = 5
        Me.ListAllButton.Text = "Liệt kê"
        '
        'ExitButton
        '
        Me.ExitButton.Location = New Point(636, 500)
        Me.ExitButton.Name = "ExitButton"
        Me.ExitButton.Size = New Size(110, 28)
        Me.ExitButton.TabIndex = 6
        Me.ExitButton.Text = "Thoát"
        '
        'MonthlySalesReportForm
        '
        Me.ClientSize = New Size(760, 600)
        Me.Controls.Add(Me.TitleLabel)
        Me.Controls.Add(Me.PeriodGroupBox)
        Me.Controls.Add(Me.OptionsGroupBox)
        Me.Controls.Add(Me.ProgressBar)
        Me.Controls.Add(Me.OkButton)
        Me.Controls.Add(Me.ListAllButton)
        Me.Controls.Add(Me.ExitButton)
        Me.KeyPreview = True
        Me.Name = "MonthlySalesReportForm"
        Me.Text = "Bảng kê doanh thu theo hợp đồng"
        Me.ResumeLayout(False)
    End Sub

End Class
