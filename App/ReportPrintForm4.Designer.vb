Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReportPrintForm4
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
        LabelControl1 = New LabelControl() : PeriodGroup = New GroupControl() : lbl_List_Database = New LabelControl() : MonthComboBox = New ComboBoxEdit()
        InfoLabel = New LabelControl() : FromDateEdit = New TextEdit() : ToDateLabel = New LabelControl() : ToDateEdit = New TextEdit()
        DocumentDateLabel = New LabelControl() : PrintDateEdit = New TextEdit() : HeaderGroup = New GroupControl()
        AccountCodeLabel = New LabelControl() : AccountCodeLookup = New GridLookUpEdit() : AccountCodeView = New GridView()
        PartnerCodeLabel = New LabelControl() : PartnerCodeLookup = New GridLookUpEdit() : PartnerCodeView = New GridView()
        VoucherCodeLabel = New LabelControl() : ContractNumberLookup = New GridLookUpEdit() : ContractNumberView = New GridView()
        CurrencyGroup = New GroupControl() : CurrencyTypeOptions = New RadioGroup() : PrintStyleGroup = New GroupControl() : LanguageOptions = New RadioGroup()
        TemplateGroup = New GroupControl() : PrintTemplateOptions = New RadioGroup() : ContractGroup = New GroupControl() : SingleOrMultiOptions = New RadioGroup()
        ProgressBar = New ProgressBarControl() : PrintButton = New SimpleButton() : Cmd_Thoat = New SimpleButton()
        SuspendLayout()
        LabelControl1.Location = New Point(12, 10)
        LabelControl1.Text = "BẢNG CÂN ĐỐI TÀI KHOẢN"
        LabelControl1.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        PeriodGroup.Bounds = New Rectangle(12, 36, 610, 56)
        PeriodGroup.Text = "Thời gian"
        PeriodGroup.Controls.AddRange(New Control() {lbl_List_Database, MonthComboBox, InfoLabel, FromDateEdit, ToDateLabel, ToDateEdit, DocumentDateLabel, PrintDateEdit})
        lbl_List_Database.Location = New Point(10, 28)
        lbl_List_Database.Text = "Tháng"
        MonthComboBox.Bounds = New Rectangle(55, 25, 50, 20)
        MonthComboBox.Properties.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12"})
        InfoLabel.Location = New Point(120, 28)
        InfoLabel.Text = "Từ ngày"
        FromDateEdit.Bounds = New Rectangle(170, 25, 85, 20)
        ToDateLabel.Location = New Point(265, 28)
        ToDateLabel.Text = "Đến ngày"
        ToDateEdit.Bounds = New Rectangle(320, 25, 85, 20)
        DocumentDateLabel.Location = New Point(420, 28)
        DocumentDateLabel.Text = "Ngày in"
        PrintDateEdit.Bounds = New Rectangle(470, 25, 85, 20)
        HeaderGroup.Bounds = New Rectangle(12, 98, 610, 110)
        HeaderGroup.Text = "Lọc theo"
        HeaderGroup.Controls.AddRange(New Control() {AccountCodeLabel, AccountCodeLookup, PartnerCodeLabel, PartnerCodeLookup, VoucherCodeLabel, ContractNumberLookup})
        AccountCodeLabel.Location = New Point(10, 28)
        AccountCodeLabel.Text = "Tài khoản"
        AccountCodeLookup.Bounds = New Rectangle(100, 25, 150, 20)
        AccountCodeLookup.Properties.View = AccountCodeView
        PartnerCodeLabel.Location = New Point(10, 54)
        PartnerCodeLabel.Text = "Đối tượng"
        PartnerCodeLookup.Bounds = New Rectangle(100, 51, 150, 20)
        PartnerCodeLookup.Properties.View = PartnerCodeView
        VoucherCodeLabel.Location = New Point(10, 80)
        VoucherCodeLabel.Text = "Hợp đồng"
        ContractNumberLookup.Bounds = New Rectangle(100, 77, 150, 20)
        ContractNumberLookup.Properties.View = ContractNumberView
        CurrencyGroup.Bounds = New Rectangle(12, 214, 145, 92)
        CurrencyGroup.Text = "Loại tiền"
        CurrencyGroup.Controls.AddRange(New Control() {CurrencyTypeOptions})
        CurrencyTypeOptions.Bounds = New Rectangle(8, 22, 130, 64)
        CurrencyTypeOptions.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "VNĐ"), New RadioGroupItem(1, "Ngoại tệ")})
        PrintStyleGroup.Bounds = New Rectangle(167, 214, 145, 92)
        PrintStyleGroup.Text = "Ngôn ngữ"
        PrintStyleGroup.Controls.AddRange(New Control() {LanguageOptions})
        LanguageOptions.Bounds = New Rectangle(8, 22, 130, 64)
        LanguageOptions.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "Tiếng Việt"), New RadioGroupItem(1, "Tiếng Anh"), New RadioGroupItem(2, "Song ngữ")})
        TemplateGroup.Bounds = New Rectangle(322, 214, 145, 92)
        TemplateGroup.Text = "Mẫu in"
        TemplateGroup.Controls.AddRange(New Control() {PrintTemplateOptions})
        PrintTemplateOptions.Bounds = New Rectangle(8, 22, 130, 64)
        PrintTemplateOptions.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "Báo cáo"), New RadioGroupItem(1, "Excel")})
        ContractGroup.Bounds = New Rectangle(477, 214, 145, 92)
        ContractGroup.Text = "Cách in"
        ContractGroup.Controls.AddRange(New Control() {SingleOrMultiOptions})
        SingleOrMultiOptions.Bounds = New Rectangle(8, 22, 130, 64)
        SingleOrMultiOptions.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "Một tài khoản"), New RadioGroupItem(1, "Tất cả tài khoản")})
        ProgressBar.Bounds = New Rectangle(12, 314, 610, 14)
        PrintButton.Bounds = New Rectangle(452, 336, 80, 26)
        PrintButton.Text = "In"
        Cmd_Thoat.Bounds = New Rectangle(542, 336, 80, 26)
        Cmd_Thoat.Text = "Thoát"
        ClientSize = New Size(634, 374)
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Text = "Bảng cân đối tài khoản"
        Controls.AddRange(New Control() {LabelControl1, PeriodGroup, HeaderGroup, CurrencyGroup, PrintStyleGroup, TemplateGroup, ContractGroup, ProgressBar, PrintButton, Cmd_Thoat})
        Name = "ReportPrintForm4"
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents HeaderGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents InfoLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PrintDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DocumentDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ToDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbl_List_Database As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MonthComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents FromDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PeriodGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CurrencyTypeOptions As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents CurrencyGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LanguageOptions As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PrintStyleGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PrintTemplateOptions As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents TemplateGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Cmd_Thoat As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PrintButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents AccountCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AccountCodeLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents AccountCodeView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PartnerCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PartnerCodeLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents PartnerCodeView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents VoucherCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ContractNumberLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents ContractNumberView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ContractGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SingleOrMultiOptions As DevExpress.XtraEditors.RadioGroup
End Class
