Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AccountPrintForm4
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
        LabelControl1 = New LabelControl()
        FilterGroup = New GroupControl()
        lbl_List_Database = New LabelControl()
        MonthComboBox = New ComboBoxEdit()
        VoucherDateLabel = New LabelControl()
        FromDateEdit = New TextEdit()
        FilterLabel = New LabelControl()
        ToDateEdit = New TextEdit()
        LabelControl2 = New LabelControl()
        PrintDateEdit = New TextEdit()
        AccountLabel = New LabelControl()
        AccountLookup = New GridLookUpEdit()
        AccountLookupView = New GridView()
        PartnerCodeLabel = New LabelControl()
        txt_Madtpn = New GridLookUpEdit()
        PartnerLookupView = New GridView()
        ContractLabel = New LabelControl()
        ContractLookup = New GridLookUpEdit()
        ContractLookupView = New GridView()
        AccountListLabel = New LabelControl()
        AccountListEdit = New TextEdit()
        ChooseAccountButton = New SimpleButton()
        ProgressGroup = New GroupControl()
        PrintByListCheck = New CheckEdit()
        PrintBalanceCheck = New CheckEdit()
        PrintAccountBalanceCheck = New CheckEdit()
        DebitOffsetCheck = New CheckEdit()
        OffsetProcessCheck = New CheckEdit()
        PrintJointOffsetCheck = New CheckEdit()
        CurrencyGroup = New GroupControl()
        CurrencyOptions = New RadioGroup()
        LanguageGroup = New GroupControl()
        LanguageOptions = New RadioGroup()
        PrintStyleGroup = New GroupControl()
        OptMau_In = New RadioGroup()
        ProgressBar = New ProgressBarControl()
        PrintButton = New SimpleButton()
        ExitButton = New SimpleButton()
        SuspendLayout()
        '
        'LabelControl1
        '
        LabelControl1.Location = New Point(12, 10)
        LabelControl1.Text = "SỔ CHI TIẾT CÔNG NỢ THEO HỢP ĐỒNG"
        LabelControl1.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        '
        'FilterGroup
        '
        FilterGroup.Bounds = New Rectangle(12, 36, 536, 84)
        FilterGroup.Text = "Thời gian"
        FilterGroup.Controls.AddRange(New Control() {lbl_List_Database, MonthComboBox, VoucherDateLabel, FromDateEdit, FilterLabel, ToDateEdit, LabelControl2, PrintDateEdit})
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
        'FilterLabel
        '
        FilterLabel.Location = New Point(305, 28)
        FilterLabel.Text = "Đến ngày"
        '
        'ToDateEdit
        '
        ToDateEdit.Bounds = New Rectangle(365, 25, 90, 20)
        '
        'LabelControl2
        '
        LabelControl2.Location = New Point(10, 56)
        LabelControl2.Text = "Ngày in"
        '
        'PrintDateEdit
        '
        PrintDateEdit.Bounds = New Rectangle(70, 53, 90, 20)
        '
        'AccountLabel
        '
        AccountLabel.Location = New Point(22, 132)
        AccountLabel.Text = "Tài khoản"
        '
        'AccountLookup
        '
        AccountLookup.Bounds = New Rectangle(110, 129, 150, 20)
        '
        'AccountLookupView
        '
        AccountLookup.Properties.View = AccountLookupView
        '
        'PartnerCodeLabel
        '
        PartnerCodeLabel.Location = New Point(22, 158)
        PartnerCodeLabel.Text = "Đối tượng"
        '
        'txt_Madtpn
        '
        txt_Madtpn.Bounds = New Rectangle(110, 155, 250, 20)
        '
        'PartnerLookupView
        '
        txt_Madtpn.Properties.View = PartnerLookupView
        '
        'ContractLabel
        '
        ContractLabel.Location = New Point(22, 184)
        ContractLabel.Text = "Hợp đồng"
        '
        'ContractLookup
        '
        ContractLookup.Bounds = New Rectangle(110, 181, 250, 20)
        '
        'ContractLookupView
        '
        ContractLookup.Properties.View = ContractLookupView
        '
        'AccountListLabel
        '
        AccountListLabel.Location = New Point(22, 210)
        AccountListLabel.Text = "Tài khoản in"
        '
        'AccountListEdit
        '
        AccountListEdit.Bounds = New Rectangle(110, 207, 330, 20)
        '
        'ChooseAccountButton
        '
        ChooseAccountButton.Bounds = New Rectangle(448, 205, 100, 24)
        ChooseAccountButton.Text = "Chọn tài khoản"
        '
        'ProgressGroup
        '
        ProgressGroup.Bounds = New Rectangle(12, 236, 536, 96)
        ProgressGroup.Text = "Tuỳ chọn"
        ProgressGroup.Controls.AddRange(New Control() {PrintByListCheck, PrintBalanceCheck, PrintAccountBalanceCheck, DebitOffsetCheck, OffsetProcessCheck, PrintJointOffsetCheck})
        '
        'PrintByListCheck
        '
        PrintByListCheck.Bounds = New Rectangle(10, 24, 250, 20)
        PrintByListCheck.Text = "In theo danh sách tài khoản"
        '
        'PrintBalanceCheck
        '
        PrintBalanceCheck.Bounds = New Rectangle(270, 24, 250, 20)
        PrintBalanceCheck.Text = "In số dư từng dòng"
        '
        'PrintAccountBalanceCheck
        '
        PrintAccountBalanceCheck.Bounds = New Rectangle(10, 46, 250, 20)
        PrintAccountBalanceCheck.Text = "In số dư tài khoản"
        '
        'DebitOffsetCheck
        '
        DebitOffsetCheck.Bounds = New Rectangle(270, 46, 250, 20)
        DebitOffsetCheck.Text = "Bù trừ phát sinh vào bên nợ"
        '
        'OffsetProcessCheck
        '
        OffsetProcessCheck.Bounds = New Rectangle(10, 68, 250, 20)
        OffsetProcessCheck.Text = "Gồm phát sinh không có hợp đồng"
        '
        'PrintJointOffsetCheck
        '
        PrintJointOffsetCheck.Bounds = New Rectangle(270, 68, 250, 20)
        PrintJointOffsetCheck.Text = "In dòng cộng bù trừ"
        '
        'CurrencyGroup
        '
        CurrencyGroup.Bounds = New Rectangle(12, 338, 170, 70)
        CurrencyGroup.Text = "Loại tiền"
        CurrencyGroup.Controls.AddRange(New Control() {CurrencyOptions})
        '
        'CurrencyOptions
        '
        CurrencyOptions.Bounds = New Rectangle(8, 22, 154, 42)
        CurrencyOptions.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "VNĐ"), New RadioGroupItem(1, "Ngoại tệ")})
        '
        'LanguageGroup
        '
        LanguageGroup.Bounds = New Rectangle(195, 338, 170, 70)
        LanguageGroup.Text = "Ngôn ngữ"
        LanguageGroup.Controls.AddRange(New Control() {LanguageOptions})
        '
        'LanguageOptions
        '
        LanguageOptions.Bounds = New Rectangle(8, 22, 154, 42)
        LanguageOptions.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "Tiếng Việt"), New RadioGroupItem(1, "Tiếng Anh")})
        '
        'PrintStyleGroup
        '
        PrintStyleGroup.Bounds = New Rectangle(378, 338, 170, 70)
        PrintStyleGroup.Text = "Mẫu in"
        PrintStyleGroup.Controls.AddRange(New Control() {OptMau_In})
        '
        'OptMau_In
        '
        OptMau_In.Bounds = New Rectangle(8, 22, 154, 42)
        OptMau_In.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "Theo hợp đồng"), New RadioGroupItem(1, "Theo đối tượng")})
        '
        'ProgressBar
        '
        ProgressBar.Bounds = New Rectangle(12, 416, 536, 14)
        '
        'PrintButton
        '
        PrintButton.Bounds = New Rectangle(378, 440, 80, 26)
        PrintButton.Text = "In"
        '
        'ExitButton
        '
        ExitButton.Bounds = New Rectangle(468, 440, 80, 26)
        ExitButton.Text = "Thoát"
        '
        'AccountPrintForm4
        '
        ClientSize = New Size(560, 478)
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Text = "Công nợ theo hợp đồng"
        Controls.AddRange(New Control() {LabelControl1, FilterGroup, AccountLabel, AccountLookup, PartnerCodeLabel, txt_Madtpn, ContractLabel, ContractLookup, AccountListLabel, AccountListEdit, ChooseAccountButton, ProgressGroup, CurrencyGroup, LanguageGroup, PrintStyleGroup, ProgressBar, PrintButton, ExitButton})
        Name = "AccountPrintForm4"
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PrintButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FilterGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents AccountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AccountLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents AccountLookupView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PrintDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents VoucherDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ChooseAccountButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FilterLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AccountListLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbl_List_Database As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AccountListEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents MonthComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents FromDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents ProgressGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents DebitOffsetCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents OffsetProcessCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PrintByListCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PrintJointOffsetCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PrintAccountBalanceCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PrintBalanceCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LanguageGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LanguageOptions As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents CurrencyGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CurrencyOptions As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents PrintStyleGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents OptMau_In As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents PartnerCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt_Madtpn As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents PartnerLookupView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ContractLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ContractLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents ContractLookupView As DevExpress.XtraGrid.Views.Grid.GridView
End Class
