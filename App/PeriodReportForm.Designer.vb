Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Data.SqlClient
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraEditors
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PeriodReportForm
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        OptionsGroup = New GroupControl()
        PeriodGroup = New GroupControl()
        FilterGroup = New GroupControl()
        ProgressBar = New ProgressBarControl()
        PrintButton = New SimpleButton()
        ExitButton = New SimpleButton()
        DatabaseListLabel = New LabelControl()
        MonthCombo = New ComboBoxEdit()
        PeriodLabel = New LabelControl()
        FromDateEdit = New TextEdit()
        DateLabel = New LabelControl()
        ToDateEdit = New TextEdit()
        FromNumberLabel = New LabelControl()
        FromNumberEdit = New TextEdit()
        ToNumberLabel = New LabelControl()
        ToNumberEdit = New TextEdit()
        PrintChoiceLabel = New LabelControl()
        PrintChoiceGroup = New RadioGroup()
        AccountLabel = New LabelControl()
        CategoryLookup = New GridLookUpEdit()
        CategoryView = New GridView()
        TotalCheck = New CheckEdit()
        SignatureCheck = New CheckEdit()
        WarehouseCheck = New CheckEdit()
        SuspendLayout()
        OptionsGroup.Bounds = New Rectangle(12, 10, 470, 84)
        OptionsGroup.Text = "Thời gian"
        PeriodGroup.Bounds = New Rectangle(12, 100, 470, 50)
        PeriodGroup.Text = "Loại hoá đơn"
        FilterGroup.Bounds = New Rectangle(12, 156, 470, 84)
        FilterGroup.Text = "Lọc, tuỳ chọn in"
        ProgressBar.Bounds = New Rectangle(12, 248, 470, 14)
        PrintButton.Bounds = New Rectangle(302, 270, 86, 26)
        PrintButton.Text = "In"
        ExitButton.Bounds = New Rectangle(396, 270, 86, 26)
        ExitButton.Text = "Thoát"
        DatabaseListLabel.Bounds = New Rectangle(10, 26, 55, 20)
        DatabaseListLabel.Text = "Tháng"
        MonthCombo.Bounds = New Rectangle(70, 24, 60, 21)
        MonthCombo.Properties.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12"})
        PeriodLabel.Bounds = New Rectangle(145, 26, 55, 20)
        PeriodLabel.Text = "Từ ngày"
        FromDateEdit.Bounds = New Rectangle(200, 24, 90, 21)
        DateLabel.Bounds = New Rectangle(305, 26, 55, 20)
        DateLabel.Text = "Đến ngày"
        ToDateEdit.Bounds = New Rectangle(365, 24, 90, 21)
        FromNumberLabel.Bounds = New Rectangle(10, 54, 55, 20)
        FromNumberLabel.Text = "Từ số HĐ"
        FromNumberEdit.Bounds = New Rectangle(70, 52, 90, 21)
        ToNumberLabel.Bounds = New Rectangle(175, 54, 55, 20)
        ToNumberLabel.Text = "Đến số"
        ToNumberEdit.Bounds = New Rectangle(235, 52, 90, 21)
        PrintChoiceLabel.Bounds = New Rectangle(10, 24, 60, 20)
        PrintChoiceLabel.Text = "In hoá đơn"
        PrintChoiceGroup.Bounds = New Rectangle(80, 20, 380, 24)
        PrintChoiceGroup.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "Bán ra"), New RadioGroupItem(1, "Mua vào")})
        AccountLabel.Bounds = New Rectangle(10, 26, 60, 20)
        AccountLabel.Text = "Tài khoản"
        CategoryLookup.Bounds = New Rectangle(80, 24, 160, 21)
        CategoryLookup.Properties.View = CategoryView
        TotalCheck.Bounds = New Rectangle(260, 24, 90, 21)
        TotalCheck.Text = "In tổng cộng"
        TotalCheck.Checked = True
        SignatureCheck.Bounds = New Rectangle(10, 54, 110, 21)
        SignatureCheck.Text = "In chữ ký"
        WarehouseCheck.Bounds = New Rectangle(130, 54, 110, 21)
        WarehouseCheck.Text = "In kho"
        OptionsGroup.Controls.AddRange(New Control() {DatabaseListLabel, MonthCombo, PeriodLabel, FromDateEdit, DateLabel, ToDateEdit, FromNumberLabel, FromNumberEdit, ToNumberLabel, ToNumberEdit})
        PeriodGroup.Controls.AddRange(New Control() {PrintChoiceLabel, PrintChoiceGroup})
        FilterGroup.Controls.AddRange(New Control() {AccountLabel, CategoryLookup, TotalCheck, SignatureCheck, WarehouseCheck})
        ClientSize = New Size(494, 306)
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Text = "Bảng kê hoá đơn"
        Controls.AddRange(New Control() {OptionsGroup, PeriodGroup, FilterGroup, ProgressBar, PrintButton, ExitButton})
        Name = "PeriodReportForm"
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

    Private components As System.ComponentModel.IContainer

    Friend WithEvents OptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents DateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PeriodLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DatabaseListLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MonthCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents FromDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PeriodGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PrintChoiceGroup As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents PrintChoiceLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PrintButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents ToNumberLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToNumberEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FromNumberLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FromNumberEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FilterGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SignatureCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents AccountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CategoryLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents CategoryView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents WarehouseCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents TotalCheck As DevExpress.XtraEditors.CheckEdit
End Class
