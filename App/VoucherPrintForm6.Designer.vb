Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public NotInheritable Class VoucherPrintForm6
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
        VoucherDateLabel = New LabelControl() : HeaderGroup = New GroupControl() : DatabaseListLabel = New LabelControl() : MonthCombo = New ComboBoxEdit()
        FromDateLabel = New LabelControl() : FromDateInput = New TextEdit() : ToDateLabel = New LabelControl() : ToDateInput = New TextEdit() : HeaderLabel = New LabelControl() : PrintDateInput = New TextEdit()
        LayoutGroup = New GroupControl() : TemplateChoice = New RadioGroup() : LanguageGroup = New GroupControl() : LanguageChoice = New RadioGroup() : CurrencyGroup = New GroupControl() : CurrencyChoice = New RadioGroup()
        MergeGroup = New GroupControl() : PrintReceiptCheck = New CheckEdit() : PrintPaymentCheck = New CheckEdit() : MonthlySubtotalCheck = New CheckEdit() : PrintDescriptionCheck = New CheckEdit() : PrintLctgCheck = New CheckEdit()
        MergeTypeLabel = New LabelControl() : MergeTypeCombo = New ComboBoxEdit() : ProgressBar = New ProgressBarControl() : PrintButton = New SimpleButton() : ExitButton = New SimpleButton()
        SuspendLayout()
        VoucherDateLabel.Location = New Point(12, 10) : VoucherDateLabel.Text = "BẢNG KÊ PHIẾU THU, PHIẾU CHI" : VoucherDateLabel.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        HeaderGroup.Bounds = New Rectangle(12, 36, 476, 84) : HeaderGroup.Text = "Thời gian"
        HeaderGroup.Controls.AddRange(New Control() {DatabaseListLabel, MonthCombo, FromDateLabel, FromDateInput, ToDateLabel, ToDateInput, HeaderLabel, PrintDateInput})
        DatabaseListLabel.Location = New Point(10, 28) : DatabaseListLabel.Text = "Tháng"
        MonthCombo.Bounds = New Rectangle(70, 25, 60, 20) : MonthCombo.Properties.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12"})
        FromDateLabel.Location = New Point(145, 28) : FromDateLabel.Text = "Từ ngày"
        FromDateInput.Bounds = New Rectangle(200, 25, 90, 20)
        ToDateLabel.Location = New Point(305, 28) : ToDateLabel.Text = "Đến ngày"
        ToDateInput.Bounds = New Rectangle(365, 25, 90, 20)
        HeaderLabel.Location = New Point(10, 56) : HeaderLabel.Text = "Ngày in"
        PrintDateInput.Bounds = New Rectangle(70, 53, 90, 20)
        LayoutGroup.Bounds = New Rectangle(12, 126, 150, 70) : LayoutGroup.Text = "Mẫu in" : LayoutGroup.Controls.AddRange(New Control() {TemplateChoice})
        TemplateChoice.Bounds = New Rectangle(8, 22, 134, 42) : TemplateChoice.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "Mẫu chuẩn"), New RadioGroupItem(1, "Mẫu rút gọn")})
        LanguageGroup.Bounds = New Rectangle(175, 126, 150, 70) : LanguageGroup.Text = "Ngôn ngữ" : LanguageGroup.Controls.AddRange(New Control() {LanguageChoice})
        LanguageChoice.Bounds = New Rectangle(8, 22, 134, 42) : LanguageChoice.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "Tiếng Việt"), New RadioGroupItem(1, "Tiếng Anh")})
        CurrencyGroup.Bounds = New Rectangle(338, 126, 150, 70) : CurrencyGroup.Text = "Loại tiền" : CurrencyGroup.Controls.AddRange(New Control() {CurrencyChoice})
        CurrencyChoice.Bounds = New Rectangle(8, 22, 134, 42) : CurrencyChoice.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "VNĐ"), New RadioGroupItem(1, "Ngoại tệ")})
        MergeGroup.Bounds = New Rectangle(12, 202, 476, 96) : MergeGroup.Text = "Tuỳ chọn"
        MergeGroup.Controls.AddRange(New Control() {PrintReceiptCheck, PrintPaymentCheck, MonthlySubtotalCheck, PrintDescriptionCheck, PrintLctgCheck, MergeTypeLabel, MergeTypeCombo})
        PrintReceiptCheck.Bounds = New Rectangle(10, 24, 200, 20) : PrintReceiptCheck.Text = "In phiếu thu"
        PrintPaymentCheck.Bounds = New Rectangle(10, 46, 200, 20) : PrintPaymentCheck.Text = "In phiếu chi"
        MonthlySubtotalCheck.Bounds = New Rectangle(10, 68, 200, 20) : MonthlySubtotalCheck.Text = "Cộng theo tháng"
        PrintDescriptionCheck.Bounds = New Rectangle(240, 24, 200, 20) : PrintDescriptionCheck.Text = "In diễn giải"
        PrintLctgCheck.Bounds = New Rectangle(240, 46, 200, 20) : PrintLctgCheck.Text = "In loại chứng từ"
        MergeTypeLabel.Location = New Point(240, 71) : MergeTypeLabel.Text = "Gộp"
        MergeTypeCombo.Bounds = New Rectangle(280, 68, 150, 20) : MergeTypeCombo.Properties.Items.AddRange(New Object() {"Không gộp", "Gộp theo chứng từ"})
        ProgressBar.Bounds = New Rectangle(12, 306, 476, 14)
        PrintButton.Bounds = New Rectangle(318, 328, 80, 26) : PrintButton.Text = "In"
        ExitButton.Bounds = New Rectangle(408, 328, 80, 26) : ExitButton.Text = "Thoát"
        ClientSize = New Size(500, 366) : KeyPreview = True : StartPosition = FormStartPosition.CenterScreen : Text = "Bảng kê phiếu thu, phiếu chi" : Name = "VoucherPrintForm6"
        Controls.AddRange(New Control() {VoucherDateLabel, HeaderGroup, LayoutGroup, LanguageGroup, CurrencyGroup, MergeGroup, ProgressBar, PrintButton, ExitButton})
        ResumeLayout(False) : PerformLayout()
    End Sub

    Friend WithEvents HeaderGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents HeaderLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PrintDateInput As DevExpress.XtraEditors.TextEdit
    Friend WithEvents VoucherDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToDateInput As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ToDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DatabaseListLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MonthCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents FromDateInput As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FromDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LayoutGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents TemplateChoice As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents LanguageGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LanguageChoice As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents CurrencyGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CurrencyChoice As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents MergeGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PrintPaymentCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PrintReceiptCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents MonthlySubtotalCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PrintDescriptionCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PrintButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents PrintLctgCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents MergeTypeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MergeTypeCombo As DevExpress.XtraEditors.ComboBoxEdit
End Class
