Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public NotInheritable Class SimplePrintForm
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
        HeaderLabel = New LabelControl()
        DateGroup = New GroupControl()
        DatabaseListLabel = New LabelControl()
        MonthCombo = New ComboBoxEdit()
        FromDateLabel = New LabelControl()
        FromDateInput = New TextEdit()
        ToDateLabel = New LabelControl()
        ToDateInput = New TextEdit()
        VoucherDateLabel = New LabelControl()
        PrintDateInput = New TextEdit()
        HeaderGroup = New GroupControl()
        ColorChoice = New RadioGroup()
        LanguageGroup = New GroupControl()
        LanguageChoice = New RadioGroup()
        LayoutGroup = New GroupControl()
        CurrencyChoice = New RadioGroup()
        ProgressBar = New ProgressBarControl()
        PrintButton = New SimpleButton()
        ExitButton = New SimpleButton()
        SuspendLayout()
        HeaderLabel.Location = New Point(12, 10)
        HeaderLabel.Text = "SỔ KẾ TOÁN THEO MẪU"
        HeaderLabel.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        DateGroup.Bounds = New Rectangle(12, 36, 470, 84)
        DateGroup.Text = "Thời gian"
        DateGroup.Controls.AddRange(New Control() {DatabaseListLabel, MonthCombo, FromDateLabel, FromDateInput, ToDateLabel, ToDateInput, VoucherDateLabel, PrintDateInput})
        DatabaseListLabel.Location = New Point(10, 28)
        DatabaseListLabel.Text = "Tháng"
        MonthCombo.Bounds = New Rectangle(70, 25, 60, 20)
        MonthCombo.Properties.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12"})
        FromDateLabel.Location = New Point(145, 28)
        FromDateLabel.Text = "Từ ngày"
        FromDateInput.Bounds = New Rectangle(200, 25, 90, 20)
        ToDateLabel.Location = New Point(305, 28)
        ToDateLabel.Text = "Đến ngày"
        ToDateInput.Bounds = New Rectangle(365, 25, 90, 20)
        VoucherDateLabel.Location = New Point(10, 56)
        VoucherDateLabel.Text = "Ngày in"
        PrintDateInput.Bounds = New Rectangle(70, 53, 90, 20)
        HeaderGroup.Bounds = New Rectangle(12, 126, 150, 92)
        HeaderGroup.Text = "Mẫu in"
        HeaderGroup.Controls.Add(ColorChoice)
        ColorChoice.Bounds = New Rectangle(8, 20, 134, 68)
        ColorChoice.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "Mẫu màu"), New RadioGroupItem(1, "Mẫu đen trắng")})
        LanguageGroup.Bounds = New Rectangle(170, 126, 150, 92)
        LanguageGroup.Text = "Ngôn ngữ"
        LanguageGroup.Controls.Add(LanguageChoice)
        LanguageChoice.Bounds = New Rectangle(8, 20, 134, 68)
        LanguageChoice.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "Tiếng Việt"), New RadioGroupItem(1, "Tiếng Anh")})
        LayoutGroup.Bounds = New Rectangle(328, 126, 154, 92)
        LayoutGroup.Text = "Loại tiền"
        LayoutGroup.Controls.Add(CurrencyChoice)
        CurrencyChoice.Bounds = New Rectangle(8, 20, 134, 68)
        CurrencyChoice.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "VNĐ"), New RadioGroupItem(1, "Ngoại tệ")})
        ProgressBar.Bounds = New Rectangle(12, 226, 470, 14)
        PrintButton.Bounds = New Rectangle(312, 248, 80, 26)
        PrintButton.Text = "In"
        ExitButton.Bounds = New Rectangle(402, 248, 80, 26)
        ExitButton.Text = "Thoát"
        ClientSize = New Size(494, 286)
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Text = "Sổ kế toán theo mẫu"
        Controls.AddRange(New Control() {HeaderLabel, DateGroup, HeaderGroup, LanguageGroup, LayoutGroup, ProgressBar, PrintButton, ExitButton})
        Name = "SimplePrintForm"
        ResumeLayout(False)
        PerformLayout()
    End Sub



    Friend WithEvents ColorChoice As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents PrintButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents HeaderGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents HeaderLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PrintDateInput As DevExpress.XtraEditors.TextEdit
    Friend WithEvents VoucherDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToDateInput As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ToDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DatabaseListLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MonthCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents FromDateInput As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LanguageGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LanguageChoice As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents LayoutGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CurrencyChoice As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DateGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents FromDateLabel As DevExpress.XtraEditors.LabelControl

End Class
