Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container()
        BarAndDockingController1 = New BarAndDockingController(components)
        BarManager = New BarManager(components)
        MainBar = New Bar()
        BarSubItemFile = New BarSubItem()
        PrintItem1 = New BarLargeButtonItem()
        PrintItem2 = New BarLargeButtonItem()
        BarLinkContainer = New BarLinkContainerItem()
        BarSubItemEdit = New BarSubItem()
        EditActionItem1 = New BarLargeButtonItem()
        EditActionItem2 = New BarLargeButtonItem()
        EditActionItem3 = New BarLargeButtonItem()
        EditActionItem4 = New BarLargeButtonItem()
        EditActionItem5 = New BarLargeButtonItem()
        EditActionItem6 = New BarLargeButtonItem()
        EditActionItem9 = New BarLargeButtonItem()
        BarSubItemView = New BarSubItem()
        ViewSingleItem = New BarLargeButtonItem()
        ViewMultiItem = New BarLargeButtonItem()
        ViewTotalItem = New BarLargeButtonItem()
        ViewDetailItem = New BarLargeButtonItem()
        BarSubItemReport = New BarSubItem()
        EditActionItem7 = New BarLargeButtonItem()
        BarSubItemTools = New BarSubItem()
        EditActionItem8 = New BarLargeButtonItem()
        TopDockControl = New BarDockControl()
        BottomDockControl = New BarDockControl()
        LeftDockControl = New BarDockControl()
        RightDockControl = New BarDockControl()
        HeaderGroup = New GroupControl()
        CategoryCaptionLabel = New LabelControl()
        CategoryText = New LabelControl()
        VoucherCodeCaptionLabel = New LabelControl()
        VoucherCodeText = New LabelControl()
        VoucherNoCaptionLabel = New LabelControl()
        VoucherNoText = New LabelControl()
        VoucherDateCaptionLabel = New LabelControl()
        VoucherDateText = New LabelControl()
        DescriptionCaptionLabel = New LabelControl()
        DescriptionText = New LabelControl()
        DebitAccountCaptionLabel = New LabelControl()
        DebitAccountLabel = New LabelControl()
        DebitPartnerCodeCaptionLabel = New LabelControl()
        DebitPartnerCodeText = New LabelControl()
        DebitPartnerNameLabel = New LabelControl()
        CreditAccountCaptionLabel = New LabelControl()
        CreditAccountLabel = New LabelControl()
        CreditPartnerCodeCaptionLabel = New LabelControl()
        CreditPartnerCodeLabel = New LabelControl()
        CreditPartnerNameLabel = New LabelControl()
        CustomerCodeCaptionLabel = New LabelControl()
        CustomerCodeLabel = New LabelControl()
        CustomerLabel = New LabelControl()
        CustomerNameLabel = New LabelControl()
        CompanyNameLabel = New LabelControl()
        ContractNumberCaptionLabel = New LabelControl()
        ContractNumberText = New LabelControl()
        ContractDateCaptionLabel = New LabelControl()
        ContractDateText = New LabelControl()
        ContractCodeLabel = New LabelControl()
        ContractContentLabel = New LabelControl()
        ContractNoCaptionLabel = New LabelControl()
        ContractNoText = New LabelControl()
        ContractSrCaptionLabel = New LabelControl()
        ContractSrText = New LabelControl()
        OrderNumberCaptionLabel = New LabelControl()
        OrderNumberLabel = New LabelControl()
        DebitMachineCaptionLabel = New LabelControl()
        DebitMachineCodeLabel = New LabelControl()
        PartnerCodeCaptionLabel = New LabelControl()
        PartnerCodeLabel = New LabelControl()
        ViewOtherVoucherButton = New SimpleButton()
        AddNewRowButton = New SimpleButton()
        SaveButton = New SimpleButton()
        ClearRowsButton = New SimpleButton()
        ShowAllColumnsButton = New SimpleButton()
        ChooseColumnsButton = New SimpleButton()
        MaxColumnButton = New SimpleButton()
        ExportButton = New SimpleButton()
        PrintPreviewButton = New SimpleButton()
        PrintAlwaysButton = New SimpleButton()
        ExitButton = New SimpleButton()
        LedgerGrid = New GridControl()
        LedgerGridView = New GridView()
        DetailGroup = New GroupControl()
        VndTotalLabel = New LabelControl()
        TotalVndText = New TextEdit()
        VndTaxLabel = New LabelControl()
        TotalVndTaxText = New TextEdit()
        VndDiscountLabel = New LabelControl()
        TotalDiscountVndText = New TextEdit()
        VndPaymentLabel = New LabelControl()
        TotalVndPaymentText = New TextEdit()
        UsdTotalLabel = New LabelControl()
        TotalUsdText = New TextEdit()
        UsdTaxLabel = New LabelControl()
        TotalUsdTaxText = New TextEdit()
        UsdDiscountLabel = New LabelControl()
        TotalDiscountUsdText = New TextEdit()
        UsdTotalPaymentLabel = New LabelControl()
        TotalUsdPaymentText = New TextEdit()
        DiscountButton = New SimpleButton()
        CalculatorResultLabel = New LabelControl()
        CalculatorResultText = New TextEdit()
        UpdateBatchButton = New SimpleButton()
        ToBravaliaButton = New SimpleButton()
        CloseWindowButton = New SimpleButton()
        SuspendLayout()
        '
        'BarAndDockingController1
        '
        '
        'BarManager
        '
        BarManager.Controller = BarAndDockingController1
        BarManager.DockControls.AddRange(New BarDockControl() {TopDockControl, BottomDockControl, LeftDockControl, RightDockControl})
        BarManager.Form = Me
        BarManager.Items.AddRange(New BarItem() {BarSubItemFile, BarSubItemEdit, BarSubItemView, BarSubItemReport, BarSubItemTools, BarLinkContainer, PrintItem1, PrintItem2, EditActionItem1, EditActionItem2, EditActionItem3, EditActionItem4, EditActionItem5, EditActionItem6, EditActionItem7, EditActionItem8, EditActionItem9, ViewSingleItem, ViewMultiItem, ViewTotalItem, ViewDetailItem})
        BarManager.Bars.AddRange(New Bar() {MainBar})
        BarManager.MainMenu = MainBar
        '
        'MainBar
        '
        MainBar.BarName = "MainBar"
        MainBar.Text = "Menu"
        MainBar.DockStyle = BarDockStyle.Top
        MainBar.AddItems(New BarItem() {BarSubItemFile, BarSubItemEdit, BarSubItemView, BarSubItemReport, BarSubItemTools})
        '
        'BarSubItemFile
        '
        BarSubItemFile.Caption = "Tệp"
        BarSubItemFile.AddItems(New BarItem() {PrintItem1, PrintItem2, BarLinkContainer})
        '
        'PrintItem1
        '
        PrintItem1.Caption = "Xem trước khi in"
        '
        'PrintItem2
        '
        PrintItem2.Caption = "In ngay"
        '
        'BarLinkContainer
        '
        BarLinkContainer.Caption = "Xuất"
        BarLinkContainer.AddItems(New BarItem() {EditActionItem9})
        '
        'BarSubItemEdit
        '
        BarSubItemEdit.Caption = "Sửa"
        BarSubItemEdit.AddItems(New BarItem() {EditActionItem1, EditActionItem2, EditActionItem3, EditActionItem4, EditActionItem5, EditActionItem6})
        '
        'EditActionItem1
        '
        EditActionItem1.Caption = "Thêm dòng"
        '
        'EditActionItem2
        '
        EditActionItem2.Caption = "Lưu"
        '
        'EditActionItem3
        '
        EditActionItem3.Caption = "Xoá chứng từ"
        '
        'EditActionItem4
        '
        EditActionItem4.Caption = "Xem chứng từ khác"
        '
        'EditActionItem5
        '
        EditActionItem5.Caption = "Chiết khấu"
        '
        'EditActionItem6
        '
        EditActionItem6.Caption = "Cập nhật lô"
        '
        'EditActionItem9
        '
        EditActionItem9.Caption = "Xuất Excel"
        '
        'BarSubItemView
        '
        BarSubItemView.Caption = "Xem"
        BarSubItemView.AddItems(New BarItem() {ViewSingleItem, ViewMultiItem, ViewTotalItem, ViewDetailItem})
        '
        'ViewSingleItem
        '
        ViewSingleItem.Caption = "Hiện các cột"
        '
        'ViewMultiItem
        '
        ViewMultiItem.Caption = "Chọn cột"
        '
        'ViewTotalItem
        '
        ViewTotalItem.Caption = "Rộng cột"
        '
        'ViewDetailItem
        '
        ViewDetailItem.Caption = "Tổng cộng"
        '
        'BarSubItemReport
        '
        BarSubItemReport.Caption = "Báo cáo"
        BarSubItemReport.AddItems(New BarItem() {EditActionItem7})
        '
        'EditActionItem7
        '
        EditActionItem7.Caption = "Chuyển số liệu"
        '
        'BarSubItemTools
        '
        BarSubItemTools.Caption = "Công cụ"
        BarSubItemTools.AddItems(New BarItem() {EditActionItem8})
        '
        'EditActionItem8
        '
        EditActionItem8.Caption = "Đóng cửa sổ"
        '
        'TopDockControl
        '
        TopDockControl.Dock = DockStyle.Top
        '
        'BottomDockControl
        '
        BottomDockControl.Dock = DockStyle.Bottom
        '
        'LeftDockControl
        '
        LeftDockControl.Dock = DockStyle.Left
        '
        'RightDockControl
        '
        RightDockControl.Dock = DockStyle.Right
        '
        'HeaderGroup
        '
        HeaderGroup.Bounds = New Rectangle(8, 32, 884, 190)
        HeaderGroup.Text = "Chứng từ"
        HeaderGroup.Controls.AddRange(New Control() {CategoryCaptionLabel, CategoryText, VoucherCodeCaptionLabel, VoucherCodeText, VoucherNoCaptionLabel, VoucherNoText, VoucherDateCaptionLabel, VoucherDateText, DescriptionCaptionLabel, DescriptionText, DebitAccountCaptionLabel, DebitAccountLabel, DebitPartnerCodeCaptionLabel, DebitPartnerCodeText, DebitPartnerNameLabel, CreditAccountCaptionLabel, CreditAccountLabel, CreditPartnerCodeCaptionLabel, CreditPartnerCodeLabel, CreditPartnerNameLabel, CustomerCodeCaptionLabel, CustomerCodeLabel, CustomerLabel, CustomerNameLabel, CompanyNameLabel, ContractNumberCaptionLabel, ContractNumberText, ContractDateCaptionLabel, ContractDateText, ContractCodeLabel, ContractContentLabel, ContractNoCaptionLabel, ContractNoText, ContractSrCaptionLabel, ContractSrText, OrderNumberCaptionLabel, OrderNumberLabel, DebitMachineCaptionLabel, DebitMachineCodeLabel, PartnerCodeCaptionLabel, PartnerCodeLabel, ViewOtherVoucherButton})
        '
        'CategoryCaptionLabel
        '
        CategoryCaptionLabel.Location = New Point(10, 24)
        CategoryCaptionLabel.Text = "Loại CT:"
        '
        'CategoryText
        '
        CategoryText.Location = New Point(90, 24)
        '
        'VoucherCodeCaptionLabel
        '
        VoucherCodeCaptionLabel.Location = New Point(300, 24)
        VoucherCodeCaptionLabel.Text = "Mã CT:"
        '
        'VoucherCodeText
        '
        VoucherCodeText.Location = New Point(380, 24)
        '
        'VoucherNoCaptionLabel
        '
        VoucherNoCaptionLabel.Location = New Point(590, 24)
        VoucherNoCaptionLabel.Text = "Số CT:"
        '
        'VoucherNoText
        '
        VoucherNoText.Location = New Point(670, 24)
        '
        'VoucherDateCaptionLabel
        '
        VoucherDateCaptionLabel.Location = New Point(10, 44)
        VoucherDateCaptionLabel.Text = "Ngày CT:"
        '
        'VoucherDateText
        '
        VoucherDateText.Location = New Point(90, 44)
        '
        'DescriptionCaptionLabel
        '
        DescriptionCaptionLabel.Location = New Point(300, 44)
        DescriptionCaptionLabel.Text = "Diễn giải:"
        '
        'DescriptionText
        '
        DescriptionText.Location = New Point(380, 44)
        '
        'DebitAccountCaptionLabel
        '
        DebitAccountCaptionLabel.Location = New Point(10, 64)
        DebitAccountCaptionLabel.Text = "TK nợ:"
        '
        'DebitAccountLabel
        '
        DebitAccountLabel.Location = New Point(90, 64)
        '
        'DebitPartnerCodeCaptionLabel
        '
        DebitPartnerCodeCaptionLabel.Location = New Point(300, 64)
        DebitPartnerCodeCaptionLabel.Text = "Đối tượng nợ:"
        '
        'DebitPartnerCodeText
        '
        DebitPartnerCodeText.Location = New Point(380, 64)
        '
        'DebitPartnerNameLabel
        '
        DebitPartnerNameLabel.Location = New Point(590, 64)
        '
        'CreditAccountCaptionLabel
        '
        CreditAccountCaptionLabel.Location = New Point(10, 84)
        CreditAccountCaptionLabel.Text = "TK có:"
        '
        'CreditAccountLabel
        '
        CreditAccountLabel.Location = New Point(90, 84)
        '
        'CreditPartnerCodeCaptionLabel
        '
        CreditPartnerCodeCaptionLabel.Location = New Point(300, 84)
        CreditPartnerCodeCaptionLabel.Text = "Đối tượng có:"
        '
        'CreditPartnerCodeLabel
        '
        CreditPartnerCodeLabel.Location = New Point(380, 84)
        '
        'CreditPartnerNameLabel
        '
        CreditPartnerNameLabel.Location = New Point(590, 84)
        '
        'CustomerCodeCaptionLabel
        '
        CustomerCodeCaptionLabel.Location = New Point(10, 104)
        CustomerCodeCaptionLabel.Text = "Mã KH:"
        '
        'CustomerCodeLabel
        '
        CustomerCodeLabel.Location = New Point(90, 104)
        '
        'CustomerLabel
        '
        CustomerLabel.Location = New Point(300, 104)
        CustomerLabel.Text = "Khách hàng:"
        '
        'CustomerNameLabel
        '
        CustomerNameLabel.Location = New Point(380, 104)
        '
        'CompanyNameLabel
        '
        CompanyNameLabel.Location = New Point(590, 104)
        '
        'ContractNumberCaptionLabel
        '
        ContractNumberCaptionLabel.Location = New Point(10, 124)
        ContractNumberCaptionLabel.Text = "Số hợp đồng:"
        '
        'ContractNumberText
        '
        ContractNumberText.Location = New Point(90, 124)
        '
        'ContractDateCaptionLabel
        '
        ContractDateCaptionLabel.Location = New Point(300, 124)
        ContractDateCaptionLabel.Text = "Ngày HĐ:"
        '
        'ContractDateText
        '
        ContractDateText.Location = New Point(380, 124)
        '
        'ContractCodeLabel
        '
        ContractCodeLabel.Location = New Point(590, 124)
        ContractCodeLabel.Text = "Nội dung:"
        '
        'ContractContentLabel
        '
        ContractContentLabel.Location = New Point(670, 124)
        '
        'ContractNoCaptionLabel
        '
        ContractNoCaptionLabel.Location = New Point(10, 144)
        ContractNoCaptionLabel.Text = "Số hoá đơn:"
        '
        'ContractNoText
        '
        ContractNoText.Location = New Point(90, 144)
        '
        'ContractSrCaptionLabel
        '
        ContractSrCaptionLabel.Location = New Point(300, 144)
        ContractSrCaptionLabel.Text = "Ký hiệu HĐ:"
        '
        'ContractSrText
        '
        ContractSrText.Location = New Point(380, 144)
        '
        'OrderNumberCaptionLabel
        '
        OrderNumberCaptionLabel.Location = New Point(590, 144)
        OrderNumberCaptionLabel.Text = "Số đơn hàng:"
        '
        'OrderNumberLabel
        '
        OrderNumberLabel.Location = New Point(670, 144)
        '
        'DebitMachineCaptionLabel
        '
        DebitMachineCaptionLabel.Location = New Point(10, 164)
        DebitMachineCaptionLabel.Text = "Người giao:"
        '
        'DebitMachineCodeLabel
        '
        DebitMachineCodeLabel.Location = New Point(90, 164)
        '
        'PartnerCodeCaptionLabel
        '
        PartnerCodeCaptionLabel.Location = New Point(300, 164)
        PartnerCodeCaptionLabel.Text = "Mã ĐTGT:"
        '
        'PartnerCodeLabel
        '
        PartnerCodeLabel.Location = New Point(380, 164)
        '
        'ViewOtherVoucherButton
        '
        ViewOtherVoucherButton.Bounds = New Rectangle(744, 158, 130, 24)
        ViewOtherVoucherButton.Text = "Xem chứng từ khác"
        '
        'AddNewRowButton
        '
        AddNewRowButton.Bounds = New Rectangle(8, 228, 84, 26)
        AddNewRowButton.Text = "Thêm dòng"
        '
        'SaveButton
        '
        SaveButton.Bounds = New Rectangle(96, 228, 84, 26)
        SaveButton.Text = "Lưu"
        '
        'ClearRowsButton
        '
        ClearRowsButton.Bounds = New Rectangle(184, 228, 84, 26)
        ClearRowsButton.Text = "Xoá chứng từ"
        '
        'ShowAllColumnsButton
        '
        ShowAllColumnsButton.Bounds = New Rectangle(272, 228, 84, 26)
        ShowAllColumnsButton.Text = "Hiện các cột"
        '
        'ChooseColumnsButton
        '
        ChooseColumnsButton.Bounds = New Rectangle(360, 228, 84, 26)
        ChooseColumnsButton.Text = "Chọn cột"
        '
        'MaxColumnButton
        '
        MaxColumnButton.Bounds = New Rectangle(448, 228, 84, 26)
        MaxColumnButton.Text = "Rộng cột"
        '
        'ExportButton
        '
        ExportButton.Bounds = New Rectangle(536, 228, 84, 26)
        ExportButton.Text = "Xuất Excel"
        '
        'PrintPreviewButton
        '
        PrintPreviewButton.Bounds = New Rectangle(624, 228, 84, 26)
        PrintPreviewButton.Text = "Xem in"
        '
        'PrintAlwaysButton
        '
        PrintAlwaysButton.Bounds = New Rectangle(712, 228, 84, 26)
        PrintAlwaysButton.Text = "In ngay"
        '
        'ExitButton
        '
        ExitButton.Bounds = New Rectangle(808, 228, 84, 26)
        ExitButton.Text = "Thoát"
        '
        'LedgerGrid
        '
        LedgerGrid.Bounds = New Rectangle(8, 260, 884, 250)
        '
        'LedgerGridView
        '
        LedgerGrid.MainView = LedgerGridView
        LedgerGridView.OptionsView.ColumnAutoWidth = False
        '
        'DetailGroup
        '
        DetailGroup.Bounds = New Rectangle(8, 516, 884, 90)
        DetailGroup.Text = "Tổng cộng"
        DetailGroup.Controls.AddRange(New Control() {VndTotalLabel, TotalVndText, VndTaxLabel, TotalVndTaxText, VndDiscountLabel, TotalDiscountVndText, VndPaymentLabel, TotalVndPaymentText, UsdTotalLabel, TotalUsdText, UsdTaxLabel, TotalUsdTaxText, UsdDiscountLabel, TotalDiscountUsdText, UsdTotalPaymentLabel, TotalUsdPaymentText, DiscountButton, CalculatorResultLabel, CalculatorResultText})
        '
        'VndTotalLabel
        '
        VndTotalLabel.Location = New Point(10, 26)
        VndTotalLabel.Text = "Tiền VNĐ"
        '
        'TotalVndText
        '
        TotalVndText.Bounds = New Rectangle(80, 23, 110, 20)
        '
        'VndTaxLabel
        '
        VndTaxLabel.Location = New Point(200, 26)
        VndTaxLabel.Text = "Thuế VNĐ"
        '
        'TotalVndTaxText
        '
        TotalVndTaxText.Bounds = New Rectangle(270, 23, 110, 20)
        '
        'VndDiscountLabel
        '
        VndDiscountLabel.Location = New Point(390, 26)
        VndDiscountLabel.Text = "CK VNĐ"
        '
        'TotalDiscountVndText
        '
        TotalDiscountVndText.Bounds = New Rectangle(450, 23, 110, 20)
        '
        'VndPaymentLabel
        '
        VndPaymentLabel.Location = New Point(570, 26)
        VndPaymentLabel.Text = "Thanh toán"
        '
        'TotalVndPaymentText
        '
        TotalVndPaymentText.Bounds = New Rectangle(640, 23, 110, 20)
        '
        'UsdTotalLabel
        '
        UsdTotalLabel.Location = New Point(10, 54)
        UsdTotalLabel.Text = "Tiền USD"
        '
        'TotalUsdText
        '
        TotalUsdText.Bounds = New Rectangle(80, 51, 110, 20)
        '
        'UsdTaxLabel
        '
        UsdTaxLabel.Location = New Point(200, 54)
        UsdTaxLabel.Text = "Thuế USD"
        '
        'TotalUsdTaxText
        '
        TotalUsdTaxText.Bounds = New Rectangle(270, 51, 110, 20)
        '
        'UsdDiscountLabel
        '
        UsdDiscountLabel.Location = New Point(390, 54)
        UsdDiscountLabel.Text = "CK USD"
        '
        'TotalDiscountUsdText
        '
        TotalDiscountUsdText.Bounds = New Rectangle(450, 51, 110, 20)
        '
        'UsdTotalPaymentLabel
        '
        UsdTotalPaymentLabel.Location = New Point(570, 54)
        UsdTotalPaymentLabel.Text = "Thanh toán"
        '
        'TotalUsdPaymentText
        '
        TotalUsdPaymentText.Bounds = New Rectangle(640, 51, 110, 20)
        '
        'DiscountButton
        '
        DiscountButton.Bounds = New Rectangle(770, 21, 104, 24)
        DiscountButton.Text = "Chiết khấu"
        '
        'CalculatorResultLabel
        '
        CalculatorResultLabel.Location = New Point(770, 54)
        CalculatorResultLabel.Text = "="
        '
        'CalculatorResultText
        '
        CalculatorResultText.Bounds = New Rectangle(800, 51, 74, 20)
        '
        'UpdateBatchButton
        '
        UpdateBatchButton.Bounds = New Rectangle(8, 612, 110, 26)
        UpdateBatchButton.Text = "Cập nhật lô"
        '
        'ToBravaliaButton
        '
        ToBravaliaButton.Bounds = New Rectangle(124, 612, 110, 26)
        ToBravaliaButton.Text = "Chuyển số liệu"
        '
        'CloseWindowButton
        '
        CloseWindowButton.Bounds = New Rectangle(782, 612, 110, 26)
        CloseWindowButton.Text = "Đóng cửa sổ"
        '
        'AccountingVoucherForm
        '
        ClientSize = New Size(900, 646)
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Text = "Chứng từ kế toán"
        Controls.AddRange(New Control() {TopDockControl, BottomDockControl, LeftDockControl, RightDockControl, HeaderGroup, AddNewRowButton, SaveButton, ClearRowsButton, ShowAllColumnsButton, ChooseColumnsButton, MaxColumnButton, ExportButton, PrintPreviewButton, PrintAlwaysButton, ExitButton, LedgerGrid, DetailGroup, UpdateBatchButton, ToBravaliaButton, CloseWindowButton})
        Name = "AccountingVoucherForm"
        ResumeLayout(False)
        PerformLayout()
    End Sub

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
