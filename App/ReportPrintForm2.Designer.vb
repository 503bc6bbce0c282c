Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReportPrintForm2
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        SearchGroup = New GroupControl()
        PeriodGroup = New GroupControl()
        GroupControl3 = New GroupControl()
        ProgressBar = New ProgressBarControl()
        PrintButton = New SimpleButton()
        ExitButton = New SimpleButton()
        DatabaseListLabel = New LabelControl()
        MonthComboBox = New ComboBoxEdit()
        VoucherDateLabel = New LabelControl()
        txt_tu_ngay = New TextEdit()
        ToDateLabel = New LabelControl()
        ToDateEdit = New TextEdit()
        FromNumberLabel = New LabelControl()
        FromNumberEdit = New TextEdit()
        LabelControl4 = New LabelControl()
        ToNumberEdit = New TextEdit()
        SelectionLabel = New LabelControl()
        SelectionRadioGroup = New RadioGroup()
        AccountCodeLabel = New LabelControl()
        CategoryLookup = New GridLookUpEdit()
        CategoryLookupView = New GridView()
        PrintTotalSalaryCheck = New CheckEdit()
        PrintSignatoryCheck = New CheckEdit()
        PrintWarehouseCheck = New CheckEdit()
        SuspendLayout()
        SearchGroup.Bounds = New Rectangle(12, 10, 470, 84)
        SearchGroup.Text = "Thời gian"
        PeriodGroup.Bounds = New Rectangle(12, 100, 470, 50)
        PeriodGroup.Text = "Loại chứng từ"
        GroupControl3.Bounds = New Rectangle(12, 156, 470, 84)
        GroupControl3.Text = "Lọc, tuỳ chọn in"
        ProgressBar.Bounds = New Rectangle(12, 248, 470, 14)
        PrintButton.Bounds = New Rectangle(302, 270, 86, 26)
        PrintButton.Text = "In"
        ExitButton.Bounds = New Rectangle(396, 270, 86, 26)
        ExitButton.Text = "Thoát"
        DatabaseListLabel.Bounds = New Rectangle(10, 26, 55, 20)
        DatabaseListLabel.Text = "Tháng"
        MonthComboBox.Bounds = New Rectangle(70, 24, 60, 21)
        MonthComboBox.Properties.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12"})
        VoucherDateLabel.Bounds = New Rectangle(145, 26, 55, 20)
        VoucherDateLabel.Text = "Từ ngày"
        txt_tu_ngay.Bounds = New Rectangle(200, 24, 90, 21)
        ToDateLabel.Bounds = New Rectangle(305, 26, 55, 20)
        ToDateLabel.Text = "Đến ngày"
        ToDateEdit.Bounds = New Rectangle(365, 24, 90, 21)
        FromNumberLabel.Bounds = New Rectangle(10, 54, 55, 20)
        FromNumberLabel.Text = "Từ số CT"
        FromNumberEdit.Bounds = New Rectangle(70, 52, 110, 21)
        LabelControl4.Bounds = New Rectangle(195, 54, 55, 20)
        LabelControl4.Text = "Đến số"
        ToNumberEdit.Bounds = New Rectangle(255, 52, 110, 21)
        SelectionLabel.Bounds = New Rectangle(10, 24, 60, 20)
        SelectionLabel.Text = "Chứng từ"
        SelectionRadioGroup.Bounds = New Rectangle(80, 20, 380, 24)
        SelectionRadioGroup.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "Bán ra"), New RadioGroupItem(1, "Mua vào")})
        AccountCodeLabel.Bounds = New Rectangle(10, 26, 60, 20)
        AccountCodeLabel.Text = "Mã CT"
        CategoryLookup.Bounds = New Rectangle(80, 24, 160, 21)
        CategoryLookup.Properties.View = CategoryLookupView
        PrintTotalSalaryCheck.Bounds = New Rectangle(260, 24, 110, 21)
        PrintTotalSalaryCheck.Text = "In tổng cộng"
        PrintTotalSalaryCheck.Checked = True
        PrintSignatoryCheck.Bounds = New Rectangle(10, 54, 110, 21)
        PrintSignatoryCheck.Text = "In chữ ký"
        PrintWarehouseCheck.Bounds = New Rectangle(130, 54, 110, 21)
        PrintWarehouseCheck.Text = "In kho"
        SearchGroup.Controls.AddRange(New Control() {DatabaseListLabel, MonthComboBox, VoucherDateLabel, txt_tu_ngay, ToDateLabel, ToDateEdit, FromNumberLabel, FromNumberEdit, LabelControl4, ToNumberEdit})
        PeriodGroup.Controls.AddRange(New Control() {SelectionLabel, SelectionRadioGroup})
        GroupControl3.Controls.AddRange(New Control() {AccountCodeLabel, CategoryLookup, PrintTotalSalaryCheck, PrintSignatoryCheck, PrintWarehouseCheck})
        ClientSize = New Size(494, 306)
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Text = "Bảng kê chứng từ hoá đơn"
        Controls.AddRange(New Control() {SearchGroup, PeriodGroup, GroupControl3, ProgressBar, PrintButton, ExitButton})
        Name = "ReportPrintForm2"
        ResumeLayout(False)
        PerformLayout()
    End Sub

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

    Friend WithEvents SearchGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents VoucherDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ToDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DatabaseListLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MonthComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents txt_tu_ngay As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PeriodGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SelectionRadioGroup As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents SelectionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PrintButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToNumberEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FromNumberLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FromNumberEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GroupControl3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PrintSignatoryCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents AccountCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CategoryLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents CategoryLookupView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PrintWarehouseCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PrintTotalSalaryCheck As DevExpress.XtraEditors.CheckEdit
End Class
