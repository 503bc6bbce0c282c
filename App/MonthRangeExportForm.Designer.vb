Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MonthRangeExportForm
    Inherits System.Windows.Forms.Form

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
        TitleLabel = New LabelControl() : TimeRangeGroup = New GroupControl() : FromMonthLabel = New LabelControl() : FromMonthEdit = New ComboBoxEdit()
        lbl_Den_thang = New LabelControl() : ToMonthEdit = New ComboBoxEdit() : CaptionLabel = New LabelControl() : AccountEdit = New ComboBoxEdit()
        OptionsGroup = New GroupControl() : DetailOption = New RadioGroup() : ProgressBar = New ProgressBarControl() : txt_PP_TINH_GT = New LabelControl()
        OkButton = New SimpleButton() : ExitButton = New SimpleButton()
        SuspendLayout()
        TitleLabel.Location = New Point(12, 10)
        TitleLabel.Text = "DOANH THU THEO KHOẢNG THÁNG"
        TitleLabel.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        TimeRangeGroup.Bounds = New Rectangle(12, 36, 420, 84)
        TimeRangeGroup.Text = "Thời gian"
        TimeRangeGroup.Controls.AddRange(New Control() {FromMonthLabel, FromMonthEdit, lbl_Den_thang, ToMonthEdit, CaptionLabel, AccountEdit})
        FromMonthLabel.Location = New Point(10, 28)
        FromMonthLabel.Text = "Từ tháng"
        FromMonthEdit.Bounds = New Rectangle(80, 25, 60, 20)
        FromMonthEdit.Properties.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12"})
        lbl_Den_thang.Location = New Point(170, 28)
        lbl_Den_thang.Text = "Đến tháng"
        ToMonthEdit.Bounds = New Rectangle(240, 25, 60, 20)
        ToMonthEdit.Properties.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12"})
        CaptionLabel.Location = New Point(10, 56)
        CaptionLabel.Text = "TK doanh thu"
        AccountEdit.Bounds = New Rectangle(100, 53, 100, 20)
        OptionsGroup.Bounds = New Rectangle(12, 126, 420, 52)
        OptionsGroup.Text = "Kiểu"
        OptionsGroup.Controls.Add(DetailOption)
        DetailOption.Bounds = New Rectangle(8, 20, 400, 26)
        DetailOption.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "Tổng theo tháng"), New RadioGroupItem(1, "Chi tiết từng dòng")})
        ProgressBar.Bounds = New Rectangle(12, 186, 420, 14)
        txt_PP_TINH_GT.Location = New Point(12, 206)
        OkButton.Bounds = New Rectangle(262, 226, 80, 26)
        OkButton.Text = "Xuất Excel"
        ExitButton.Bounds = New Rectangle(352, 226, 80, 26)
        ExitButton.Text = "Thoát"
        ClientSize = New Size(444, 262)
        StartPosition = FormStartPosition.CenterScreen
        Text = "Doanh thu theo khoảng tháng"
        Controls.AddRange(New Control() {TitleLabel, TimeRangeGroup, OptionsGroup, ProgressBar, txt_PP_TINH_GT, OkButton, ExitButton})
        Name = "MonthRangeExportForm"
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents DetailOption As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents TimeRangeGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ToMonthEdit As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lbl_Den_thang As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FromMonthEdit As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents FromMonthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CaptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AccountEdit As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents txt_PP_TINH_GT As DevExpress.XtraEditors.LabelControl
End Class
