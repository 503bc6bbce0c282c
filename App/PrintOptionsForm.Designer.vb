Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PrintOptionsForm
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
        DateGroup = New GroupControl()
        lbl_List_Database = New LabelControl()
        MonthComboEdit = New ComboBoxEdit()
        FilterLabel = New LabelControl()
        FromDateEdit = New TextEdit()
        ToDateLabel = New LabelControl()
        ToDateEdit = New TextEdit()
        VoucherDateLabel = New LabelControl()
        PrintDateEdit = New TextEdit()
        FilterGroup = New GroupControl()
        lbl_Matk = New LabelControl()
        AccountLookUp = New GridLookUpEdit()
        AccountLookUpView = New GridView()
        PartnerLabel = New LabelControl()
        PartnerLookUp = New GridLookUpEdit()
        PartnerLookUpView = New GridView()
        OptionsGroup = New GroupControl()
        CurrencyOptions = New RadioGroup()
        LanguageOptions = New RadioGroup()
        MultiPrintGroup = New GroupControl()
        MultiPrintOptions = New RadioGroup()
        DebtGroup = New GroupControl()
        DebtOnlyCheck = New CheckEdit()
        ProgressBar = New ProgressBarControl()
        PrintButton = New SimpleButton()
        ExitButton = New SimpleButton()
        SuspendLayout()
        LabelControl1.Location = New Point(12, 10)
        LabelControl1.Text = "SỔ KẾ TOÁN THEO TÙY CHỌN"
        LabelControl1.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        DateGroup.Bounds = New Rectangle(12, 36, 470, 84)
        DateGroup.Text = "Thời gian"
        DateGroup.Controls.AddRange(New Control() {lbl_List_Database, MonthComboEdit, FilterLabel, FromDateEdit, ToDateLabel, ToDateEdit, VoucherDateLabel, PrintDateEdit})
        lbl_List_Database.Location = New Point(10, 28)
        lbl_List_Database.Text = "Tháng"
        MonthComboEdit.Bounds = New Rectangle(70, 25, 60, 20)
        MonthComboEdit.Properties.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12"})
        FilterLabel.Location = New Point(145, 28)
        FilterLabel.Text = "Từ ngày"
        FromDateEdit.Bounds = New Rectangle(200, 25, 90, 20)
        ToDateLabel.Location = New Point(305, 28)
        ToDateLabel.Text = "Đến ngày"
        ToDateEdit.Bounds = New Rectangle(365, 25, 90, 20)
        VoucherDateLabel.Location = New Point(10, 56)
        VoucherDateLabel.Text = "Ngày in"
        PrintDateEdit.Bounds = New Rectangle(70, 53, 90, 20)
        FilterGroup.Bounds = New Rectangle(12, 126, 470, 56)
        FilterGroup.Text = "Lọc"
        FilterGroup.Controls.AddRange(New Control() {lbl_Matk, AccountLookUp, PartnerLabel, PartnerLookUp})
        lbl_Matk.Location = New Point(10, 28)
        lbl_Matk.Text = "Tài khoản"
        AccountLookUp.Bounds = New Rectangle(80, 25, 140, 20)
        AccountLookUp.Properties.View = AccountLookUpView
        PartnerLabel.Location = New Point(240, 28)
        PartnerLabel.Text = "Đối tượng"
        PartnerLookUp.Bounds = New Rectangle(310, 25, 145, 20)
        PartnerLookUp.Properties.View = PartnerLookUpView
        OptionsGroup.Bounds = New Rectangle(12, 188, 234, 82)
        OptionsGroup.Text = "Loại tiền, ngôn ngữ"
        OptionsGroup.Controls.AddRange(New Control() {CurrencyOptions, LanguageOptions})
        CurrencyOptions.Bounds = New Rectangle(8, 20, 105, 56)
        CurrencyOptions.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "VNĐ"), New RadioGroupItem(1, "Ngoại tệ")})
        LanguageOptions.Bounds = New Rectangle(120, 20, 105, 56)
        LanguageOptions.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "Tiếng Việt"), New RadioGroupItem(1, "Tiếng Anh")})
        MultiPrintGroup.Bounds = New Rectangle(252, 188, 230, 82)
        MultiPrintGroup.Text = "In"
        MultiPrintGroup.Controls.Add(MultiPrintOptions)
        MultiPrintOptions.Bounds = New Rectangle(8, 20, 214, 44)
        MultiPrintOptions.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "Một tài khoản"), New RadioGroupItem(1, "Tất cả")})
        DebtGroup.Bounds = New Rectangle(12, 276, 470, 48)
        DebtGroup.Text = "Công nợ"
        DebtGroup.Controls.Add(DebtOnlyCheck)
        DebtOnlyCheck.Bounds = New Rectangle(10, 22, 300, 20)
        DebtOnlyCheck.Text = "Chỉ in các dòng có đối tượng"
        ProgressBar.Bounds = New Rectangle(12, 332, 470, 14)
        PrintButton.Bounds = New Rectangle(312, 354, 80, 26)
        PrintButton.Text = "In"
        ExitButton.Bounds = New Rectangle(402, 354, 80, 26)
        ExitButton.Text = "Thoát"
        ClientSize = New Size(494, 392)
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Text = "Sổ kế toán theo tùy chọn"
        Controls.AddRange(New Control() {LabelControl1, DateGroup, FilterGroup, OptionsGroup, MultiPrintGroup, DebtGroup, ProgressBar, PrintButton, ExitButton})
        Name = "PrintOptionsForm"
        ResumeLayout(False)
        PerformLayout()
    End Sub


    Friend WithEvents FilterGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents FilterLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PrintDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents VoucherDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ToDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbl_List_Database As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MonthComboEdit As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents FromDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DateGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CurrencyOptions As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents OptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LanguageOptions As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PrintButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents lbl_Matk As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AccountLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents AccountLookUpView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PartnerLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PartnerLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents PartnerLookUpView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents MultiPrintGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents MultiPrintOptions As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents DebtGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents DebtOnlyCheck As DevExpress.XtraEditors.CheckEdit
End Class
