Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PeriodProcessForm2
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
        TitleLabel = New LabelControl() : SettingsGroup = New GroupControl() : MonthLabel = New LabelControl() : MonthCombo = New ComboBoxEdit()
        StageLabel = New LabelControl() : StageText = New TextEdit() : DatabaseListLabel = New LabelControl() : FromDateText = New TextEdit()
        ProgressLabel = New LabelControl() : ToDateText = New TextEdit() : ProgressBar = New ProgressBarControl() : OkButton = New SimpleButton()
        ExitButton = New SimpleButton()
        SuspendLayout()
        TitleLabel.Location = New Point(12, 10)
        TitleLabel.Text = "XỬ LÝ CHI PHÍ THEO GIAI ĐOẠN"
        TitleLabel.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        SettingsGroup.Bounds = New Rectangle(12, 36, 440, 80)
        SettingsGroup.Text = "Thời gian"
        MonthLabel.Location = New Point(10, 28)
        MonthLabel.Text = "Tháng"
        MonthCombo.Bounds = New Rectangle(85, 25, 60, 20)
        MonthCombo.Properties.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12"})
        StageLabel.Location = New Point(225, 28)
        StageLabel.Text = "Giai đoạn"
        StageText.Bounds = New Rectangle(300, 25, 110, 20)
        DatabaseListLabel.Location = New Point(10, 56)
        DatabaseListLabel.Text = "Từ ngày"
        FromDateText.Bounds = New Rectangle(85, 53, 110, 20)
        ProgressLabel.Location = New Point(225, 56)
        ProgressLabel.Text = "Đến ngày"
        ToDateText.Bounds = New Rectangle(300, 53, 110, 20)
        SettingsGroup.Controls.AddRange(New Control() {MonthLabel, MonthCombo, StageLabel, StageText, DatabaseListLabel, FromDateText, ProgressLabel, ToDateText})
        ProgressBar.Bounds = New Rectangle(12, 122, 440, 14)
        OkButton.Bounds = New Rectangle(282, 144, 80, 26)
        OkButton.Text = "Thực hiện"
        ExitButton.Bounds = New Rectangle(372, 144, 80, 26)
        ExitButton.Text = "Thoát"
        ClientSize = New Size(464, 180)
        StartPosition = FormStartPosition.CenterScreen
        Text = "Xử lý chi phí theo giai đoạn"
        Controls.AddRange(New Control() {TitleLabel, SettingsGroup, ProgressBar, OkButton, ExitButton})
        Name = "PeriodProcessForm2"
        ResumeLayout(False)
    End Sub

    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProgressLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DatabaseListLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SettingsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents MonthCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents StageText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents StageLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MonthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FromDateText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ToDateText As DevExpress.XtraEditors.TextEdit
End Class
