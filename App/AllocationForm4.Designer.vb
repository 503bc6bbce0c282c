Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AllocationForm4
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
        ProgressLabel = New LabelControl() : ToDateText = New TextEdit() : MainGroup = New GroupControl() : Allocation621Option = New RadioGroup()
        OptionsGroup = New GroupControl() : Allocation622Option = New RadioGroup() : AllocationGroup = New GroupControl() : Allocation627Option = New RadioGroup()
        ProgressGroup = New GroupControl() : MergeByAccountOption = New CheckEdit() : ProcessNameLabel = New LabelControl() : ProgressBar = New ProgressBarControl() : OkButton = New SimpleButton()
        ExitButton = New SimpleButton()
        SuspendLayout()
        TitleLabel.Location = New Point(12, 10)
        TitleLabel.Text = "PHÂN BỔ CHI PHÍ THEO GIAI ĐOẠN"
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
        MainGroup.Bounds = New Rectangle(12, 122, 440, 94)
        MainGroup.Text = "TK 621 - Chi phí NVL trực tiếp"
        MainGroup.Controls.Add(Allocation621Option)
        Allocation621Option.Bounds = New Rectangle(10, 22, 420, 68)
        OptionsGroup.Bounds = New Rectangle(12, 220, 440, 94)
        OptionsGroup.Text = "TK 622 - Chi phí nhân công trực tiếp"
        OptionsGroup.Controls.Add(Allocation622Option)
        Allocation622Option.Bounds = New Rectangle(10, 22, 420, 68)
        AllocationGroup.Bounds = New Rectangle(12, 318, 440, 94)
        AllocationGroup.Text = "TK 627 - Chi phí sản xuất chung"
        AllocationGroup.Controls.Add(Allocation627Option)
        Allocation627Option.Bounds = New Rectangle(10, 22, 420, 68)
        PbItems(Allocation621Option, Allocation622Option, Allocation627Option)
        ProgressGroup.Bounds = New Rectangle(12, 412, 440, 48)
        ProgressGroup.Text = "Tùy chọn"
        ProgressGroup.Controls.Add(MergeByAccountOption)
        MergeByAccountOption.Bounds = New Rectangle(10, 22, 215, 20)
        MergeByAccountOption.Text = "Gộp theo tài khoản"
        ProcessNameLabel.Location = New Point(12, 466)
        ProgressBar.Bounds = New Rectangle(12, 486, 440, 14)
        OkButton.Bounds = New Rectangle(282, 508, 80, 26)
        OkButton.Text = "Thực hiện"
        ExitButton.Bounds = New Rectangle(372, 508, 80, 26)
        ExitButton.Text = "Thoát"
        ClientSize = New Size(464, 544)
        StartPosition = FormStartPosition.CenterScreen
        Text = "Phân bổ chi phí theo giai đoạn"
        Controls.AddRange(New Control() {TitleLabel, SettingsGroup, MainGroup, OptionsGroup, AllocationGroup, ProgressGroup, ProcessNameLabel, ProgressBar, OkButton, ExitButton})
        Name = "AllocationForm4"
        ResumeLayout(False)
    End Sub

    Friend WithEvents SettingsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents StageLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MonthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProgressLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DatabaseListLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MonthCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents StageText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FromDateText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ToDateText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents AllocationGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Allocation627Option As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents OptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Allocation622Option As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents MainGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Allocation621Option As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents ProcessNameLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProgressGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents MergeByAccountOption As DevExpress.XtraEditors.CheckEdit
End Class
