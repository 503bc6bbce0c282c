Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial NotInheritable Class StockReportForm2
    Inherits DevExpress.XtraEditors.XtraForm

    'XtraForm overrides dispose to clean up the component list.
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
        DateRangeGroup = New GroupControl()
        DateRangeLabel = New LabelControl()
        PrintDateEdit = New TextEdit()
        VoucherDateLabel = New LabelControl()
        ToDateEdit = New TextEdit()
        ToDateLabel = New LabelControl()
        lbl_List_Database = New LabelControl()
        MonthEdit = New ComboBoxEdit()
        FromDateEdit = New TextEdit()
        FromDateLabel = New LabelControl()
        OutputOptionsGroup = New GroupControl()
        TemplateRadio = New RadioGroup()
        ExitButton = New SimpleButton()
        Cmd_In = New SimpleButton()
        ProgressBar = New ProgressBarControl()
        AccountCodeLabel = New LabelControl()
        AccountCodeEdit = New GridLookUpEdit()
        txt_Matk_View = New GridView()
        PartnerCodeLabel = New LabelControl()
        WarehouseEdit = New GridLookUpEdit()
        WarehouseView = New GridView()
        ListWarehouseAccountsButton = New SimpleButton()
        SubtotalLabel = New LabelControl()
        SubtotalGroupEdit = New ComboBoxEdit()
        QuantityLabel = New LabelControl()
        QuantityEdit = New ComboBoxEdit()
        CurrencyLabel = New LabelControl()
        CurrencyTypeEdit = New ComboBoxEdit()
        ToCharsLabel = New LabelControl()
        ToCharCountEdit = New TextEdit()
        FromCharsLabel = New LabelControl()
        TxtTuSoKyTu = New TextEdit()
        ItemCodeLabel = New LabelControl()
        txt_Mahh = New TextEdit()
        SymbolLabel = New LabelControl()
        SymbolEdit = New TextEdit()
        CheckAllAccountsCheck = New CheckEdit()
        ChooseAccountsButton = New SimpleButton()
        AccountListEdit = New TextEdit()
        ItemGroupLabel = New LabelControl()
        ItemGroupEdit = New GridLookUpEdit()
        MainGridView = New GridView()
        WarehouseListEdit = New TextEdit()
        ChooseWarehouseButton = New SimpleButton()
        CheckAllWarehousesCheck = New CheckEdit()
        PrintByAccountsCheck = New CheckEdit()
        PrintByWarehousesCheck = New CheckEdit()
        GroupControl1 = New GroupControl()
        PrintUnit2Check = New CheckEdit()
        PrintWarehouseNameCheck = New CheckEdit()
        SuspendLayout()
        lbl_List_Database.Location = New Point(12, 10)
        DateRangeGroup.Bounds = New Rectangle(12, 30, 576, 84)
        DateRangeGroup.Text = "Thời gian"
        DateRangeLabel.Location = New Point(10, 28)
        DateRangeLabel.Text = "Tháng"
        MonthEdit.Bounds = New Rectangle(70, 25, 60, 20)
        MonthEdit.Properties.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12"})
        FromDateLabel.Location = New Point(145, 28)
        FromDateLabel.Text = "Từ ngày"
        FromDateEdit.Bounds = New Rectangle(200, 25, 90, 20)
        ToDateLabel.Location = New Point(305, 28)
        ToDateLabel.Text = "Đến ngày"
        ToDateEdit.Bounds = New Rectangle(365, 25, 90, 20)
        VoucherDateLabel.Location = New Point(10, 56)
        VoucherDateLabel.Text = "Ngày in"
        PrintDateEdit.Bounds = New Rectangle(70, 53, 90, 20)
        ItemCodeLabel.Location = New Point(22, 126)
        ItemCodeLabel.Text = "Mã vật tư"
        txt_Mahh.Bounds = New Rectangle(120, 123, 150, 20)
        PartnerCodeLabel.Location = New Point(290, 126)
        PartnerCodeLabel.Text = "Mã kho"
        WarehouseEdit.Bounds = New Rectangle(390, 123, 150, 20)
        WarehouseEdit.Properties.View = WarehouseView
        AccountCodeLabel.Location = New Point(22, 152)
        AccountCodeLabel.Text = "Tài khoản"
        AccountCodeEdit.Bounds = New Rectangle(120, 149, 150, 20)
        AccountCodeEdit.Properties.View = txt_Matk_View
        ItemGroupLabel.Location = New Point(290, 152)
        ItemGroupLabel.Text = "Nhóm hàng"
        ItemGroupEdit.Bounds = New Rectangle(390, 149, 150, 20)
        ItemGroupEdit.Properties.View = MainGridView
        AccountListEdit.Bounds = New Rectangle(120, 175, 270, 20)
        ChooseAccountsButton.Bounds = New Rectangle(396, 173, 92, 24)
        ChooseAccountsButton.Text = "Chọn TK"
        ListWarehouseAccountsButton.Bounds = New Rectangle(494, 173, 92, 24)
        ListWarehouseAccountsButton.Text = "TK hàng tồn kho"
        CheckAllAccountsCheck.Bounds = New Rectangle(20, 199, 160, 20)
        CheckAllAccountsCheck.Text = "Tất cả tài khoản"
        PrintByAccountsCheck.Bounds = New Rectangle(190, 199, 200, 20)
        PrintByAccountsCheck.Text = "In theo danh sách TK"
        WarehouseListEdit.Bounds = New Rectangle(120, 223, 270, 20)
        ChooseWarehouseButton.Bounds = New Rectangle(396, 221, 92, 24)
        ChooseWarehouseButton.Text = "Chọn kho"
        CheckAllWarehousesCheck.Bounds = New Rectangle(20, 247, 160, 20)
        CheckAllWarehousesCheck.Text = "Tất cả kho"
        PrintByWarehousesCheck.Bounds = New Rectangle(190, 247, 200, 20)
        PrintByWarehousesCheck.Text = "In theo danh sách kho"
        FromCharsLabel.Location = New Point(22, 276)
        FromCharsLabel.Text = "Từ ký tự"
        TxtTuSoKyTu.Bounds = New Rectangle(80, 273, 40, 20)
        ToCharsLabel.Location = New Point(130, 276)
        ToCharsLabel.Text = "Đến ký tự"
        ToCharCountEdit.Bounds = New Rectangle(190, 273, 40, 20)
        SymbolLabel.Location = New Point(250, 276)
        SymbolLabel.Text = "Ký hiệu"
        SymbolEdit.Bounds = New Rectangle(300, 273, 90, 20)
        SubtotalLabel.Location = New Point(22, 302)
        SubtotalLabel.Text = "Cộng theo"
        SubtotalGroupEdit.Bounds = New Rectangle(120, 299, 120, 20)
        SubtotalGroupEdit.Properties.Items.AddRange(New Object() {"Không", "Ngày", "Chứng từ"})
        QuantityLabel.Location = New Point(250, 302)
        QuantityLabel.Text = "Số lượng"
        QuantityEdit.Bounds = New Rectangle(300, 299, 90, 20)
        QuantityEdit.Properties.Items.AddRange(New Object() {"Có", "Không"})
        CurrencyLabel.Location = New Point(400, 302)
        CurrencyLabel.Text = "Loại tiền"
        CurrencyTypeEdit.Bounds = New Rectangle(460, 299, 110, 20)
        CurrencyTypeEdit.Properties.Items.AddRange(New Object() {"VNĐ", "Ngoại tệ"})
        OutputOptionsGroup.Bounds = New Rectangle(12, 328, 280, 70)
        OutputOptionsGroup.Text = "Mẫu in"
        TemplateRadio.Bounds = New Rectangle(8, 22, 264, 42)
        TemplateRadio.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "Số lượng"), New RadioGroupItem(1, "Số lượng và giá trị")})
        GroupControl1.Bounds = New Rectangle(308, 328, 280, 70)
        GroupControl1.Text = "Tùy chọn"
        PrintUnit2Check.Bounds = New Rectangle(8, 22, 260, 20)
        PrintUnit2Check.Text = "In đơn vị tính"
        PrintWarehouseNameCheck.Bounds = New Rectangle(8, 44, 260, 20)
        PrintWarehouseNameCheck.Text = "In tên kho"
        ProgressBar.Bounds = New Rectangle(12, 406, 576, 14)
        Cmd_In.Bounds = New Rectangle(418, 430, 80, 26)
        Cmd_In.Text = "In"
        ExitButton.Bounds = New Rectangle(508, 430, 80, 26)
        ExitButton.Text = "Thoát"
        DateRangeGroup.Controls.AddRange(New Control() {DateRangeLabel, MonthEdit, FromDateLabel, FromDateEdit, ToDateLabel, ToDateEdit, VoucherDateLabel, PrintDateEdit})
        OutputOptionsGroup.Controls.AddRange(New Control() {TemplateRadio})
        GroupControl1.Controls.AddRange(New Control() {PrintUnit2Check, PrintWarehouseNameCheck})
        ClientSize = New Size(600, 470)
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Text = "Thẻ kho"
        Controls.AddRange(New Control() {lbl_List_Database, DateRangeGroup, ItemCodeLabel, txt_Mahh, PartnerCodeLabel, WarehouseEdit, AccountCodeLabel, AccountCodeEdit, ItemGroupLabel, ItemGroupEdit, AccountListEdit, ChooseAccountsButton, ListWarehouseAccountsButton, CheckAllAccountsCheck, PrintByAccountsCheck, WarehouseListEdit, ChooseWarehouseButton, CheckAllWarehousesCheck, PrintByWarehousesCheck, FromCharsLabel, TxtTuSoKyTu, ToCharsLabel, ToCharCountEdit, SymbolLabel, SymbolEdit, SubtotalLabel, SubtotalGroupEdit, QuantityLabel, QuantityEdit, CurrencyLabel, CurrencyTypeEdit, OutputOptionsGroup, GroupControl1, ProgressBar, Cmd_In, ExitButton})
        Name = "StockReportForm2"
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents DateRangeGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents DateRangeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PrintDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents VoucherDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ToDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbl_List_Database As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MonthEdit As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents FromDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FromDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents OutputOptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents TemplateRadio As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Cmd_In As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents AccountCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AccountCodeEdit As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents txt_Matk_View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PartnerCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents WarehouseEdit As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents WarehouseView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ListWarehouseAccountsButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SubtotalLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SubtotalGroupEdit As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents QuantityLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents QuantityEdit As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents CurrencyLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CurrencyTypeEdit As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents ToCharsLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToCharCountEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FromCharsLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtTuSoKyTu As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ItemCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt_Mahh As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SymbolLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SymbolEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CheckAllAccountsCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ChooseAccountsButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents AccountListEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ItemGroupLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ItemGroupEdit As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents MainGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents WarehouseListEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ChooseWarehouseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CheckAllWarehousesCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PrintByAccountsCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PrintByWarehousesCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PrintUnit2Check As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PrintWarehouseNameCheck As DevExpress.XtraEditors.CheckEdit
End Class
