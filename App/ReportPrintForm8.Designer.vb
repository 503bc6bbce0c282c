Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReportPrintForm8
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

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        HeaderGroup = New GroupControl() : TitleLabel = New LabelControl() : GroupControl3 = New GroupControl() : DatabaseListLabel = New LabelControl()
        MonthComboBox = New ComboBoxEdit() : PeriodLabel = New LabelControl() : FromDateEdit = New TextEdit() : SecondaryLabel = New LabelControl()
        ToDateEdit = New TextEdit() : lbl_NgayCT = New LabelControl() : PrintDateEdit = New TextEdit() : PrintGroup = New GroupControl()
        PrintTypeOption = New RadioGroup() : SummaryGroup = New GroupControl() : OptLoaiTien = New RadioGroup() : AllItemsOption = New RadioGroup()
        ProgressBar = New ProgressBarControl() : PrintButton = New SimpleButton() : ExitButton = New SimpleButton()
        SuspendLayout()
        HeaderGroup.Bounds = New Rectangle(12, 12, 476, 40)
        HeaderGroup.Controls.AddRange(New Control() {TitleLabel})
        TitleLabel.Location = New Point(10, 14)
        TitleLabel.Text = "BẢNG KÊ CHI PHÍ THEO KỲ"
        TitleLabel.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        GroupControl3.Bounds = New Rectangle(12, 58, 476, 84)
        GroupControl3.Text = "Thời gian"
        GroupControl3.Controls.AddRange(New Control() {DatabaseListLabel, MonthComboBox, PeriodLabel, FromDateEdit, SecondaryLabel, ToDateEdit, lbl_NgayCT, PrintDateEdit})
        DatabaseListLabel.Location = New Point(10, 28)
        DatabaseListLabel.Text = "Tháng"
        MonthComboBox.Bounds = New Rectangle(70, 25, 60, 20)
        MonthComboBox.Properties.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12"})
        PeriodLabel.Location = New Point(145, 28)
        PeriodLabel.Text = "Từ ngày"
        FromDateEdit.Bounds = New Rectangle(200, 25, 90, 20)
        SecondaryLabel.Location = New Point(305, 28)
        SecondaryLabel.Text = "Đến ngày"
        ToDateEdit.Bounds = New Rectangle(365, 25, 90, 20)
        lbl_NgayCT.Location = New Point(10, 56)
        lbl_NgayCT.Text = "Ngày in"
        PrintDateEdit.Bounds = New Rectangle(70, 53, 90, 20)
        PrintGroup.Bounds = New Rectangle(12, 148, 230, 70)
        PrintGroup.Text = "Cách in"
        PrintGroup.Controls.AddRange(New Control() {PrintTypeOption})
        PrintTypeOption.Bounds = New Rectangle(8, 22, 214, 42)
        PrintTypeOption.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "Tổng hợp theo tháng"), New RadioGroupItem(1, "Chi tiết từng chứng từ")})
        SummaryGroup.Bounds = New Rectangle(258, 148, 230, 70)
        SummaryGroup.Text = "Loại tiền"
        SummaryGroup.Controls.AddRange(New Control() {OptLoaiTien})
        OptLoaiTien.Bounds = New Rectangle(8, 22, 214, 42)
        OptLoaiTien.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "VNĐ"), New RadioGroupItem(1, "Ngoại tệ")})
        AllItemsOption.Bounds = New Rectangle(12, 226, 476, 28)
        AllItemsOption.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "Tất cả chi phí"), New RadioGroupItem(1, "Chi phí chưa có đối tượng")})
        ProgressBar.Bounds = New Rectangle(12, 262, 476, 14)
        PrintButton.Bounds = New Rectangle(318, 286, 80, 26)
        PrintButton.Text = "In"
        ExitButton.Bounds = New Rectangle(408, 286, 80, 26)
        ExitButton.Text = "Thoát"
        ClientSize = New Size(500, 324)
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Text = "Bảng kê chi phí theo kỳ"
        Controls.AddRange(New Control() {HeaderGroup, GroupControl3, PrintGroup, SummaryGroup, AllItemsOption, ProgressBar, PrintButton, ExitButton})
        Name = "ReportPrintForm8"
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents PrintTypeOption As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents PrintButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents PrintGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PeriodLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PrintDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lbl_NgayCT As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SecondaryLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DatabaseListLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MonthComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents FromDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SummaryGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents OptLoaiTien As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents HeaderGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents AllItemsOption As DevExpress.XtraEditors.RadioGroup
End Class
