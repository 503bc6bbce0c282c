Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LedgerForm2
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
        MainBarManager = New BarManager(components) : MainBar = New Bar() : Bar2 = New Bar() : ThirdBar = New Bar() : DockingController = New BarAndDockingController(components)
        TopDockControl = New BarDockControl() : BottomDockControl = New BarDockControl() : LeftDockControl = New BarDockControl() : RightDockControl = New BarDockControl()
        B1 = New BarSubItem() : BalanceMenu = New BarSubItem() : MenuB03 = New BarSubItem() : MenuB04 = New BarSubItem() : MenuB05 = New BarSubItem() : MenuB06 = New BarSubItem() : MenuB07 = New BarSubItem() : Menu3 = New BarSubItem() : BalanceTabMenu = New BarSubItem()
        OpenEntryItem = New BarLargeButtonItem() : OpenBravaliaItem = New BarLargeButtonItem() : OpenKttkItem = New BarLargeButtonItem() : B1_Mo_KTDTPN = New BarLargeButtonItem() : OpenKtdmItem = New BarLargeButtonItem() : OpenKtdmkhoItem = New BarLargeButtonItem()
        OpenKtdmloItem = New BarLargeButtonItem() : OpenKtcnItem = New BarLargeButtonItem() : OpenKthoadonItem = New BarLargeButtonItem() : OpenKtHdItem = New BarLargeButtonItem() : OpenKtcnCtItem = New BarLargeButtonItem() : OpenKtcnCtuItem = New BarLargeButtonItem()
        OpenKtytcpItem = New BarLargeButtonItem() : OpenKtcpItem = New BarLargeButtonItem() : OpenKtgtctItem = New BarLargeButtonItem() : OpenKttscdItem = New BarLargeButtonItem() : OpenKtcpcpbItem = New BarLargeButtonItem() : OpenKtdinhmucItem = New BarLargeButtonItem()
        B1_Mo_Ktlctg = New BarLargeButtonItem() : OpenKtcpCtItem = New BarLargeButtonItem()
        BalanceKttkItem = New BarLargeButtonItem() : BalanceKtdmItem = New BarLargeButtonItem() : BalanceKtdmkhoItem = New BarLargeButtonItem() : BalanceKtdmloItem = New BarLargeButtonItem() : BalanceKtcnItem = New BarLargeButtonItem()
        XemSoDu_KTHOADON = New BarLargeButtonItem() : BalanceKtHdItem = New BarLargeButtonItem() : XemSoDu_KTCN_CT = New BarLargeButtonItem() : BalanceKtcnCtuItem = New BarLargeButtonItem() : BalanceKtgtctItem = New BarLargeButtonItem()
        B03Item01 = New BarLargeButtonItem() : B03Item02 = New BarLargeButtonItem() : B03Item03 = New BarLargeButtonItem() : B03Item04 = New BarLargeButtonItem() : B03Item05 = New BarLargeButtonItem() : B03Item06 = New BarLargeButtonItem()
        B03Item07 = New BarLargeButtonItem() : B03Item08 = New BarLargeButtonItem() : B03Item09 = New BarLargeButtonItem() : B03Item10 = New BarLargeButtonItem() : B03Item11 = New BarLargeButtonItem() : B03Item12 = New BarLargeButtonItem()
        B03_13 = New BarLargeButtonItem() : B03Item14 = New BarLargeButtonItem() : B03_15 = New BarLargeButtonItem() : B03Item16 = New BarLargeButtonItem() : B03Item17 = New BarLargeButtonItem()
        B04Item01 = New BarLargeButtonItem() : B04Item02 = New BarLargeButtonItem() : B04_03 = New BarLargeButtonItem() : B04Item04 = New BarLargeButtonItem() : B04Item05 = New BarLargeButtonItem() : B04_06 = New BarLargeButtonItem()
        B04Item07 = New BarLargeButtonItem() : B04Item08 = New BarLargeButtonItem() : B04Item09 = New BarLargeButtonItem() : B04Item10 = New BarLargeButtonItem() : B04_11 = New BarLargeButtonItem() : B04Item12 = New BarLargeButtonItem()
        B04Item13 = New BarLargeButtonItem() : B04Item14 = New BarLargeButtonItem() : B04Item15 = New BarLargeButtonItem() : B04Item16 = New BarLargeButtonItem()
        B05Item01 = New BarLargeButtonItem() : B05Item02 = New BarLargeButtonItem() : B05Item03 = New BarLargeButtonItem() : B05Item04 = New BarLargeButtonItem() : B05Item05 = New BarLargeButtonItem() : Item05_06 = New BarLargeButtonItem()
        B06Item01 = New BarLargeButtonItem() : B06Item02 = New BarLargeButtonItem() : B06Item03 = New BarLargeButtonItem() : B6_04 = New BarLargeButtonItem() : B06Item05 = New BarLargeButtonItem() : B06Item06 = New BarLargeButtonItem()
        B06Item07 = New BarLargeButtonItem() : B06Item08 = New BarLargeButtonItem() : B6_09 = New BarLargeButtonItem() : B06Item10 = New BarLargeButtonItem() : B06Item11 = New BarLargeButtonItem() : B06Item12 = New BarLargeButtonItem()
        B07Item01 = New BarLargeButtonItem() : B07Item02 = New BarLargeButtonItem() : B07Item03 = New BarLargeButtonItem() : B07Item04 = New BarLargeButtonItem() : B07Item05 = New BarLargeButtonItem() : B07_06 = New BarLargeButtonItem()
        B07_07 = New BarLargeButtonItem() : B07Item08 = New BarLargeButtonItem() : B07Item09 = New BarLargeButtonItem() : B07Item10 = New BarLargeButtonItem() : B07Item11 = New BarLargeButtonItem() : B07Item12 = New BarLargeButtonItem()
        B07Item13 = New BarLargeButtonItem() : B07Item14 = New BarLargeButtonItem() : B07Item15 = New BarLargeButtonItem() : B07Item16 = New BarLargeButtonItem() : B07Item17 = New BarLargeButtonItem() : B07Item18 = New BarLargeButtonItem()
        BalanceTabItem01 = New BarLargeButtonItem() : BalanceTabItem02 = New BarLargeButtonItem() : BalanceTabItem03 = New BarLargeButtonItem() : XemSoduTab04 = New BarLargeButtonItem() : BalanceTabItem05 = New BarLargeButtonItem()
        BalanceTabItem06 = New BarLargeButtonItem() : BalanceTabItem07 = New BarLargeButtonItem() : BalanceTabItem08 = New BarLargeButtonItem() : XemSoduTab09 = New BarLargeButtonItem() : XemSoduTab10 = New BarLargeButtonItem()
        Item19 = New BarLargeButtonItem() : HelpButton = New BarLargeButtonItem() : PageListItem = New BarListItem() : ButtonItem1 = New BarButtonItem() : BarButtonItem2 = New BarButtonItem()
        HelpItem01 = New BarStaticItem() : HelpItem02 = New BarStaticItem() : HelpItem03 = New BarStaticItem() : HelpItem04 = New BarStaticItem() : HelpItem05 = New BarStaticItem() : HelpItem06 = New BarStaticItem() : HelpItem07 = New BarStaticItem()
        BarHelp08 = New BarStaticItem() : HelpItem09 = New BarStaticItem() : HelpItem10 = New BarStaticItem() : HelpItem11 = New BarStaticItem() : HelpItem12 = New BarStaticItem() : HelpItem13 = New BarStaticItem() : HelpItem14 = New BarStaticItem()
        HelpItem15 = New BarStaticItem() : HelpItem16 = New BarStaticItem() : HelpItem17 = New BarStaticItem() : HelpItem18 = New BarStaticItem() : HelpItem19 = New BarStaticItem()
        CompanyNameLabel = New LabelControl() : FilteredRowCountLabel = New LabelControl() : WindowGroupLabel = New LabelControl() : TableNameCaption = New LabelControl() : TableNameLabel = New LabelControl()
        InfoGroup = New GroupControl() : InfoLabel7 = New LabelControl() : DatabaseEdit = New TextEdit() : InfoLabel6 = New LabelControl() : YearEdit = New TextEdit() : InfoLabel5 = New LabelControl() : txtThang = New TextEdit() : ComputerNameEdit = New TextEdit()
        XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl() : XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage() : BravaliaGridControl = New DevExpress.XtraGrid.GridControl() : BravaliaGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        PagingGroup = New GroupControl() : FirstPageButton = New SimpleButton() : PreviousPageButton = New SimpleButton() : LabelControl1 = New LabelControl() : txt_TrangHienHanh = New TextEdit() : PageLabel2 = New LabelControl() : txt_TongSoTrang = New TextEdit()
        NextPageButton = New SimpleButton() : LastPageButton = New SimpleButton() : PageLabel3 = New LabelControl() : RowCountEdit = New TextEdit() : LabelControl4 = New LabelControl() : txt_DongHienHanh = New TextEdit()
        Cmd_To_DongDau = New SimpleButton() : LastRowButton = New SimpleButton() : RefreshButton = New SimpleButton() : Cmd_ShowAlldata = New SimpleButton()
        SuspendLayout()
        MainBarManager.Controller = DockingController
        MainBarManager.DockControls.AddRange(New BarDockControl() {TopDockControl, BottomDockControl, LeftDockControl, RightDockControl})
        TopDockControl.Dock = DockStyle.Top : BottomDockControl.Dock = DockStyle.Bottom : LeftDockControl.Dock = DockStyle.Left : RightDockControl.Dock = DockStyle.Right
        MainBarManager.Form = Me
        MainBarManager.Items.AddRange(New BarItem() {B1, BalanceMenu, MenuB03, MenuB04, MenuB05, MenuB06, MenuB07, BalanceTabMenu, Menu3, PageListItem, ButtonItem1, BarButtonItem2})
        MainBarManager.Bars.AddRange(New Bar() {Bar2, MainBar, ThirdBar})
        MainBarManager.MainMenu = MainBar : MainBarManager.StatusBar = ThirdBar : ThirdBar.DockStyle = BarDockStyle.Bottom
        MainBar.AddItems(New BarItem() {B1, BalanceMenu, MenuB03, MenuB04, MenuB05, MenuB06, MenuB07, BalanceTabMenu, Menu3}) : Bar2.AddItems(New BarItem() {PageListItem, ButtonItem1, BarButtonItem2})
        B1.Caption = "Mở sổ" : B1.AddItems(New BarItem() {OpenEntryItem, OpenBravaliaItem, OpenKttkItem, B1_Mo_KTDTPN, OpenKtdmItem, OpenKtdmkhoItem, OpenKtdmloItem, OpenKtcnItem, OpenKthoadonItem, OpenKtHdItem,
            OpenKtcnCtItem, OpenKtcnCtuItem, OpenKtytcpItem, OpenKtcpItem, OpenKtgtctItem, OpenKttscdItem, OpenKtcpcpbItem, OpenKtdinhmucItem, B1_Mo_Ktlctg, OpenKtcpCtItem})
        BalanceMenu.Caption = "Số dư" : BalanceMenu.AddItems(New BarItem() {BalanceKttkItem, BalanceKtdmItem, BalanceKtdmkhoItem, BalanceKtdmloItem, BalanceKtcnItem, XemSoDu_KTHOADON, BalanceKtHdItem, XemSoDu_KTCN_CT, BalanceKtcnCtuItem, BalanceKtgtctItem})
        MenuB03.Caption = "Sổ chi tiết" : MenuB03.AddItems(New BarItem() {B03Item01, B03Item02, B03Item03, B03Item04, B03Item05, B03Item06, B03Item07, B03Item08, B03Item09, B03Item10, B03Item11, B03Item12, B03_13, B03Item14, B03_15, B03Item16, B03Item17})
        MenuB04.Caption = "Sổ tổng hợp" : MenuB04.AddItems(New BarItem() {B04Item01, B04Item02, B04_03, B04Item04, B04Item05, B04_06, B04Item07, B04Item08, B04Item09, B04Item10, B04_11, B04Item12, B04Item13, B04Item14, B04Item15, B04Item16})
        MenuB05.Caption = "Nhóm" : MenuB05.AddItems(New BarItem() {B05Item01, B05Item02, B05Item03, B05Item04, B05Item05, Item05_06})
        MenuB06.Caption = "Hợp đồng" : MenuB06.AddItems(New BarItem() {B06Item01, B06Item02, B06Item03, B6_04, B06Item05, B06Item06, B06Item07, B06Item08, B6_09, B06Item10, B06Item11, B06Item12})
        MenuB07.Caption = "Khác" : MenuB07.AddItems(New BarItem() {B07Item01, B07Item02, B07Item03, B07Item04, B07Item05, B07_06, B07_07, B07Item08, B07Item09, B07Item10, B07Item11, B07Item12, B07Item13, B07Item14, B07Item15, B07Item16, B07Item17, B07Item18})
        BalanceTabMenu.Caption = "Số dư theo trang" : BalanceTabMenu.AddItems(New BarItem() {BalanceTabItem01, BalanceTabItem02, BalanceTabItem03, XemSoduTab04, BalanceTabItem05, BalanceTabItem06, BalanceTabItem07, BalanceTabItem08, XemSoduTab09, XemSoduTab10})
        Menu3.Caption = "Trợ giúp" : Menu3.AddItems(New BarItem() {HelpButton, Item19}) : PageListItem.Caption = "Trang" : ButtonItem1.Caption = "Công cụ" : BarButtonItem2.Caption = "Thoát"
        For Each i In New BarItem() {B1, BalanceMenu, MenuB03, MenuB04, MenuB05, MenuB06, MenuB07, BalanceTabMenu, Menu3, PageListItem, ButtonItem1, BarButtonItem2} : i.Enabled = False : Next
        ThirdBar.AddItems(New BarItem() {HelpItem01, HelpItem02, HelpItem03, HelpItem04, HelpItem05, HelpItem06, HelpItem07, BarHelp08, HelpItem09, HelpItem10, HelpItem11, HelpItem12, HelpItem13, HelpItem14, HelpItem15, HelpItem16, HelpItem17, HelpItem18, HelpItem19})
        HelpItem01.Caption = "PgDn ở dòng cuối: trang sau" : HelpItem02.Caption = "PgUp ở dòng đầu: trang trước" : HelpItem03.Caption = "Enter: nạp trang đã gõ"
        CompanyNameLabel.Location = New Point(12, 58) : CompanyNameLabel.Font = New Font("Tahoma", 10!, FontStyle.Bold) : FilteredRowCountLabel.Location = New Point(760, 58)
        InfoGroup.Bounds = New Rectangle(12, 80, 976, 50) : InfoGroup.Text = "Sổ kế toán phân trang"
        InfoGroup.Controls.AddRange(New Control() {InfoLabel7, DatabaseEdit, InfoLabel6, YearEdit, InfoLabel5, txtThang, ComputerNameEdit, TableNameCaption, TableNameLabel, WindowGroupLabel})
        InfoLabel7.Location = New Point(8, 24) : InfoLabel7.Text = "CSDL" : DatabaseEdit.Bounds = New Rectangle(48, 21, 120, 20) : DatabaseEdit.ReadOnly = True
        InfoLabel6.Location = New Point(178, 24) : InfoLabel6.Text = "Năm" : YearEdit.Bounds = New Rectangle(212, 21, 50, 20)
        InfoLabel5.Location = New Point(272, 24) : InfoLabel5.Text = "Tháng" : txtThang.Bounds = New Rectangle(314, 21, 36, 20)
        ComputerNameEdit.Bounds = New Rectangle(360, 21, 110, 20) : ComputerNameEdit.ReadOnly = True
        TableNameCaption.Location = New Point(482, 24) : TableNameCaption.Text = "Sổ:" : TableNameLabel.Location = New Point(510, 24) : TableNameLabel.Font = New Font("Tahoma", 8.25!, FontStyle.Bold)
        WindowGroupLabel.Location = New Point(800, 24) : WindowGroupLabel.Text = "Cửa sổ phân trang"
        XtraTabControl1.Bounds = New Rectangle(12, 136, 976, 420) : XtraTabControl1.TabPages.Add(XtraTabPage1) : XtraTabPage1.Text = "Nhật ký chung" : XtraTabPage1.Controls.Add(BravaliaGridControl)
        BravaliaGridControl.Dock = DockStyle.Fill : BravaliaGridControl.MainView = BravaliaGridView : BravaliaGridView.OptionsBehavior.Editable = False
        PagingGroup.Bounds = New Rectangle(12, 562, 976, 56) : PagingGroup.Text = "Phân trang"
        PagingGroup.Controls.AddRange(New Control() {FirstPageButton, PreviousPageButton, LabelControl1, txt_TrangHienHanh, PageLabel2, txt_TongSoTrang, NextPageButton, LastPageButton, PageLabel3, RowCountEdit, LabelControl4, txt_DongHienHanh, Cmd_To_DongDau, LastRowButton, RefreshButton, Cmd_ShowAlldata})
        FirstPageButton.Bounds = New Rectangle(8, 22, 36, 24) : FirstPageButton.Text = "|<" : PreviousPageButton.Bounds = New Rectangle(46, 22, 36, 24) : PreviousPageButton.Text = "<"
        LabelControl1.Location = New Point(90, 27) : LabelControl1.Text = "Trang" : txt_TrangHienHanh.Bounds = New Rectangle(130, 24, 40, 20)
        PageLabel2.Location = New Point(174, 27) : PageLabel2.Text = "/" : txt_TongSoTrang.Bounds = New Rectangle(186, 24, 40, 20) : txt_TongSoTrang.ReadOnly = True
        NextPageButton.Bounds = New Rectangle(232, 22, 36, 24) : NextPageButton.Text = ">" : LastPageButton.Bounds = New Rectangle(270, 22, 36, 24) : LastPageButton.Text = ">|"
        PageLabel3.Location = New Point(316, 27) : PageLabel3.Text = "Dòng/trang" : RowCountEdit.Bounds = New Rectangle(384, 24, 50, 20) : RowCountEdit.Text = "50"
        LabelControl4.Location = New Point(444, 27) : LabelControl4.Text = "Từ dòng" : txt_DongHienHanh.Bounds = New Rectangle(494, 24, 50, 20) : txt_DongHienHanh.ReadOnly = True
        Cmd_To_DongDau.Bounds = New Rectangle(554, 22, 86, 24) : Cmd_To_DongDau.Text = "Dòng đầu" : LastRowButton.Bounds = New Rectangle(644, 22, 86, 24) : LastRowButton.Text = "Dòng cuối"
        RefreshButton.Bounds = New Rectangle(734, 22, 86, 24) : RefreshButton.Text = "Nạp lại" : Cmd_ShowAlldata.Bounds = New Rectangle(824, 22, 90, 24) : Cmd_ShowAlldata.Text = "Xem tất cả"
        ClientSize = New Size(1000, 650) : KeyPreview = True : StartPosition = FormStartPosition.CenterScreen : Text = "Cửa sổ sổ kế toán phân trang" : Name = "LedgerForm2"
        Controls.AddRange(New Control() {CompanyNameLabel, FilteredRowCountLabel, InfoGroup, XtraTabControl1, PagingGroup, LeftDockControl, RightDockControl, BottomDockControl, TopDockControl})
        ResumeLayout(False) : PerformLayout()
    End Sub


    Friend WithEvents BravaliaGridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents BravaliaGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents WindowGroupLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ComputerNameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents MainBarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents MainBar As DevExpress.XtraBars.Bar
    Friend WithEvents Bar2 As DevExpress.XtraBars.Bar
    Friend WithEvents ThirdBar As DevExpress.XtraBars.Bar
    Friend WithEvents DockingController As DevExpress.XtraBars.BarAndDockingController
    Friend WithEvents TopDockControl As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDockControl As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeftDockControl As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RightDockControl As DevExpress.XtraBars.BarDockControl
    Friend WithEvents B1 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents OpenEntryItem As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents OpenBravaliaItem As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents OpenKttkItem As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B1_Mo_KTDTPN As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents OpenKtdmItem As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents OpenKtdmkhoItem As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents OpenKtdmloItem As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents OpenKtcnItem As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents OpenKthoadonItem As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents OpenKtHdItem As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents OpenKtcnCtItem As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents BalanceMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BalanceKttkItem As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents BalanceKtdmItem As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents BalanceKtdmkhoItem As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents BalanceKtdmloItem As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents BalanceKtcnItem As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents XemSoDu_KTHOADON As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents BalanceKtHdItem As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents XemSoDu_KTCN_CT As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents BalanceKtcnCtuItem As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents BalanceKtgtctItem As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents OpenKtcnCtuItem As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents OpenKtytcpItem As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents OpenKtcpItem As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents OpenKtgtctItem As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents OpenKttscdItem As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents OpenKtcpcpbItem As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents OpenKtdinhmucItem As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents MenuB03 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents MenuB04 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents B04Item01 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B04Item02 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B04_03 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B04Item04 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B04Item05 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B04_06 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B04Item07 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B04Item08 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B04Item09 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B04Item10 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B04_11 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B04Item12 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents MenuB05 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents B05Item01 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B05Item02 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B05Item03 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B05Item04 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B05Item05 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents MenuB06 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents B06Item01 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B06Item02 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B06Item03 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B6_04 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B06Item05 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B06Item06 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B06Item07 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B06Item08 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents PageListItem As DevExpress.XtraBars.BarListItem
    Friend WithEvents B03Item01 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B03Item02 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B03Item03 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B03Item04 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B03Item05 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B03Item06 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B03Item07 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B03Item08 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B03Item09 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B03Item10 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B03Item11 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B03Item12 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B03_13 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B03Item14 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B03_15 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B03Item16 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B03Item17 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents Menu3 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents B1_Mo_Ktlctg As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents OpenKtcpCtItem As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents ButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PagingGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents txt_TrangHienHanh As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LastPageButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents NextPageButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FirstPageButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txt_TongSoTrang As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PageLabel3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PageLabel2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RowCountEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txt_DongHienHanh As DevExpress.XtraEditors.TextEdit
    Friend WithEvents RefreshButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Cmd_To_DongDau As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LastRowButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Item05_06 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents HelpItem01 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents HelpItem02 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents HelpItem03 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents HelpItem04 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents HelpItem05 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents HelpItem06 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents HelpItem07 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarHelp08 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents HelpItem09 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents HelpItem10 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents HelpItem11 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents HelpItem13 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents HelpItem12 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents HelpItem14 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents HelpItem15 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents HelpItem16 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents HelpItem18 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents HelpItem17 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents InfoGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents InfoLabel7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DatabaseEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents InfoLabel6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents InfoLabel5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents YearEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtThang As DevExpress.XtraEditors.TextEdit
    Friend WithEvents HelpItem19 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents CompanyNameLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FilteredRowCountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents HelpButton As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents TableNameLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TableNameCaption As DevExpress.XtraEditors.LabelControl
    Friend WithEvents B6_09 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B06Item10 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B06Item11 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B06Item12 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B04Item13 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B04Item14 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B04Item15 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents Cmd_ShowAlldata As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PreviousPageButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents B04Item16 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents MenuB07 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents B07Item01 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B07Item02 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B07Item03 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B07Item04 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B07Item05 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B07_06 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B07_07 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B07Item08 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B07Item09 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B07Item10 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B07Item11 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B07Item12 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B07Item13 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B07Item14 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B07Item15 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B07Item16 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B07Item17 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B07Item18 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents Item19 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents BalanceTabMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BalanceTabItem01 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents BalanceTabItem02 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents BalanceTabItem03 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents XemSoduTab04 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents BalanceTabItem05 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents BalanceTabItem06 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents BalanceTabItem07 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents BalanceTabItem08 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents XemSoduTab09 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents XemSoduTab10 As DevExpress.XtraBars.BarLargeButtonItem
End Class
