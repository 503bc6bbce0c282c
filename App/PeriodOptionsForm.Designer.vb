Imports DevExpress.XtraEditors
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PeriodOptionsForm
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
        TitleLabel = New LabelControl() : PeriodGroup = New GroupControl() : ListLabel = New LabelControl() : MonthCombo = New ComboBoxEdit()
        CaptionLabel = New LabelControl() : FromDateEdit = New TextEdit() : DateLabel = New LabelControl() : ToDateEdit = New TextEdit()
        UsdCheck = New CheckEdit() : VatCheck = New CheckEdit() : ProgressBar = New ProgressBarControl() : OkButton = New SimpleButton() : CancelButton = New SimpleButton()
        SuspendLayout()
        TitleLabel.Location = New Point(12, 10)
        TitleLabel.Text = "KẾT QUẢ HOẠT ĐỘNG KINH DOANH"
        TitleLabel.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        PeriodGroup.Bounds = New Rectangle(12, 36, 470, 84)
        PeriodGroup.Text = "Thời gian"
        PeriodGroup.Controls.AddRange(New Control() {ListLabel, MonthCombo, CaptionLabel, FromDateEdit, DateLabel, ToDateEdit, UsdCheck, VatCheck})
        ListLabel.Location = New Point(10, 28)
        ListLabel.Text = "Tháng"
        MonthCombo.Bounds = New Rectangle(70, 25, 60, 20)
        MonthCombo.Properties.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12"})
        CaptionLabel.Location = New Point(145, 28)
        CaptionLabel.Text = "Từ ngày"
        FromDateEdit.Bounds = New Rectangle(200, 25, 90, 20)
        DateLabel.Location = New Point(305, 28)
        DateLabel.Text = "Đến ngày"
        ToDateEdit.Bounds = New Rectangle(365, 25, 90, 20)
        UsdCheck.Bounds = New Rectangle(10, 55, 140, 20)
        UsdCheck.Text = "Ngoại tệ (USD)"
        VatCheck.Bounds = New Rectangle(200, 55, 200, 20)
        VatCheck.Text = "Thêm thuế GTGT phải nộp"
        ProgressBar.Bounds = New Rectangle(12, 128, 470, 14)
        OkButton.Bounds = New Rectangle(312, 150, 80, 26)
        OkButton.Text = "In"
        CancelButton.Bounds = New Rectangle(402, 150, 80, 26)
        CancelButton.Text = "Thoát"
        ClientSize = New Size(494, 188)
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Text = "Kết quả hoạt động kinh doanh"
        Controls.AddRange(New Control() {TitleLabel, PeriodGroup, ProgressBar, OkButton, CancelButton})
        Name = "PeriodOptionsForm"
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents PeriodGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents DateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ListLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MonthCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents FromDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CaptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CancelButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents UsdCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents VatCheck As DevExpress.XtraEditors.CheckEdit
End Class
