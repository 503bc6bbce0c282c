Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Controls
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReportPrintForm12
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
        MainGroup = New GroupControl()
        DatabaseListLabel = New LabelControl()
        MonthComboBox = New ComboBoxEdit()
        DateLabel = New LabelControl()
        FromDateEdit = New TextEdit()
        VoucherDateLabel = New LabelControl()
        ToDateEdit = New TextEdit()
        HeaderLabel = New LabelControl()
        PrintDateEdit = New TextEdit()
        AccountCodeLabel = New LabelControl()
        AccountCodeLookUp = New GridLookUpEdit()
        AccountCodeView = New GridView()
        FilterLabel = New LabelControl()
        MadmLookUp = New GridLookUpEdit()
        MadmView = New GridView()
        ItemCodeLabel = New LabelControl()
        txt_MaNhom = New GridLookUpEdit()
        GroupCodeView = New GridView()
        GroupLabel = New LabelControl()
        AccountListLabel = New LabelControl()
        AccountListEdit = New TextEdit()
        ChooseAccountsButton = New SimpleButton()
        ListAccountsButton = New SimpleButton()
        PrintByListCheck = New CheckEdit()
        Opt_Intatcatkcn = New CheckEdit()
        LabelControl16 = New LabelControl()
        CurrencyComboBox = New ComboBoxEdit()
        ModelComboBox = New ComboBoxEdit()
        Grp_ChonCatKyTu = New GroupControl()
        CharRangeLabel = New LabelControl()
        FromCharEdit = New TextEdit()
        CharLabel = New LabelControl()
        ToCharEdit = New TextEdit()
        CodeGroupLabel = New LabelControl()
        CodeGroupEdit = New TextEdit()
        SymbolLabel = New LabelControl()
        SymbolEdit = New TextEdit()
        ReportGroup = New GroupControl()
        TotalByGroupCheck = New CheckEdit()
        Opt_InTheoNhom = New CheckEdit()
        TotalByAccountCheck = New CheckEdit()
        TotalByParentCodeCheck = New CheckEdit()
        PrintQuantityCheck = New CheckEdit()
        RecalculateValueCheck = New CheckEdit()
        UseReportCheck = New CheckEdit()
        TransferPrintCheck = New CheckEdit()
        GroupControl5 = New GroupControl()
        PrintStyleRadio = New RadioGroup()
        Prg = New ProgressBarControl()
        PrintButton = New SimpleButton()
        ExitButton = New SimpleButton()
        SuspendLayout()
        TitleLabel.Location = New Point(12, 10)
        TitleLabel.Text = "TỔNG HỢP CÔNG NỢ"
        TitleLabel.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        MainGroup.Bounds = New Rectangle(12, 36, 536, 84)
        MainGroup.Text = "Thời gian"
        MainGroup.Controls.AddRange(New Control() {DatabaseListLabel, MonthComboBox, DateLabel, FromDateEdit, VoucherDateLabel, ToDateEdit, HeaderLabel, PrintDateEdit})
        DatabaseListLabel.Location = New Point(10, 28)
        DatabaseListLabel.Text = "Tháng"
        MonthComboBox.Bounds = New Rectangle(70, 25, 60, 20)
        MonthComboBox.Properties.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12"})
        DateLabel.Location = New Point(145, 28)
        DateLabel.Text = "Từ ngày"
        FromDateEdit.Bounds = New Rectangle(200, 25, 90, 20)
        VoucherDateLabel.Location = New Point(305, 28)
        VoucherDateLabel.Text = "Đến ngày"
        ToDateEdit.Bounds = New Rectangle(365, 25, 90, 20)
        HeaderLabel.Location = New Point(10, 56)
        HeaderLabel.Text = "Ngày in"
        PrintDateEdit.Bounds = New Rectangle(70, 53, 90, 20)
        AccountCodeLabel.Location = New Point(22, 132)
        AccountCodeLabel.Text = "Tài khoản"
        AccountCodeLookUp.Bounds = New Rectangle(110, 129, 150, 20)
        AccountCodeLookUp.Properties.View = AccountCodeView
        FilterLabel.Location = New Point(22, 158)
        FilterLabel.Text = "Đối tượng"
        MadmLookUp.Bounds = New Rectangle(110, 155, 250, 20)
        MadmLookUp.Properties.View = MadmView
        ItemCodeLabel.Location = New Point(22, 184)
        ItemCodeLabel.Text = "Mã nhóm"
        txt_MaNhom.Bounds = New Rectangle(110, 181, 150, 20)
        txt_MaNhom.Properties.View = GroupCodeView
        GroupLabel.Location = New Point(270, 184)
        GroupLabel.Text = "(để trống: tất cả)"
        AccountListLabel.Location = New Point(22, 210)
        AccountListLabel.Text = "Tài khoản in"
        AccountListEdit.Bounds = New Rectangle(110, 207, 250, 20)
        ChooseAccountsButton.Bounds = New Rectangle(368, 205, 85, 24)
        ChooseAccountsButton.Text = "Chọn TK"
        ListAccountsButton.Bounds = New Rectangle(463, 205, 85, 24)
        ListAccountsButton.Text = "Tất cả TK"
        PrintByListCheck.Bounds = New Rectangle(108, 233, 220, 20)
        PrintByListCheck.Text = "In theo danh sách tài khoản"
        Opt_Intatcatkcn.Bounds = New Rectangle(330, 233, 220, 20)
        Opt_Intatcatkcn.Text = "In cả đối tượng không phát sinh"
        LabelControl16.Location = New Point(22, 262)
        LabelControl16.Text = "Loại tiền"
        CurrencyComboBox.Bounds = New Rectangle(110, 259, 100, 20)
        CurrencyComboBox.Properties.Items.AddRange(New Object() {"VNĐ", "Ngoại tệ"})
        ModelComboBox.Bounds = New Rectangle(220, 259, 140, 20)
        ModelComboBox.Properties.Items.AddRange(New Object() {"Mẫu chuẩn"})
        Grp_ChonCatKyTu.Bounds = New Rectangle(12, 288, 536, 52)
        Grp_ChonCatKyTu.Text = "Chọn theo ký tự của mã đối tượng"
        Grp_ChonCatKyTu.Controls.AddRange(New Control() {CharRangeLabel, FromCharEdit, CharLabel, ToCharEdit, CodeGroupLabel, CodeGroupEdit, SymbolLabel, SymbolEdit})
        CharRangeLabel.Location = New Point(10, 27)
        CharRangeLabel.Text = "Từ ký tự"
        FromCharEdit.Bounds = New Rectangle(65, 24, 35, 20)
        CharLabel.Location = New Point(108, 27)
        CharLabel.Text = "đến"
        ToCharEdit.Bounds = New Rectangle(135, 24, 35, 20)
        CodeGroupLabel.Location = New Point(185, 27)
        CodeGroupLabel.Text = "Bằng"
        CodeGroupEdit.Bounds = New Rectangle(220, 24, 90, 20)
        SymbolLabel.Location = New Point(325, 27)
        SymbolLabel.Text = "Bắt đầu bằng"
        SymbolEdit.Bounds = New Rectangle(405, 24, 90, 20)
        ReportGroup.Bounds = New Rectangle(12, 346, 360, 118)
        ReportGroup.Text = "Tuỳ chọn"
        ReportGroup.Controls.AddRange(New Control() {TotalByGroupCheck, Opt_InTheoNhom, TotalByAccountCheck, TotalByParentCodeCheck, PrintQuantityCheck, RecalculateValueCheck, UseReportCheck, TransferPrintCheck})
        TotalByGroupCheck.Bounds = New Rectangle(10, 24, 170, 20)
        TotalByGroupCheck.Text = "Cộng theo nhóm"
        Opt_InTheoNhom.Bounds = New Rectangle(185, 24, 170, 20)
        Opt_InTheoNhom.Text = "In theo nhóm"
        TotalByAccountCheck.Bounds = New Rectangle(10, 46, 170, 20)
        TotalByAccountCheck.Text = "Cộng theo tài khoản"
        TotalByParentCodeCheck.Bounds = New Rectangle(185, 46, 170, 20)
        TotalByParentCodeCheck.Text = "Cộng theo mã mẹ"
        PrintQuantityCheck.Bounds = New Rectangle(10, 68, 170, 20)
        PrintQuantityCheck.Text = "In số lượng"
        RecalculateValueCheck.Bounds = New Rectangle(185, 68, 170, 20)
        RecalculateValueCheck.Text = "Tính lại giá trị"
        UseReportCheck.Bounds = New Rectangle(10, 90, 170, 20)
        UseReportCheck.Text = "Dùng mẫu báo cáo"
        TransferPrintCheck.Bounds = New Rectangle(185, 90, 170, 20)
        TransferPrintCheck.Text = "In chuyển trang"
        GroupControl5.Bounds = New Rectangle(378, 346, 170, 118)
        GroupControl5.Text = "Mẫu in"
        GroupControl5.Controls.AddRange(New Control() {PrintStyleRadio})
        PrintStyleRadio.Bounds = New Rectangle(8, 22, 154, 60)
        PrintStyleRadio.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "Theo đối tượng"), New RadioGroupItem(1, "Theo nhóm")})
        Prg.Bounds = New Rectangle(12, 474, 536, 14)
        PrintButton.Bounds = New Rectangle(378, 500, 80, 26)
        PrintButton.Text = "In"
        ExitButton.Bounds = New Rectangle(468, 500, 80, 26)
        ExitButton.Text = "Thoát"
        ClientSize = New Size(560, 560)
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Text = "Tổng hợp công nợ"
        Controls.AddRange(New Control() {TitleLabel, MainGroup, AccountCodeLabel, AccountCodeLookUp, FilterLabel, MadmLookUp, ItemCodeLabel, txt_MaNhom, GroupLabel, AccountListLabel, AccountListEdit, ChooseAccountsButton, ListAccountsButton, PrintByListCheck, Opt_Intatcatkcn, LabelControl16, CurrencyComboBox, ModelComboBox, Grp_ChonCatKyTu, ReportGroup, GroupControl5, Prg, PrintButton, ExitButton})
        Name = "ReportPrintForm12"
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MainGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents FilterLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MadmLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents MadmView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PrintByListCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ListAccountsButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GroupLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AccountCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AccountCodeLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents AccountCodeView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ItemCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt_MaNhom As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents GroupCodeView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PrintButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Opt_Intatcatkcn As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents AccountListLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ChooseAccountsButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents HeaderLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AccountListEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PrintDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents VoucherDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DatabaseListLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MonthComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents FromDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CurrencyComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents ModelComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents GroupControl5 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PrintStyleRadio As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents Grp_ChonCatKyTu As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CharRangeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToCharEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CharLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FromCharEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CodeGroupLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CodeGroupEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SymbolLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SymbolEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ReportGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents UseReportCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents TransferPrintCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents TotalByGroupCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents TotalByParentCodeCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Opt_InTheoNhom As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents TotalByAccountCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PrintQuantityCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Prg As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents RecalculateValueCheck As DevExpress.XtraEditors.CheckEdit
End Class
