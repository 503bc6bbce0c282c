Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Controls
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReportPrintForm11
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
        CaptionLabel = New LabelControl()
        GroupControl1 = New GroupControl()
        DatabaseListLabel = New LabelControl()
        MonthComboBox = New ComboBoxEdit()
        VoucherDateLabel = New LabelControl()
        FromDateEdit = New TextEdit()
        DateRangeLabel = New LabelControl()
        ToDateEdit = New TextEdit()
        FooterLabel = New LabelControl()
        txt_ngay_in = New TextEdit()
        AccountLabel = New LabelControl()
        AccountLookup = New GridLookUpEdit()
        AccountLookupView = New GridView()
        SignatureLabel = New LabelControl()
        txt_Madtpn = New GridLookUpEdit()
        PartnerLookupView = New GridView()
        CheckOptionsGroup = New GroupControl()
        BalanceCheck = New CheckEdit()
        CategoryCheck = New CheckEdit()
        PreparerCheck = New CheckEdit()
        CurrencyGroup = New GroupControl()
        CurrencyRadio = New RadioGroup()
        LanguageGroup = New GroupControl()
        LanguageRadio = New RadioGroup()
        PrintStyleGroup = New GroupControl()
        PrintStyleRadio = New RadioGroup()
        ProgressBar = New ProgressBarControl()
        PrintButton = New SimpleButton()
        ExitButton = New SimpleButton()
        SuspendLayout()
        CaptionLabel.Location = New Point(12, 10)
        CaptionLabel.Text = "SỔ CHI TIẾT CÔNG NỢ"
        CaptionLabel.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        GroupControl1.Bounds = New Rectangle(12, 36, 536, 84)
        GroupControl1.Text = "Thời gian"
        GroupControl1.Controls.AddRange(New Control() {DatabaseListLabel, MonthComboBox, VoucherDateLabel, FromDateEdit, DateRangeLabel, ToDateEdit, FooterLabel, txt_ngay_in})
        DatabaseListLabel.Location = New Point(10, 28)
        DatabaseListLabel.Text = "Tháng"
        MonthComboBox.Bounds = New Rectangle(70, 25, 60, 20)
        MonthComboBox.Properties.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12"})
        VoucherDateLabel.Location = New Point(145, 28)
        VoucherDateLabel.Text = "Từ ngày"
        FromDateEdit.Bounds = New Rectangle(200, 25, 90, 20)
        DateRangeLabel.Location = New Point(305, 28)
        DateRangeLabel.Text = "Đến ngày"
        ToDateEdit.Bounds = New Rectangle(365, 25, 90, 20)
        FooterLabel.Location = New Point(10, 56)
        FooterLabel.Text = "Ngày in"
        txt_ngay_in.Bounds = New Rectangle(70, 53, 90, 20)
        AccountLabel.Location = New Point(22, 132)
        AccountLabel.Text = "Tài khoản"
        AccountLookup.Bounds = New Rectangle(110, 129, 150, 20)
        AccountLookup.Properties.View = AccountLookupView
        SignatureLabel.Location = New Point(22, 158)
        SignatureLabel.Text = "Đối tượng"
        txt_Madtpn.Bounds = New Rectangle(110, 155, 250, 20)
        txt_Madtpn.Properties.View = PartnerLookupView
        CheckOptionsGroup.Bounds = New Rectangle(12, 184, 536, 50)
        CheckOptionsGroup.Text = "Tuỳ chọn"
        CheckOptionsGroup.Controls.AddRange(New Control() {BalanceCheck, CategoryCheck, PreparerCheck})
        BalanceCheck.Bounds = New Rectangle(10, 24, 170, 20)
        BalanceCheck.Text = "In số dư từng dòng"
        CategoryCheck.Bounds = New Rectangle(185, 24, 170, 20)
        CategoryCheck.Text = "In loại chứng từ"
        PreparerCheck.Bounds = New Rectangle(360, 24, 170, 20)
        PreparerCheck.Text = "In người lập"
        CurrencyGroup.Bounds = New Rectangle(12, 242, 170, 70)
        CurrencyGroup.Text = "Loại tiền"
        CurrencyGroup.Controls.AddRange(New Control() {CurrencyRadio})
        CurrencyRadio.Bounds = New Rectangle(8, 22, 154, 42)
        CurrencyRadio.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "VNĐ"), New RadioGroupItem(1, "Ngoại tệ")})
        LanguageGroup.Bounds = New Rectangle(195, 242, 170, 70)
        LanguageGroup.Text = "Ngôn ngữ"
        LanguageGroup.Controls.AddRange(New Control() {LanguageRadio})
        LanguageRadio.Bounds = New Rectangle(8, 22, 154, 42)
        LanguageRadio.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "Tiếng Việt"), New RadioGroupItem(1, "Tiếng Anh")})
        PrintStyleGroup.Bounds = New Rectangle(378, 242, 170, 70)
        PrintStyleGroup.Text = "Mẫu in"
        PrintStyleGroup.Controls.AddRange(New Control() {PrintStyleRadio})
        PrintStyleRadio.Bounds = New Rectangle(8, 22, 154, 42)
        PrintStyleRadio.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "Theo ngày"), New RadioGroupItem(1, "Theo đối tượng")})
        ProgressBar.Bounds = New Rectangle(12, 320, 536, 14)
        PrintButton.Bounds = New Rectangle(378, 350, 80, 26)
        PrintButton.Text = "In"
        ExitButton.Bounds = New Rectangle(468, 350, 80, 26)
        ExitButton.Text = "Thoát"
        ClientSize = New Size(560, 392)
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Text = "Sổ chi tiết công nợ"
        Controls.AddRange(New Control() {CaptionLabel, GroupControl1, AccountLabel, AccountLookup, SignatureLabel, txt_Madtpn, CheckOptionsGroup, CurrencyGroup, LanguageGroup, PrintStyleGroup, ProgressBar, PrintButton, ExitButton})
        Name = "ReportPrintForm11"
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents AccountLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents AccountLookupView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents AccountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CaptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents txt_ngay_in As DevExpress.XtraEditors.TextEdit
    Friend WithEvents MonthComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents DatabaseListLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FooterLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents VoucherDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PrintButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ToDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents FromDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DateRangeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SignatureLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt_Madtpn As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents PartnerLookupView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PrintStyleRadio As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents PrintStyleGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CategoryCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PreparerCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents BalanceCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckOptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LanguageRadio As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents CurrencyGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CurrencyRadio As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents LanguageGroup As DevExpress.XtraEditors.GroupControl
End Class
