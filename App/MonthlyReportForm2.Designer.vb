Imports DevExpress.XtraEditors
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MonthlyReportForm2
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
        TitleLabel = New LabelControl() : OptionsGroup = New GroupControl() : DatabaseListLabel = New LabelControl() : MonthComboBox = New ComboBoxEdit()
        CaptionLabel = New LabelControl() : FromDateEdit = New TextEdit() : SubtitleLabel = New LabelControl() : txt_den_ngay = New TextEdit()
        DocumentDateLabel = New LabelControl() : PrintDateEdit = New TextEdit() : ProgressBar = New ProgressBarControl()
        PrintButton = New SimpleButton() : ExitButton = New SimpleButton()
        SuspendLayout()
        TitleLabel.Location = New Point(12, 10)
        TitleLabel.Text = "DOANH THU THEO KỲ"
        TitleLabel.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        OptionsGroup.Bounds = New Rectangle(12, 36, 470, 84)
        OptionsGroup.Text = "Thời gian"
        OptionsGroup.Controls.AddRange(New Control() {DatabaseListLabel, MonthComboBox, CaptionLabel, FromDateEdit, SubtitleLabel, txt_den_ngay, DocumentDateLabel, PrintDateEdit})
        DatabaseListLabel.Location = New Point(10, 28)
        DatabaseListLabel.Text = "Tháng"
        MonthComboBox.Bounds = New Rectangle(70, 25, 60, 20)
        MonthComboBox.Properties.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12"})
        CaptionLabel.Location = New Point(145, 28)
        CaptionLabel.Text = "Từ ngày"
        FromDateEdit.Bounds = New Rectangle(200, 25, 90, 20)
        SubtitleLabel.Location = New Point(305, 28)
        SubtitleLabel.Text = "Đến ngày"
        txt_den_ngay.Bounds = New Rectangle(365, 25, 90, 20)
        DocumentDateLabel.Location = New Point(10, 56)
        DocumentDateLabel.Text = "Ngày in"
        PrintDateEdit.Bounds = New Rectangle(70, 53, 90, 20)
        ProgressBar.Bounds = New Rectangle(12, 128, 470, 14)
        PrintButton.Bounds = New Rectangle(312, 150, 80, 26)
        PrintButton.Text = "In"
        ExitButton.Bounds = New Rectangle(402, 150, 80, 26)
        ExitButton.Text = "Thoát"
        ClientSize = New Size(494, 188)
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Text = "Doanh thu theo kỳ"
        Controls.AddRange(New Control() {TitleLabel, OptionsGroup, ProgressBar, PrintButton, ExitButton})
        Name = "MonthlyReportForm2"
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PrintButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SubtitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PrintDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DocumentDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt_den_ngay As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CaptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DatabaseListLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MonthComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents FromDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
End Class
