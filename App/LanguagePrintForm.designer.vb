Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LanguagePrintForm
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
        PrintDateGroup = New GroupControl()
        MonthLabel = New LabelControl()
        MonthCombo = New ComboBoxEdit()
        DatabaseListLabel = New LabelControl()
        txt_tu_ngay = New TextEdit()
        VoucherDateLabel = New LabelControl()
        txt_den_ngay = New TextEdit()
        PrintDateLabel = New LabelControl()
        PrintDateEdit = New TextEdit()
        CurrencyGroup = New GroupControl()
        CurrencyRadio = New RadioGroup()
        LanguageGroup = New GroupControl()
        LanguageRadio = New RadioGroup()
        GroupControl5 = New GroupControl()
        PrintStyleGroup = New RadioGroup()
        ProgressBar = New ProgressBarControl()
        PrintButton = New SimpleButton()
        ExitButton = New SimpleButton()
        SuspendLayout()
        TitleLabel.Location = New Point(12, 10)
        TitleLabel.Text = "SỔ KẾ TOÁN SONG NGỮ"
        TitleLabel.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        PrintDateGroup.Bounds = New Rectangle(12, 36, 470, 84)
        PrintDateGroup.Text = "Thời gian"
        PrintDateGroup.Controls.AddRange(New Control() {MonthLabel, MonthCombo, DatabaseListLabel, txt_tu_ngay, VoucherDateLabel, txt_den_ngay, PrintDateLabel, PrintDateEdit})
        MonthLabel.Location = New Point(10, 28)
        MonthLabel.Text = "Tháng"
        MonthCombo.Bounds = New Rectangle(70, 25, 60, 20)
        MonthCombo.Properties.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12"})
        DatabaseListLabel.Location = New Point(145, 28)
        DatabaseListLabel.Text = "Từ ngày"
        txt_tu_ngay.Bounds = New Rectangle(200, 25, 90, 20)
        VoucherDateLabel.Location = New Point(305, 28)
        VoucherDateLabel.Text = "Đến ngày"
        txt_den_ngay.Bounds = New Rectangle(365, 25, 90, 20)
        PrintDateLabel.Location = New Point(10, 56)
        PrintDateLabel.Text = "Ngày in"
        PrintDateEdit.Bounds = New Rectangle(70, 53, 90, 20)
        CurrencyGroup.Bounds = New Rectangle(12, 126, 150, 92)
        CurrencyGroup.Text = "Loại tiền"
        CurrencyGroup.Controls.Add(CurrencyRadio)
        CurrencyRadio.Bounds = New Rectangle(8, 20, 134, 68)
        CurrencyRadio.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "VNĐ"), New RadioGroupItem(1, "Ngoại tệ")})
        LanguageGroup.Bounds = New Rectangle(170, 126, 150, 92)
        LanguageGroup.Text = "Ngôn ngữ"
        LanguageGroup.Controls.Add(LanguageRadio)
        LanguageRadio.Bounds = New Rectangle(8, 20, 134, 68)
        LanguageRadio.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "Tiếng Việt"), New RadioGroupItem(1, "Tiếng Anh"), New RadioGroupItem(2, "Song ngữ")})
        GroupControl5.Bounds = New Rectangle(328, 126, 154, 92)
        GroupControl5.Text = "Mẫu in"
        GroupControl5.Controls.Add(PrintStyleGroup)
        PrintStyleGroup.Bounds = New Rectangle(8, 20, 134, 68)
        PrintStyleGroup.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "Nợ, có một dòng"), New RadioGroupItem(1, "Mỗi tài khoản một dòng")})
        ProgressBar.Bounds = New Rectangle(12, 226, 470, 14)
        PrintButton.Bounds = New Rectangle(312, 248, 80, 26)
        PrintButton.Text = "In"
        ExitButton.Bounds = New Rectangle(402, 248, 80, 26)
        ExitButton.Text = "Thoát"
        ClientSize = New Size(494, 286)
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Text = "Sổ kế toán song ngữ"
        Controls.AddRange(New Control() {TitleLabel, PrintDateGroup, CurrencyGroup, LanguageGroup, GroupControl5, ProgressBar, PrintButton, ExitButton})
        Name = "LanguagePrintForm"
        ResumeLayout(False)
        PerformLayout()
    End Sub


    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CurrencyGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CurrencyRadio As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents PrintDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PrintDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents VoucherDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt_den_ngay As DevExpress.XtraEditors.TextEdit
    Friend WithEvents MonthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DatabaseListLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LanguageRadio As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents LanguageGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MonthCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents txt_tu_ngay As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PrintButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents PrintDateGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupControl5 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PrintStyleGroup As DevExpress.XtraEditors.RadioGroup
End Class
