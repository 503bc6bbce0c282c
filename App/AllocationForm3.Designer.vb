Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AllocationForm3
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
        FirstLabel = New LabelControl() : AllocationGroup = New GroupControl() : DatabaseListLabel = New LabelControl() : MonthComboBox = New ComboBoxEdit()
        EighthLabel = New LabelControl() : PeriodText = New TextEdit() : ThirdLabel = New LabelControl() : FromDateText = New TextEdit()
        FourthLabel = New LabelControl() : ToDateText = New TextEdit() : FirstGroup = New GroupControl() : Allocation621Option = New RadioGroup()
        FourthGroup = New GroupControl() : Allocation622Option = New RadioGroup() : SeventhGroup = New GroupControl() : Allocation627Option = New RadioGroup()
        ProgressTaskLabel = New LabelControl() : ProgressBar = New ProgressBarControl() : HelpButton = New SimpleButton() : OkButton = New SimpleButton()
        ExitButton = New SimpleButton()
        SuspendLayout()
        FirstLabel.Location = New Point(12, 10)
        FirstLabel.Text = "PHÂN BỔ CHI PHÍ THEO KỲ"
        FirstLabel.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        AllocationGroup.Bounds = New Rectangle(12, 36, 440, 80)
        AllocationGroup.Text = "Thời gian"
        DatabaseListLabel.Location = New Point(10, 28)
        DatabaseListLabel.Text = "Tháng"
        MonthComboBox.Bounds = New Rectangle(85, 25, 60, 20)
        MonthComboBox.Properties.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12"})
        EighthLabel.Location = New Point(225, 28)
        EighthLabel.Text = "Kỳ"
        PeriodText.Bounds = New Rectangle(300, 25, 110, 20)
        ThirdLabel.Location = New Point(10, 56)
        ThirdLabel.Text = "Từ ngày"
        FromDateText.Bounds = New Rectangle(85, 53, 110, 20)
        FourthLabel.Location = New Point(225, 56)
        FourthLabel.Text = "Đến ngày"
        ToDateText.Bounds = New Rectangle(300, 53, 110, 20)
        AllocationGroup.Controls.AddRange(New Control() {DatabaseListLabel, MonthComboBox, EighthLabel, PeriodText, ThirdLabel, FromDateText, FourthLabel, ToDateText})
        FirstGroup.Bounds = New Rectangle(12, 122, 440, 94)
        FirstGroup.Text = "TK 621 - Chi phí NVL trực tiếp"
        FirstGroup.Controls.Add(Allocation621Option)
        Allocation621Option.Bounds = New Rectangle(10, 22, 420, 68)
        FourthGroup.Bounds = New Rectangle(12, 220, 440, 94)
        FourthGroup.Text = "TK 622 - Chi phí nhân công trực tiếp"
        FourthGroup.Controls.Add(Allocation622Option)
        Allocation622Option.Bounds = New Rectangle(10, 22, 420, 68)
        SeventhGroup.Bounds = New Rectangle(12, 318, 440, 94)
        SeventhGroup.Text = "TK 627 - Chi phí sản xuất chung"
        SeventhGroup.Controls.Add(Allocation627Option)
        Allocation627Option.Bounds = New Rectangle(10, 22, 420, 68)
        PbItems(Allocation621Option, Allocation622Option, Allocation627Option)
        ProgressTaskLabel.Location = New Point(12, 416)
        ProgressBar.Bounds = New Rectangle(12, 436, 440, 14)
        HelpButton.Bounds = New Rectangle(192, 458, 80, 26)
        HelpButton.Text = "Hướng dẫn"
        OkButton.Bounds = New Rectangle(282, 458, 80, 26)
        OkButton.Text = "Thực hiện"
        ExitButton.Bounds = New Rectangle(372, 458, 80, 26)
        ExitButton.Text = "Thoát"
        ClientSize = New Size(464, 494)
        StartPosition = FormStartPosition.CenterScreen
        Text = "Phân bổ chi phí theo kỳ"
        Controls.AddRange(New Control() {FirstLabel, AllocationGroup, FirstGroup, FourthGroup, SeventhGroup, ProgressTaskLabel, ProgressBar, HelpButton, OkButton, ExitButton})
        Name = "AllocationForm3"
        ResumeLayout(False)
    End Sub

    Friend WithEvents AllocationGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents FourthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ThirdLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents EighthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DatabaseListLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MonthComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents PeriodText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FromDateText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ToDateText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FirstLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SeventhGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Allocation627Option As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents FourthGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Allocation622Option As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents FirstGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Allocation621Option As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents HelpButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProgressTaskLabel As DevExpress.XtraEditors.LabelControl
End Class
