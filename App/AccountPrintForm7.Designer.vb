Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraTab
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AccountPrintForm7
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
        TitleLabel = New LabelControl()
        MainTabControl = New XtraTabControl()
        FirstTabPage = New XtraTabPage()
        PrintOptionsGroup = New GroupControl()
        lbl_List_Database = New LabelControl()
        MonthComboBox = New ComboBoxEdit()
        VoucherDateLabel = New LabelControl()
        FromDateEdit = New TextEdit()
        LabelEight = New LabelControl()
        ToDateEdit = New TextEdit()
        LabelOne = New LabelControl()
        PrintDateEdit = New TextEdit()
        AccountCodeLabel = New LabelControl()
        AccountCodeLookUp = New GridLookUpEdit()
        txt_Matk_View = New GridView()
        GroupCodeLabel = New LabelControl()
        GroupCodeLookUp = New GridLookUpEdit()
        GroupCodeView = New GridView()
        AllStockCheck = New CheckEdit()
        GroupEight = New GroupControl()
        AccountListLabel = New LabelControl()
        AccountListEdit = New TextEdit()
        PickAccountsButton = New SimpleButton()
        ListAccountsButton = New SimpleButton()
        ByAccountListCheck = New CheckEdit()
        AllAccountsCheck = New CheckEdit()
        CharFilterGroup = New GroupControl()
        SpecialCharsCheck = New CheckEdit()
        LabelSix = New LabelControl()
        FirstCharCountEdit = New TextEdit()
        LabelControl4 = New LabelControl()
        LastCharCountEdit = New TextEdit()
        LabelSeven = New LabelControl()
        GroupCodeEdit = New TextEdit()
        LabelControl9 = New LabelControl()
        SymbolEdit = New TextEdit()
        GroupItemGroup = New GroupControl()
        LabelFive = New LabelControl()
        GroupCombo = New ComboBoxEdit()
        LabelTen = New LabelControl()
        Group1Edit = New TextEdit()
        LabelEleven = New LabelControl()
        Group2Edit = New TextEdit()
        LabelTwelve = New LabelControl()
        Group3Edit = New TextEdit()
        LabelThirteen = New LabelControl()
        Group4Edit = New TextEdit()
        LabelControl14 = New LabelControl()
        Group5Edit = New TextEdit()
        Opt_InTheoNhom = New CheckEdit()
        AllGroupCodesCheck = New CheckEdit()
        AllGroupsCheck = New CheckEdit()
        GroupFive = New GroupControl()
        PrintStyleRadio = New RadioGroup()
        LabelFifteen = New LabelControl()
        CurrencyCombo = New ComboBoxEdit()
        LabelControl16 = New LabelControl()
        ModelCombo = New ComboBoxEdit()
        PrintQuantityCheck = New CheckEdit()
        ExportCheck = New CheckEdit()
        UseReportCheck = New CheckEdit()
        SecondTabPage = New XtraTabPage()
        Cmd_XemTongHop = New SimpleButton()
        SummaryGrid = New GridControl()
        SummaryGridView = New GridView()
        ThirdTabPage = New XtraTabPage()
        TitleDmfLabel = New LabelControl()
        LabelControl24 = New LabelControl()
        ItemCodeLookUp = New GridLookUpEdit()
        ItemCodeView = New GridView()
        LabelTwentyFive = New LabelControl()
        txt_Madmf12 = New LabelControl()
        LabelTwentyThree = New LabelControl()
        UnitLabel = New LabelControl()
        DetailGrid = New GridControl()
        DetailGridView = New GridView()
        LabelThree = New LabelControl()
        LabelSeventeen = New LabelControl()
        LabelEighteen = New LabelControl()
        ImportUnitEdit = New TextEdit()
        ImportEdit = New TextEdit()
        LabelNineteen = New LabelControl()
        ExportUnitEdit = New TextEdit()
        ExportOutEdit = New TextEdit()
        LabelTwenty = New LabelControl()
        StockUnitEdit = New TextEdit()
        StockEdit = New TextEdit()
        LabelControl27 = New LabelControl()
        LabelTwentyOne = New LabelControl()
        txt_VndTon_Ck = New TextEdit()
        LabelTwentyTwo = New LabelControl()
        StockDiscountEdit = New TextEdit()
        LabelTwentySix = New LabelControl()
        ProgressBar = New ProgressBarControl()
        Cmd_In = New SimpleButton()
        ExitButton = New SimpleButton()
        SuspendLayout()
        '
        'TitleLabel
        '
        TitleLabel.Location = New Point(12, 10)
        TitleLabel.Text = "SỔ CHI TIẾT VẬT TƯ HÀNG HOÁ"
        TitleLabel.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        '
        'MainTabControl
        '
        MainTabControl.Bounds = New Rectangle(12, 36, 616, 444)
        MainTabControl.Controls.AddRange(New Control() {FirstTabPage, SecondTabPage, ThirdTabPage})
        '
        'FirstTabPage
        '
        FirstTabPage.Text = "Điều kiện"
        FirstTabPage.Controls.AddRange(New Control() {PrintOptionsGroup, AccountCodeLabel, AccountCodeLookUp, GroupCodeLabel, GroupCodeLookUp, AllStockCheck, GroupEight, CharFilterGroup, GroupItemGroup, GroupFive, LabelFifteen, CurrencyCombo, LabelControl16, ModelCombo, PrintQuantityCheck, ExportCheck, UseReportCheck})
        '
        'PrintOptionsGroup
        '
        PrintOptionsGroup.Bounds = New Rectangle(6, 6, 596, 84)
        PrintOptionsGroup.Text = "Thời gian"
        PrintOptionsGroup.Controls.AddRange(New Control() {lbl_List_Database, MonthComboBox, VoucherDateLabel, FromDateEdit, LabelEight, ToDateEdit, LabelOne, PrintDateEdit})
        '
        'lbl_List_Database
        '
        lbl_List_Database.Location = New Point(10, 28)
        lbl_List_Database.Text = "Tháng"
        '
        'MonthComboBox
        '
        MonthComboBox.Bounds = New Rectangle(70, 25, 60, 20)
        MonthComboBox.Properties.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12"})
        '
        'VoucherDateLabel
        '
        VoucherDateLabel.Location = New Point(145, 28)
        VoucherDateLabel.Text = "Từ ngày"
        '
        'FromDateEdit
        '
        FromDateEdit.Bounds = New Rectangle(200, 25, 90, 20)
        '
        'LabelEight
        '
        LabelEight.Location = New Point(305, 28)
        LabelEight.Text = "Đến ngày"
        '
        'ToDateEdit
        '
        ToDateEdit.Bounds = New Rectangle(365, 25, 90, 20)
        '
        'LabelOne
        '
        LabelOne.Location = New Point(10, 56)
        LabelOne.Text = "Ngày in"
        '
        'PrintDateEdit
        '
        PrintDateEdit.Bounds = New Rectangle(70, 53, 90, 20)
        '
        'AccountCodeLabel
        '
        AccountCodeLabel.Location = New Point(12, 100)
        AccountCodeLabel.Text = "Tài khoản"
        '
        'AccountCodeLookUp
        '
        AccountCodeLookUp.Bounds = New Rectangle(100, 97, 150, 20)
        '
        'txt_Matk_View
        '
        AccountCodeLookUp.Properties.View = txt_Matk_View
        '
        'GroupCodeLabel
        '
        GroupCodeLabel.Location = New Point(270, 100)
        GroupCodeLabel.Text = "Kho"
        '
        'GroupCodeLookUp
        '
        GroupCodeLookUp.Bounds = New Rectangle(330, 97, 150, 20)
        '
        'GroupCodeView
        '
        GroupCodeLookUp.Properties.View = GroupCodeView
        '
        'AllStockCheck
        '
        AllStockCheck.Bounds = New Rectangle(490, 97, 110, 20)
        AllStockCheck.Text = "Tất cả kho"
        '
        'GroupEight
        '
        GroupEight.Bounds = New Rectangle(6, 124, 596, 76)
        GroupEight.Text = "Danh sách tài khoản in"
        GroupEight.Controls.AddRange(New Control() {AccountListLabel, AccountListEdit, PickAccountsButton, ListAccountsButton, ByAccountListCheck, AllAccountsCheck})
        '
        'AccountListLabel
        '
        AccountListLabel.Location = New Point(10, 28)
        AccountListLabel.Text = "Tài khoản in"
        '
        'AccountListEdit
        '
        AccountListEdit.Bounds = New Rectangle(100, 25, 330, 20)
        '
        'PickAccountsButton
        '
        PickAccountsButton.Bounds = New Rectangle(438, 23, 70, 24)
        PickAccountsButton.Text = "Chọn"
        '
        'ListAccountsButton
        '
        ListAccountsButton.Bounds = New Rectangle(514, 23, 70, 24)
        ListAccountsButton.Text = "Tất cả"
        '
        'ByAccountListCheck
        '
        ByAccountListCheck.Bounds = New Rectangle(10, 50, 250, 20)
        ByAccountListCheck.Text = "In theo danh sách tài khoản"
        '
        'AllAccountsCheck
        '
        AllAccountsCheck.Bounds = New Rectangle(270, 50, 250, 20)
        AllAccountsCheck.Text = "In tất cả tài khoản"
        '
        'CharFilterGroup
        '
        CharFilterGroup.Bounds = New Rectangle(6, 206, 290, 110)
        CharFilterGroup.Text = "Cắt ký tự mã vật tư"
        CharFilterGroup.Controls.AddRange(New Control() {SpecialCharsCheck, LabelSix, FirstCharCountEdit, LabelControl4, LastCharCountEdit, LabelSeven, GroupCodeEdit, LabelControl9, SymbolEdit})
        '
        'SpecialCharsCheck
        '
        SpecialCharsCheck.Bounds = New Rectangle(10, 22, 250, 20)
        SpecialCharsCheck.Text = "In cắt ký tự"
        '
        'LabelSix
        '
        LabelSix.Location = New Point(10, 48)
        LabelSix.Text = "Từ ký tự"
        '
        'FirstCharCountEdit
        '
        FirstCharCountEdit.Bounds = New Rectangle(80, 45, 50, 20)
        '
        'LabelControl4
        '
        LabelControl4.Location = New Point(150, 48)
        LabelControl4.Text = "Đến ký tự"
        '
        'LastCharCountEdit
        '
        LastCharCountEdit.Bounds = New Rectangle(220, 45, 50, 20)
        '
        'LabelSeven
        '
        LabelSeven.Location = New Point(10, 76)
        LabelSeven.Text = "Nhóm mã"
        '
        'GroupCodeEdit
        '
        GroupCodeEdit.Bounds = New Rectangle(80, 73, 50, 20)
        '
        'LabelControl9
        '
        LabelControl9.Location = New Point(150, 76)
        LabelControl9.Text = "Ký hiệu"
        '
        'SymbolEdit
        '
        SymbolEdit.Bounds = New Rectangle(220, 73, 50, 20)
        '
        'GroupItemGroup
        '
        GroupItemGroup.Bounds = New Rectangle(302, 206, 300, 140)
        GroupItemGroup.Text = "Nhóm vật tư"
        GroupItemGroup.Controls.AddRange(New Control() {LabelFive, GroupCombo, LabelTen, Group1Edit, LabelEleven, Group2Edit, LabelTwelve, Group3Edit, LabelThirteen, Group4Edit, LabelControl14, Group5Edit, Opt_InTheoNhom, AllGroupCodesCheck, AllGroupsCheck})
        '
        'LabelFive
        '
        LabelFive.Location = New Point(10, 26)
        LabelFive.Text = "Nhóm"
        '
        'GroupCombo
        '
        GroupCombo.Bounds = New Rectangle(80, 23, 200, 20)
        GroupCombo.Properties.Items.AddRange(New Object() {"Nhóm 1", "Nhóm 2", "Nhóm 3", "Nhóm 4", "Nhóm 5"})
        '
        'LabelTen
        '
        LabelTen.Location = New Point(10, 52)
        LabelTen.Text = "Nhóm 1"
        '
        'Group1Edit
        '
        Group1Edit.Bounds = New Rectangle(60, 49, 80, 20)
        '
        'LabelEleven
        '
        LabelEleven.Location = New Point(155, 52)
        LabelEleven.Text = "Nhóm 2"
        '
        'Group2Edit
        '
        Group2Edit.Bounds = New Rectangle(205, 49, 80, 20)
        '
        'LabelTwelve
        '
        LabelTwelve.Location = New Point(10, 78)
        LabelTwelve.Text = "Nhóm 3"
        '
        'Group3Edit
        '
        Group3Edit.Bounds = New Rectangle(60, 75, 80, 20)
        '
        'LabelThirteen
        '
        LabelThirteen.Location = New Point(155, 78)
        LabelThirteen.Text = "Nhóm 4"
        '
        'Group4Edit
        '
        Group4Edit.Bounds = New Rectangle(205, 75, 80, 20)
        '
        'LabelControl14
        '
        LabelControl14.Location = New Point(10, 104)
        LabelControl14.Text = "Nhóm 5"
        '
        'Group5Edit
        '
        Group5Edit.Bounds = New Rectangle(60, 101, 80, 20)
        '
        'Opt_InTheoNhom
        '
        Opt_InTheoNhom.Bounds = New Rectangle(155, 100, 140, 20)
        Opt_InTheoNhom.Text = "In theo nhóm"
        '
        'AllGroupCodesCheck
        '
        AllGroupCodesCheck.Bounds = New Rectangle(155, 118, 140, 20)
        AllGroupCodesCheck.Text = "Tất cả mã nhóm"
        '
        'AllGroupsCheck
        '
        AllGroupsCheck.Bounds = New Rectangle(10, 122, 140, 18)
        AllGroupsCheck.Text = "Tất cả nhóm"
        '
        'GroupFive
        '
        GroupFive.Bounds = New Rectangle(6, 322, 290, 84)
        GroupFive.Text = "Mẫu in"
        GroupFive.Controls.AddRange(New Control() {PrintStyleRadio})
        '
        'PrintStyleRadio
        '
        PrintStyleRadio.Bounds = New Rectangle(8, 22, 274, 56)
        PrintStyleRadio.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "Sổ chi tiết"), New RadioGroupItem(1, "Bảng tổng hợp nhập xuất tồn")})
        '
        'LabelFifteen
        '
        LabelFifteen.Location = New Point(310, 356)
        LabelFifteen.Text = "Loại tiền"
        '
        'CurrencyCombo
        '
        CurrencyCombo.Bounds = New Rectangle(380, 353, 80, 20)
        CurrencyCombo.Properties.Items.AddRange(New Object() {"VNĐ", "USD"})
        '
        'LabelControl16
        '
        LabelControl16.Location = New Point(470, 356)
        LabelControl16.Text = "Mẫu"
        '
        'ModelCombo
        '
        ModelCombo.Bounds = New Rectangle(510, 353, 90, 20)
        ModelCombo.Properties.Items.AddRange(New Object() {"Mẫu 01", "Mẫu 02"})
        '
        'PrintQuantityCheck
        '
        PrintQuantityCheck.Bounds = New Rectangle(310, 380, 140, 20)
        PrintQuantityCheck.Text = "In số lượng"
        '
        'ExportCheck
        '
        ExportCheck.Bounds = New Rectangle(450, 380, 150, 20)
        ExportCheck.Text = "Xuất ra Excel"
        '
        'UseReportCheck
        '
        UseReportCheck.Bounds = New Rectangle(310, 400, 140, 20)
        UseReportCheck.Text = "Dùng mẫu báo cáo"
        '
        'SecondTabPage
        '
        SecondTabPage.Text = "Tổng hợp"
        SecondTabPage.Controls.AddRange(New Control() {Cmd_XemTongHop, SummaryGrid})
        '
        'Cmd_XemTongHop
        '
        Cmd_XemTongHop.Bounds = New Rectangle(6, 6, 110, 24)
        Cmd_XemTongHop.Text = "Xem tổng hợp"
        '
        'SummaryGrid
        '
        SummaryGrid.Bounds = New Rectangle(6, 36, 596, 374)
        '
        'SummaryGridView
        '
        SummaryGrid.MainView = SummaryGridView
        '
        'ThirdTabPage
        '
        ThirdTabPage.Text = "Chi tiết"
        ThirdTabPage.Controls.AddRange(New Control() {TitleDmfLabel, LabelControl24, ItemCodeLookUp, LabelTwentyFive, txt_Madmf12, LabelTwentyThree, UnitLabel, DetailGrid, LabelThree, LabelSeventeen, LabelEighteen, ImportUnitEdit, ImportEdit, LabelNineteen, ExportUnitEdit, ExportOutEdit, LabelTwenty, StockUnitEdit, StockEdit, LabelControl27, LabelTwentyOne, txt_VndTon_Ck, LabelTwentyTwo, StockDiscountEdit, LabelTwentySix})
        '
        'TitleDmfLabel
        '
        TitleDmfLabel.Location = New Point(6, 10)
        TitleDmfLabel.Text = "CHI TIẾT VẬT TƯ"
        TitleDmfLabel.Font = New Font("Tahoma", 9!, FontStyle.Bold)
        '
        'LabelControl24
        '
        LabelControl24.Location = New Point(160, 10)
        LabelControl24.Text = "Mã vật tư"
        '
        'ItemCodeLookUp
        '
        ItemCodeLookUp.Bounds = New Rectangle(230, 7, 140, 20)
        '
        'ItemCodeView
        '
        ItemCodeLookUp.Properties.View = ItemCodeView
        '
        'LabelTwentyFive
        '
        LabelTwentyFive.Location = New Point(380, 10)
        LabelTwentyFive.Text = "Tên:"
        '
        'txt_Madmf12
        '
        txt_Madmf12.Location = New Point(410, 10)
        '
        'LabelTwentyThree
        '
        LabelTwentyThree.Location = New Point(530, 10)
        LabelTwentyThree.Text = "ĐVT:"
        '
        'UnitLabel
        '
        UnitLabel.Location = New Point(565, 10)
        '
        'DetailGrid
        '
        DetailGrid.Bounds = New Rectangle(6, 34, 596, 270)
        '
        'DetailGridView
        '
        DetailGrid.MainView = DetailGridView
        '
        'LabelThree
        '
        LabelThree.Location = New Point(110, 312)
        LabelThree.Text = "Số lượng"
        '
        'LabelSeventeen
        '
        LabelSeventeen.Location = New Point(210, 312)
        LabelSeventeen.Text = "Giá trị"
        '
        'LabelEighteen
        '
        LabelEighteen.Location = New Point(6, 334)
        LabelEighteen.Text = "Nhập"
        '
        'ImportUnitEdit
        '
        ImportUnitEdit.Bounds = New Rectangle(110, 331, 90, 20)
        '
        'ImportEdit
        '
        ImportEdit.Bounds = New Rectangle(210, 331, 110, 20)
        '
        'LabelNineteen
        '
        LabelNineteen.Location = New Point(6, 358)
        LabelNineteen.Text = "Xuất"
        '
        'ExportUnitEdit
        '
        ExportUnitEdit.Bounds = New Rectangle(110, 355, 90, 20)
        '
        'ExportOutEdit
        '
        ExportOutEdit.Bounds = New Rectangle(210, 355, 110, 20)
        '
        'LabelTwenty
        '
        LabelTwenty.Location = New Point(6, 382)
        LabelTwenty.Text = "Tồn cuối kỳ"
        '
        'StockUnitEdit
        '
        StockUnitEdit.Bounds = New Rectangle(110, 379, 90, 20)
        '
        'StockEdit
        '
        StockEdit.Bounds = New Rectangle(210, 379, 110, 20)
        '
        'LabelControl27
        '
        LabelControl27.Location = New Point(340, 312)
        LabelControl27.Text = "Theo ngoại tệ"
        '
        'LabelTwentyOne
        '
        LabelTwentyOne.Location = New Point(340, 334)
        LabelTwentyOne.Text = "Tồn (ngoại tệ)"
        '
        'txt_VndTon_Ck
        '
        txt_VndTon_Ck.Bounds = New Rectangle(450, 331, 110, 20)
        '
        'LabelTwentyTwo
        '
        LabelTwentyTwo.Location = New Point(340, 358)
        LabelTwentyTwo.Text = "Chiết khấu"
        '
        'StockDiscountEdit
        '
        StockDiscountEdit.Bounds = New Rectangle(450, 355, 110, 20)
        '
        'LabelTwentySix
        '
        LabelTwentySix.Location = New Point(340, 382)
        LabelTwentySix.Text = "(theo loại tiền đã chọn)"
        '
        'ProgressBar
        '
        ProgressBar.Bounds = New Rectangle(12, 488, 616, 14)
        '
        'Cmd_In
        '
        Cmd_In.Bounds = New Rectangle(458, 510, 80, 26)
        Cmd_In.Text = "In"
        '
        'ExitButton
        '
        ExitButton.Bounds = New Rectangle(548, 510, 80, 26)
        ExitButton.Text = "Thoát"
        '
        'AccountPrintForm7
        '
        ClientSize = New Size(640, 548)
        StartPosition = FormStartPosition.CenterScreen
        Text = "Sổ chi tiết vật tư"
        Controls.AddRange(New Control() {TitleLabel, MainTabControl, ProgressBar, Cmd_In, ExitButton})
        Name = "AccountPrintForm7"
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents PrintOptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PrintDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents VoucherDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelEight As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbl_List_Database As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MonthComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents FromDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelOne As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupFive As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PrintStyleRadio As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Cmd_In As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents AccountCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AccountCodeLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents txt_Matk_View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GroupCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupCodeLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents GroupCodeView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GroupEight As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PickAccountsButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents AccountListLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AccountListEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SpecialCharsCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CharFilterGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelSix As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FirstCharCountEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelSeven As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupCodeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SymbolEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LastCharCountEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PrintQuantityCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GroupItemGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelFive As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelTen As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Group1Edit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelThirteen As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Group4Edit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelTwelve As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Group3Edit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelEleven As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Group2Edit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Group5Edit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents AllAccountsCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Opt_InTheoNhom As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents AllGroupCodesCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents AllGroupsCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelFifteen As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ListAccountsButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CurrencyCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents ModelCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents ExportCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents UseReportCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ByAccountListCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents MainTabControl As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents FirstTabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents SecondTabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents SummaryGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents SummaryGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ThirdTabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents Cmd_XemTongHop As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TitleDmfLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelThree As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelSeventeen As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelEighteen As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ExportUnitEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelNineteen As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ExportOutEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelTwenty As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ImportUnitEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelTwentyOne As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ImportEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelTwentyTwo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents StockUnitEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelTwentyThree As DevExpress.XtraEditors.LabelControl
    Friend WithEvents StockEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DetailGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents DetailGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LabelControl27 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelTwentyFive As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt_VndTon_Ck As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelTwentySix As DevExpress.XtraEditors.LabelControl
    Friend WithEvents StockDiscountEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents UnitLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl24 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ItemCodeLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents ItemCodeView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents txt_Madmf12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AllStockCheck As DevExpress.XtraEditors.CheckEdit
End Class
