Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LedgerExportForm2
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
        BarManager = New BarManager(components) : MainBar = New Bar() : ReportBar = New Bar() : ThirdBar = New Bar() : ExportSubItem = New BarSubItem() : DockingController = New BarAndDockingController(components)
        OpenDeclarationItem = New BarLargeButtonItem() : OpenCteItem = New BarLargeButtonItem() : B1_Mo_cth = New BarLargeButtonItem() : OpenFunItem = New BarLargeButtonItem()
        OpenReportXItem = New BarLargeButtonItem() : B1_Mo_Xls = New BarLargeButtonItem() : ChooseColumnsItem = New BarLargeButtonItem() : LargeButtonItem = New BarLargeButtonItem()
        DockTop = New BarDockControl() : DockBottom = New BarDockControl() : barDockControlLeft = New BarDockControl() : DockRight = New BarDockControl()
        TitleLabel = New LabelControl() : FilterGroup = New GroupControl() : PeriodLabel = New LabelControl() : MonthCombo = New ComboBoxEdit() : lbl_tu_ngay = New LabelControl() : FromDateEdit = New TextEdit()
        ToDateLabel = New LabelControl() : ToDateEdit = New TextEdit() : PrintDateLabel = New LabelControl() : PrintDateEdit = New TextEdit()
        LabelControl9 = New LabelControl() : Txt_MATK = New GridLookUpEdit() : AccountCodeView = New GridView() : LabelControl13 = New LabelControl() : FirstTextEdit = New TextEdit()
        DebtCodeLabel = New LabelControl() : DebtCodeLookup = New GridLookUpEdit() : DebtCodeView = New GridView() : SecondLabel = New LabelControl() : SecondTextEdit = New TextEdit()
        ContractLabel = New LabelControl() : ContractNoLookup = New GridLookUpEdit() : ContractNoView = New GridView() : ThirdLabel = New LabelControl() : ThirdTextEdit = New TextEdit()
        VoucherLabel = New LabelControl() : VoucherCodeLookup = New GridLookUpEdit() : txtMa_ct_View = New GridView() : DocNoLabel = New LabelControl() : DocNoLookup = New GridLookUpEdit() : DocNoView = New GridView()
        LabelControl2 = New LabelControl() : BudgetCodeLookup = New GridLookUpEdit() : BudgetCodeView = New GridView() : RowLabel = New LabelControl() : CostCodeLookup = New GridLookUpEdit() : CostCodeView = New GridView()
        BranchLabel = New LabelControl() : LotLookup = New GridLookUpEdit() : LotLookupView = New GridView() : ContractKindLabel = New LabelControl() : ContractLookup = New GridLookUpEdit() : ContractGridView = New GridView()
        InputGroup = New GroupControl() : CashInRadio = New RadioGroup() : ProgressBar = New ProgressBarControl() : OkButton = New SimpleButton() : ExitButton = New SimpleButton()
        BalanceGrid = New GridControl() : BalanceGridView = New GridView()
        SuspendLayout()
        BarManager.Controller = DockingController
        BarManager.DockControls.AddRange(New BarDockControl() {DockTop, DockBottom, barDockControlLeft, DockRight})
        DockTop.Dock = DockStyle.Top : DockBottom.Dock = DockStyle.Bottom : barDockControlLeft.Dock = DockStyle.Left : DockRight.Dock = DockStyle.Right
        BarManager.Form = Me
        BarManager.Items.AddRange(New BarItem() {ExportSubItem, OpenDeclarationItem, OpenCteItem, B1_Mo_cth, OpenFunItem, OpenReportXItem, B1_Mo_Xls, ChooseColumnsItem, LargeButtonItem})
        BarManager.Bars.AddRange(New Bar() {MainBar, ReportBar, ThirdBar})
        BarManager.MainMenu = MainBar : BarManager.StatusBar = ThirdBar : ThirdBar.DockStyle = BarDockStyle.Bottom
        MainBar.AddItems(New BarItem() {ExportSubItem}) : ReportBar.AddItems(New BarItem() {LargeButtonItem})
        ExportSubItem.Caption = "Tệp" : ExportSubItem.AddItems(New BarItem() {OpenDeclarationItem, OpenCteItem, B1_Mo_cth, OpenFunItem, OpenReportXItem, B1_Mo_Xls, ChooseColumnsItem})
        OpenDeclarationItem.Caption = "Mở tờ khai" : OpenCteItem.Caption = "Mở chứng từ" : B1_Mo_cth.Caption = "Mở chi tiết" : OpenFunItem.Caption = "Mở chức năng"
        OpenReportXItem.Caption = "Mở báo cáo" : B1_Mo_Xls.Caption = "Mở Excel" : ChooseColumnsItem.Caption = "Chọn cột" : LargeButtonItem.Caption = "Báo cáo"
        TitleLabel.Location = New Point(12, 58) : TitleLabel.Text = "SỐ DƯ CÔNG NỢ XUẤT EXCEL" : TitleLabel.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        FilterGroup.Bounds = New Rectangle(12, 82, 600, 184) : FilterGroup.Text = "Điều kiện"
        FilterGroup.Controls.AddRange(New Control() {PeriodLabel, MonthCombo, lbl_tu_ngay, FromDateEdit, ToDateLabel, ToDateEdit, PrintDateLabel, PrintDateEdit, LabelControl9, Txt_MATK, LabelControl13, FirstTextEdit, DebtCodeLabel, DebtCodeLookup, SecondLabel, SecondTextEdit,
            ContractLabel, ContractNoLookup, ThirdLabel, ThirdTextEdit, VoucherLabel, VoucherCodeLookup, DocNoLabel, DocNoLookup, LabelControl2, BudgetCodeLookup, RowLabel, CostCodeLookup, BranchLabel, LotLookup, ContractKindLabel, ContractLookup})
        PeriodLabel.Location = New Point(10, 28) : PeriodLabel.Text = "Tháng" : MonthCombo.Bounds = New Rectangle(85, 25, 110, 20)
        MonthCombo.Properties.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12"})
        lbl_tu_ngay.Location = New Point(205, 28) : lbl_tu_ngay.Text = "Từ ngày" : FromDateEdit.Bounds = New Rectangle(280, 25, 110, 20)
        ToDateLabel.Location = New Point(400, 28) : ToDateLabel.Text = "Đến ngày" : ToDateEdit.Bounds = New Rectangle(475, 25, 110, 20)
        LabelControl9.Location = New Point(10, 54) : LabelControl9.Text = "Tài khoản" : Txt_MATK.Bounds = New Rectangle(85, 51, 110, 20) : Txt_MATK.Properties.View = AccountCodeView
        LabelControl13.Location = New Point(205, 54) : LabelControl13.Text = "Tên TK" : FirstTextEdit.Bounds = New Rectangle(280, 51, 305, 20) : FirstTextEdit.ReadOnly = True
        DebtCodeLabel.Location = New Point(10, 80) : DebtCodeLabel.Text = "Đối tượng" : DebtCodeLookup.Bounds = New Rectangle(85, 77, 110, 20) : DebtCodeLookup.Properties.View = DebtCodeView
        SecondLabel.Location = New Point(205, 80) : SecondLabel.Text = "Tên ĐT" : SecondTextEdit.Bounds = New Rectangle(280, 77, 305, 20) : SecondTextEdit.ReadOnly = True
        ContractLabel.Location = New Point(10, 106) : ContractLabel.Text = "Hợp đồng" : ContractNoLookup.Bounds = New Rectangle(85, 103, 110, 20) : ContractNoLookup.Properties.View = ContractNoView
        ThirdLabel.Location = New Point(205, 106) : ThirdLabel.Text = "Khách HĐ" : ThirdTextEdit.Bounds = New Rectangle(280, 103, 110, 20) : ThirdTextEdit.ReadOnly = True
        PrintDateLabel.Location = New Point(400, 106) : PrintDateLabel.Text = "Ngày in" : PrintDateEdit.Bounds = New Rectangle(475, 103, 110, 20)
        VoucherLabel.Location = New Point(10, 132) : VoucherLabel.Text = "Loại CT" : VoucherCodeLookup.Bounds = New Rectangle(85, 129, 110, 20) : VoucherCodeLookup.Properties.View = txtMa_ct_View
        DocNoLabel.Location = New Point(205, 132) : DocNoLabel.Text = "Số hoá đơn" : DocNoLookup.Bounds = New Rectangle(280, 129, 110, 20) : DocNoLookup.Properties.View = DocNoView
        LabelControl2.Location = New Point(400, 132) : LabelControl2.Text = "Vụ việc" : BudgetCodeLookup.Bounds = New Rectangle(475, 129, 110, 20) : BudgetCodeLookup.Properties.View = BudgetCodeView
        RowLabel.Location = New Point(10, 158) : RowLabel.Text = "Lệnh SX" : CostCodeLookup.Bounds = New Rectangle(85, 155, 110, 20) : CostCodeLookup.Properties.View = CostCodeView
        BranchLabel.Location = New Point(205, 158) : BranchLabel.Text = "Lô hàng" : LotLookup.Bounds = New Rectangle(280, 155, 110, 20) : LotLookup.Properties.View = LotLookupView
        ContractKindLabel.Location = New Point(400, 158) : ContractKindLabel.Text = "Loại HĐ" : ContractLookup.Bounds = New Rectangle(475, 155, 110, 20) : ContractLookup.Properties.View = ContractGridView
        InputGroup.Bounds = New Rectangle(622, 82, 150, 70) : InputGroup.Text = "Loại tiền" : InputGroup.Controls.AddRange(New Control() {CashInRadio})
        CashInRadio.Bounds = New Rectangle(8, 22, 134, 42) : CashInRadio.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "VNĐ"), New RadioGroupItem(1, "Ngoại tệ")})
        OkButton.Bounds = New Rectangle(622, 204, 150, 26) : OkButton.Text = "Xuất Excel"
        ExitButton.Bounds = New Rectangle(622, 236, 150, 26) : ExitButton.Text = "Thoát"
        ProgressBar.Bounds = New Rectangle(12, 272, 760, 14)
        BalanceGrid.Bounds = New Rectangle(12, 292, 760, 250) : BalanceGrid.MainView = BalanceGridView
        ClientSize = New Size(784, 600) : KeyPreview = True : StartPosition = FormStartPosition.CenterScreen : Text = "Số dư công nợ xuất Excel" : Name = "LedgerExportForm2"
        Controls.AddRange(New Control() {TitleLabel, FilterGroup, InputGroup, OkButton, ExitButton, ProgressBar, BalanceGrid, barDockControlLeft, DockRight, DockBottom, DockTop})
        ResumeLayout(False) : PerformLayout()
    End Sub

    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BalanceGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents BalanceGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents FilterGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents MonthCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents PeriodLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents InputGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CashInRadio As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents BranchLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LotLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents LotLookupView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents VoucherLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ContractLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents VoucherCodeLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents txtMa_ct_View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ContractNoLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents ContractNoView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents DocNoLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents DocNoView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents DocNoLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DebtCodeLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents DebtCodeView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents DebtCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RowLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PrintDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PrintDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ToDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lbl_tu_ngay As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FromDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Txt_MATK As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents AccountCodeView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BudgetCodeLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents BudgetCodeView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents CostCodeLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents CostCodeView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents MainBar As DevExpress.XtraBars.Bar
    Friend WithEvents ReportBar As DevExpress.XtraBars.Bar
    Friend WithEvents ExportSubItem As DevExpress.XtraBars.BarSubItem
    Friend WithEvents OpenDeclarationItem As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents OpenCteItem As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B1_Mo_cth As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents OpenFunItem As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents OpenReportXItem As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B1_Mo_Xls As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents ChooseColumnsItem As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents ThirdBar As DevExpress.XtraBars.Bar
    Friend WithEvents DockTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents DockBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents DockRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LargeButtonItem As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents DockingController As DevExpress.XtraBars.BarAndDockingController
    Friend WithEvents ContractKindLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ContractLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents ContractGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ThirdTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ThirdLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SecondTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SecondLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FirstTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
End Class
