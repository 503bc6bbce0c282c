Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Controls
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReportPrintForm7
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
        PeriodGroup = New GroupControl()
        lbl_List_Database = New LabelControl()
        MonthCombo = New ComboBoxEdit()
        PeriodLabel = New LabelControl()
        FromDateEdit = New TextEdit()
        VoucherDateLabel = New LabelControl()
        ToDateEdit = New TextEdit()
        NoteLabel = New LabelControl()
        PrintDateEdit = New TextEdit()
        lbl_Matk = New LabelControl()
        AccountLookup = New GridLookUpEdit()
        AccountLookupView = New GridView()
        CompanyLabel = New LabelControl()
        txt_MaCongTy = New TextEdit()
        PartnerLabel = New LabelControl()
        PartnerLookup = New GridLookUpEdit()
        PartnerLookupView = New GridView()
        MergeGroup = New GroupControl()
        MergeOptions = New RadioGroup()
        ColumnsLabel = New LabelControl()
        MergeColumnsEdit = New TextEdit()
        ChooseMergeColumnsButton = New SimpleButton()
        MarkButton = New SimpleButton()
        InPlaceGroup = New GroupControl()
        MultiPrintOptions = New RadioGroup()
        TemplateGroup = New GroupControl()
        opt_chon_mau_in = New RadioGroup()
        OptionsGroup = New GroupControl()
        CurrencyOptions = New RadioGroup()
        FormatGroup = New GroupControl()
        LanguageOptions = New RadioGroup()
        CheckGroup = New GroupControl()
        ExportExcelCheck = New CheckEdit()
        UnprintedCheck = New CheckEdit()
        LabelControl1 = New LabelControl()
        ProgressBar = New ProgressBarControl()
        OpenTemplateButton = New SimpleButton()
        ListButton = New SimpleButton()
        PrintButton = New SimpleButton()
        ExitButton = New SimpleButton()
        SuspendLayout()
        PeriodGroup.Bounds = New Rectangle(12, 12, 536, 84)
        PeriodGroup.Text = "Thời gian"
        PeriodGroup.Controls.AddRange(New Control() {lbl_List_Database, MonthCombo, PeriodLabel, FromDateEdit, VoucherDateLabel, ToDateEdit, NoteLabel, PrintDateEdit})
        lbl_List_Database.Location = New Point(10, 28)
        lbl_List_Database.Text = "Tháng"
        MonthCombo.Bounds = New Rectangle(70, 25, 60, 20)
        MonthCombo.Properties.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12"})
        PeriodLabel.Location = New Point(145, 28)
        PeriodLabel.Text = "Từ ngày"
        FromDateEdit.Bounds = New Rectangle(200, 25, 90, 20)
        VoucherDateLabel.Location = New Point(305, 28)
        VoucherDateLabel.Text = "Đến ngày"
        ToDateEdit.Bounds = New Rectangle(365, 25, 90, 20)
        NoteLabel.Location = New Point(10, 56)
        NoteLabel.Text = "Ngày in"
        PrintDateEdit.Bounds = New Rectangle(70, 53, 90, 20)
        lbl_Matk.Location = New Point(22, 108)
        lbl_Matk.Text = "Tài khoản"
        AccountLookup.Bounds = New Rectangle(110, 105, 150, 20)
        AccountLookup.Properties.View = AccountLookupView
        CompanyLabel.Location = New Point(290, 108)
        CompanyLabel.Text = "Mã công ty"
        txt_MaCongTy.Bounds = New Rectangle(370, 105, 100, 20)
        PartnerLabel.Location = New Point(22, 134)
        PartnerLabel.Text = "Đối tượng"
        PartnerLookup.Bounds = New Rectangle(110, 131, 250, 20)
        PartnerLookup.Properties.View = PartnerLookupView
        MergeGroup.Bounds = New Rectangle(12, 160, 536, 80)
        MergeGroup.Text = "Gộp tài khoản"
        MergeGroup.Controls.AddRange(New Control() {MergeOptions, ColumnsLabel, MergeColumnsEdit, ChooseMergeColumnsButton, MarkButton})
        MergeOptions.Bounds = New Rectangle(8, 22, 160, 50)
        MergeOptions.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "Không gộp"), New RadioGroupItem(1, "Gộp các tài khoản")})
        ColumnsLabel.Location = New Point(180, 26)
        ColumnsLabel.Text = "Tài khoản gộp"
        MergeColumnsEdit.Bounds = New Rectangle(260, 23, 266, 20)
        ChooseMergeColumnsButton.Bounds = New Rectangle(260, 48, 100, 24)
        ChooseMergeColumnsButton.Text = "Chọn TK"
        MarkButton.Bounds = New Rectangle(370, 48, 156, 24)
        MarkButton.Text = "Tất cả TK công nợ"
        InPlaceGroup.Bounds = New Rectangle(12, 246, 260, 70)
        InPlaceGroup.Text = "In"
        InPlaceGroup.Controls.AddRange(New Control() {MultiPrintOptions})
        MultiPrintOptions.Bounds = New Rectangle(8, 22, 244, 42)
        MultiPrintOptions.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "Một đối tượng"), New RadioGroupItem(1, "Nhiều đối tượng")})
        TemplateGroup.Bounds = New Rectangle(288, 246, 260, 70)
        TemplateGroup.Text = "Mẫu in"
        TemplateGroup.Controls.AddRange(New Control() {opt_chon_mau_in})
        opt_chon_mau_in.Bounds = New Rectangle(8, 22, 244, 42)
        opt_chon_mau_in.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "Theo ngày"), New RadioGroupItem(1, "Theo đối tượng")})
        OptionsGroup.Bounds = New Rectangle(12, 322, 260, 70)
        OptionsGroup.Text = "Loại tiền"
        OptionsGroup.Controls.AddRange(New Control() {CurrencyOptions})
        CurrencyOptions.Bounds = New Rectangle(8, 22, 244, 42)
        CurrencyOptions.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "Nguyên tệ và VNĐ"), New RadioGroupItem(1, "Nguyên tệ")})
        FormatGroup.Bounds = New Rectangle(288, 322, 260, 70)
        FormatGroup.Text = "Ngôn ngữ"
        FormatGroup.Controls.AddRange(New Control() {LanguageOptions})
        LanguageOptions.Bounds = New Rectangle(8, 22, 244, 42)
        LanguageOptions.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "Tiếng Việt"), New RadioGroupItem(1, "Tiếng Anh")})
        CheckGroup.Bounds = New Rectangle(12, 398, 536, 50)
        CheckGroup.Text = "Tuỳ chọn"
        CheckGroup.Controls.AddRange(New Control() {ExportExcelCheck, UnprintedCheck})
        ExportExcelCheck.Bounds = New Rectangle(10, 24, 200, 20)
        ExportExcelCheck.Text = "Xuất ra Excel"
        UnprintedCheck.Bounds = New Rectangle(270, 24, 200, 20)
        UnprintedCheck.Text = "Chưa in"
        LabelControl1.Location = New Point(12, 456)
        LabelControl1.Text = "Số dư nguyên tệ và VNĐ tính theo từng chứng từ."
        ProgressBar.Bounds = New Rectangle(12, 476, 536, 14)
        OpenTemplateButton.Bounds = New Rectangle(12, 510, 120, 26)
        OpenTemplateButton.Text = "Thư mục Excel"
        ListButton.Bounds = New Rectangle(140, 510, 120, 26)
        ListButton.Text = "Bảng kê số dư"
        PrintButton.Bounds = New Rectangle(378, 510, 80, 26)
        PrintButton.Text = "In"
        ExitButton.Bounds = New Rectangle(468, 510, 80, 26)
        ExitButton.Text = "Thoát"
        ClientSize = New Size(560, 560)
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Text = "Công nợ ngoại tệ"
        Controls.AddRange(New Control() {PeriodGroup, lbl_Matk, AccountLookup, CompanyLabel, txt_MaCongTy, PartnerLabel, PartnerLookup, MergeGroup, InPlaceGroup, TemplateGroup, OptionsGroup, FormatGroup, CheckGroup, LabelControl1, ProgressBar, OpenTemplateButton, ListButton, PrintButton, ExitButton})
        Name = "ReportPrintForm7"
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents PeriodGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PeriodLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PrintDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents VoucherDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NoteLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbl_List_Database As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MonthCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents FromDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CurrencyOptions As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents FormatGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LanguageOptions As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ListButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PrintButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents lbl_Matk As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AccountLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents AccountLookupView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PartnerLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PartnerLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents PartnerLookupView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents InPlaceGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents MultiPrintOptions As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents CheckGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents UnprintedCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents OpenTemplateButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents MarkButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TemplateGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents opt_chon_mau_in As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents CompanyLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt_MaCongTy As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ExportExcelCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ChooseMergeColumnsButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ColumnsLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MergeColumnsEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents MergeGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents MergeOptions As DevExpress.XtraEditors.RadioGroup
End Class
