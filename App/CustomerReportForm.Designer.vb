Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Controls
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CustomerReportForm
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
        LabelControl5 = New LabelControl()
        DatabaseListLabel = New LabelControl()
        DateGroup = New GroupControl()
        MonthLabel = New LabelControl()
        MonthCombo = New ComboBoxEdit()
        PeriodLabel = New LabelControl()
        FromDateText = New TextEdit()
        lbl_NgayCT = New LabelControl()
        ToDateText = New TextEdit()
        DateCaptionLabel = New LabelControl()
        PrintDateText = New TextEdit()
        FilterGroup = New GroupControl()
        CustomerCodeLabel = New LabelControl()
        CustomerCodeLookup = New GridLookUpEdit()
        CustomerCodeGridView = New GridView()
        CustomerCodeCaption = New LabelControl()
        CustomerGroupText = New TextEdit()
        LabelControl4 = New LabelControl()
        GroupCodeLookup = New GridLookUpEdit()
        GroupCodeGridView = New GridView()
        LabelControl8 = New LabelControl()
        GroupCodeMainLookup = New GridLookUpEdit()
        GroupCodeMainGridView = New GridView()
        LabelControl7 = New LabelControl()
        InvoiceNumberLookup = New GridLookUpEdit()
        InvoiceNumberGridView = New GridView()
        SalesAgentGroup = New GroupControl()
        SalesAgentLookup = New GridLookUpEdit()
        SalesAgentGridView = New GridView()
        AccountGroupControl = New GroupControl()
        AccountCodeCaptionLabel = New LabelControl()
        AccountCodeLookupEdit = New GridLookUpEdit()
        AccountCodeGridView = New GridView()
        AccountListLabel = New LabelControl()
        AccountListText = New TextEdit()
        SelectAccountsButton = New SimpleButton()
        InterestByAccountCheck = New CheckEdit()
        PrintAllAccountsCheck = New CheckEdit()
        PrintSubAccountsCheck = New CheckEdit()
        DeductReceivableCheck = New CheckEdit()
        Opt_XuLyBuTruKH = New CheckEdit()
        SyncOffsetCheck = New CheckEdit()
        Opt_GopTheoMadtpn = New CheckEdit()
        OptionsGroup = New GroupControl()
        CurrencyRadio = New RadioGroup()
        LanguageRadio = New RadioGroup()
        PrintTemplateRadio = New RadioGroup()
        ProgressBar = New ProgressBarControl()
        LoadAllComboButton = New SimpleButton()
        PrintButton = New SimpleButton()
        ExitButton = New SimpleButton()
        SuspendLayout()
        LabelControl5.Location = New Point(12, 10)
        LabelControl5.Text = "CÔNG NỢ THEO KHÁCH HÀNG"
        LabelControl5.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        DatabaseListLabel.Location = New Point(300, 12)
        DatabaseListLabel.Text = ""
        DateGroup.Bounds = New Rectangle(12, 36, 536, 84)
        DateGroup.Text = "Thời gian"
        DateGroup.Controls.AddRange(New Control() {MonthLabel, MonthCombo, PeriodLabel, FromDateText, lbl_NgayCT, ToDateText, DateCaptionLabel, PrintDateText})
        MonthLabel.Location = New Point(10, 28)
        MonthLabel.Text = "Tháng"
        MonthCombo.Bounds = New Rectangle(70, 25, 60, 20)
        MonthCombo.Properties.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12"})
        PeriodLabel.Location = New Point(145, 28)
        PeriodLabel.Text = "Từ ngày"
        FromDateText.Bounds = New Rectangle(200, 25, 90, 20)
        lbl_NgayCT.Location = New Point(305, 28)
        lbl_NgayCT.Text = "Đến ngày"
        ToDateText.Bounds = New Rectangle(365, 25, 90, 20)
        DateCaptionLabel.Location = New Point(10, 56)
        DateCaptionLabel.Text = "Ngày in"
        PrintDateText.Bounds = New Rectangle(70, 53, 90, 20)
        FilterGroup.Bounds = New Rectangle(12, 126, 536, 110)
        FilterGroup.Text = "Khách hàng"
        FilterGroup.Controls.AddRange(New Control() {CustomerCodeLabel, CustomerCodeLookup, CustomerCodeCaption, CustomerGroupText, LabelControl4, GroupCodeLookup, LabelControl8, GroupCodeMainLookup, LabelControl7, InvoiceNumberLookup})
        CustomerCodeLabel.Location = New Point(10, 28)
        CustomerCodeLabel.Text = "Khách hàng"
        CustomerCodeLookup.Bounds = New Rectangle(95, 25, 170, 20)
        CustomerCodeLookup.Properties.View = CustomerCodeGridView
        CustomerCodeCaption.Location = New Point(280, 28)
        CustomerCodeCaption.Text = "Mã bắt đầu bằng"
        CustomerGroupText.Bounds = New Rectangle(380, 25, 140, 20)
        LabelControl4.Location = New Point(10, 54)
        LabelControl4.Text = "Nhóm"
        GroupCodeLookup.Bounds = New Rectangle(95, 51, 170, 20)
        GroupCodeLookup.Properties.View = GroupCodeGridView
        LabelControl8.Location = New Point(280, 54)
        LabelControl8.Text = "Nhóm chính"
        GroupCodeMainLookup.Bounds = New Rectangle(380, 51, 140, 20)
        GroupCodeMainLookup.Properties.View = GroupCodeMainGridView
        LabelControl7.Location = New Point(10, 80)
        LabelControl7.Text = "Số hoá đơn"
        InvoiceNumberLookup.Bounds = New Rectangle(95, 77, 170, 20)
        InvoiceNumberLookup.Properties.View = InvoiceNumberGridView
        SalesAgentGroup.Bounds = New Rectangle(12, 242, 536, 50)
        SalesAgentGroup.Text = "Nhân viên tiếp thị"
        SalesAgentGroup.Controls.AddRange(New Control() {SalesAgentLookup})
        SalesAgentLookup.Bounds = New Rectangle(95, 22, 170, 20)
        SalesAgentLookup.Properties.View = SalesAgentGridView
        AccountGroupControl.Bounds = New Rectangle(12, 298, 536, 150)
        AccountGroupControl.Text = "Tài khoản"
        AccountGroupControl.Controls.AddRange(New Control() {AccountCodeCaptionLabel, AccountCodeLookupEdit, AccountListLabel, AccountListText, SelectAccountsButton, InterestByAccountCheck, PrintAllAccountsCheck, PrintSubAccountsCheck, DeductReceivableCheck, Opt_XuLyBuTruKH, SyncOffsetCheck, Opt_GopTheoMadtpn})
        AccountCodeCaptionLabel.Location = New Point(10, 28)
        AccountCodeCaptionLabel.Text = "Tài khoản"
        AccountCodeLookupEdit.Bounds = New Rectangle(95, 25, 170, 20)
        AccountCodeLookupEdit.Properties.View = AccountCodeGridView
        AccountListLabel.Location = New Point(10, 54)
        AccountListLabel.Text = "Tài khoản in"
        AccountListText.Bounds = New Rectangle(95, 51, 320, 20)
        SelectAccountsButton.Bounds = New Rectangle(425, 49, 100, 24)
        SelectAccountsButton.Text = "Chọn TK"
        InterestByAccountCheck.Bounds = New Rectangle(10, 78, 250, 20)
        InterestByAccountCheck.Text = "In theo danh sách tài khoản"
        PrintAllAccountsCheck.Bounds = New Rectangle(270, 78, 250, 20)
        PrintAllAccountsCheck.Text = "In tất cả tài khoản công nợ"
        PrintSubAccountsCheck.Bounds = New Rectangle(10, 100, 250, 20)
        PrintSubAccountsCheck.Text = "Gồm tài khoản con"
        DeductReceivableCheck.Bounds = New Rectangle(270, 100, 250, 20)
        DeductReceivableCheck.Text = "Trừ chiết khấu vào phải thu"
        Opt_XuLyBuTruKH.Bounds = New Rectangle(10, 122, 170, 20)
        Opt_XuLyBuTruKH.Text = "Bù trừ khách hàng"
        SyncOffsetCheck.Bounds = New Rectangle(185, 122, 170, 20)
        SyncOffsetCheck.Text = "Bù trừ đồng thời"
        Opt_GopTheoMadtpn.Bounds = New Rectangle(360, 122, 170, 20)
        Opt_GopTheoMadtpn.Text = "Gộp theo mã đối tượng"
        OptionsGroup.Bounds = New Rectangle(12, 454, 536, 70)
        OptionsGroup.Text = "Tuỳ chọn"
        OptionsGroup.Controls.AddRange(New Control() {CurrencyRadio, LanguageRadio, PrintTemplateRadio})
        CurrencyRadio.Bounds = New Rectangle(8, 22, 170, 42)
        CurrencyRadio.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "VNĐ"), New RadioGroupItem(1, "Ngoại tệ")})
        LanguageRadio.Bounds = New Rectangle(183, 22, 170, 42)
        LanguageRadio.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "Tiếng Việt"), New RadioGroupItem(1, "Tiếng Anh")})
        PrintTemplateRadio.Bounds = New Rectangle(358, 22, 170, 42)
        PrintTemplateRadio.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "Tổng hợp"), New RadioGroupItem(1, "Chi tiết")})
        ProgressBar.Bounds = New Rectangle(12, 532, 536, 14)
        LoadAllComboButton.Bounds = New Rectangle(12, 560, 110, 26)
        LoadAllComboButton.Text = "Nạp danh mục"
        PrintButton.Bounds = New Rectangle(378, 560, 80, 26)
        PrintButton.Text = "In"
        ExitButton.Bounds = New Rectangle(468, 560, 80, 26)
        ExitButton.Text = "Thoát"
        ClientSize = New Size(560, 610)
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Text = "Công nợ theo khách hàng"
        Controls.AddRange(New Control() {LabelControl5, DatabaseListLabel, DateGroup, FilterGroup, SalesAgentGroup, AccountGroupControl, OptionsGroup, ProgressBar, LoadAllComboButton, PrintButton, ExitButton})
        Name = "CustomerReportForm"
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents DeductReceivableCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents InterestByAccountCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents AccountCodeCaptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AccountCodeLookupEdit As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents AccountCodeGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents AccountGroupControl As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Opt_XuLyBuTruKH As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SyncOffsetCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PrintAllAccountsCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PrintSubAccountsCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SelectAccountsButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents AccountListLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AccountListText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupCodeLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents GroupCodeGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PrintButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PeriodLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CustomerCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CustomerCodeLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents CustomerCodeGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SalesAgentLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents SalesAgentGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents SalesAgentGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PrintTemplateRadio As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents CustomerCodeCaption As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DateCaptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PrintDateText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lbl_NgayCT As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToDateText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupCodeMainLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents GroupCodeMainGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LoadAllComboButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DatabaseListLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents OptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LanguageRadio As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents CurrencyRadio As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents FilterGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents MonthCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents FromDateText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CustomerGroupText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DateGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents MonthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents InvoiceNumberLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents InvoiceNumberGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents Opt_GopTheoMadtpn As DevExpress.XtraEditors.CheckEdit
End Class
