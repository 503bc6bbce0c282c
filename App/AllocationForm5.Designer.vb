Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraTab
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AllocationForm5
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        LabelControl1 = New LabelControl() : GroupControl2 = New GroupControl() : ListDatabaseLabel = New LabelControl() : MonthComboBox = New ComboBoxEdit()
        LabelControl8 = New LabelControl() : PeriodTextBox = New TextEdit() : LabelControl3 = New LabelControl() : FromDateTextBox = New TextEdit() : LabelControl4 = New LabelControl() : ToDateTextBox = New TextEdit()
        TabControl1 = New XtraTabControl() : TabPage1 = New XtraTabPage() : TabPage2 = New XtraTabPage() : GroupControl1 = New GroupControl() : Allocation621Group = New RadioGroup()
        GroupControl4 = New GroupControl() : Allocation622Group = New RadioGroup() : GroupControl7 = New GroupControl() : Allocation627Group = New RadioGroup() : GroupControl3 = New GroupControl() : RadioGroup1 = New RadioGroup()
        GroupControl6 = New GroupControl() : CostPoolByAccountCheck = New CheckEdit() : TaskNameLabel = New LabelControl() : ProgressBar = New ProgressBarControl()
        HelpButton = New SimpleButton() : OkButton = New SimpleButton() : ExitButton = New SimpleButton()
        SuspendLayout()
        LabelControl1.Location = New Point(12, 10)
        LabelControl1.Text = "PHÂN BỔ CHI PHÍ THEO NHÓM TÀI KHOẢN"
        LabelControl1.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        GroupControl2.Bounds = New Rectangle(12, 36, 460, 80)
        GroupControl2.Text = "Thời gian"
        GroupControl2.Controls.AddRange(New Control() {ListDatabaseLabel, MonthComboBox, LabelControl8, PeriodTextBox, LabelControl3, FromDateTextBox, LabelControl4, ToDateTextBox})
        ListDatabaseLabel.Location = New Point(10, 28)
        ListDatabaseLabel.Text = "Tháng"
        MonthComboBox.Bounds = New Rectangle(85, 25, 60, 20)
        MonthComboBox.Properties.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12"})
        LabelControl8.Location = New Point(235, 28)
        LabelControl8.Text = "Kỳ"
        PeriodTextBox.Bounds = New Rectangle(310, 25, 110, 20)
        LabelControl3.Location = New Point(10, 54)
        LabelControl3.Text = "Từ ngày"
        FromDateTextBox.Bounds = New Rectangle(85, 51, 110, 20)
        LabelControl4.Location = New Point(235, 54)
        LabelControl4.Text = "Đến ngày"
        ToDateTextBox.Bounds = New Rectangle(310, 51, 110, 20)
        TabControl1.Bounds = New Rectangle(12, 122, 460, 330)
        TabControl1.TabPages.AddRange(New TabPage() {TabPage1, TabPage2})
        TabPage1.Text = "Cách phân bổ"
        TabPage1.Controls.AddRange(New Control() {GroupControl1, GroupControl4, GroupControl7})
        GroupControl1.Bounds = New Rectangle(6, 6, 440, 94)
        GroupControl1.Text = "TK 621 - Chi phí NVL trực tiếp"
        GroupControl1.Controls.Add(Allocation621Group)
        GroupControl4.Bounds = New Rectangle(6, 104, 440, 94)
        GroupControl4.Text = "TK 622 - Chi phí nhân công trực tiếp"
        GroupControl4.Controls.Add(Allocation622Group)
        GroupControl7.Bounds = New Rectangle(6, 202, 440, 94)
        GroupControl7.Text = "TK 627 - Chi phí sản xuất chung"
        GroupControl7.Controls.Add(Allocation627Group)
        For Each r In {Allocation621Group, Allocation622Group, Allocation627Group}
            r.Bounds = New Rectangle(10, 22, 420, 66)
        Next
        PbItems(Allocation621Group, Allocation622Group, Allocation627Group)
        TabPage2.Text = "Nhóm tài khoản"
        TabPage2.Controls.Add(GroupControl3)
        GroupControl3.Bounds = New Rectangle(6, 6, 440, 100)
        GroupControl3.Text = "Nhóm tài khoản phân bổ"
        GroupControl3.Controls.Add(RadioGroup1)
        RadioGroup1.Bounds = New Rectangle(10, 22, 420, 72)
        RadioGroup1.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "621, 622 và 627"), New RadioGroupItem(1, "Chỉ TK 621"), New RadioGroupItem(2, "TK 622 và 627")})
        RadioGroup1.SelectedIndex = 0
        GroupControl6.Bounds = New Rectangle(12, 456, 460, 46)
        GroupControl6.Text = "Tùy chọn"
        GroupControl6.Controls.Add(CostPoolByAccountCheck)
        CostPoolByAccountCheck.Bounds = New Rectangle(10, 22, 300, 20)
        CostPoolByAccountCheck.Text = "Tập hợp chi phí theo tài khoản"
        TaskNameLabel.Location = New Point(12, 508)
        ProgressBar.Bounds = New Rectangle(12, 528, 460, 14)
        HelpButton.Bounds = New Rectangle(212, 550, 80, 26)
        HelpButton.Text = "Hướng dẫn"
        OkButton.Bounds = New Rectangle(302, 550, 80, 26)
        OkButton.Text = "Thực hiện"
        ExitButton.Bounds = New Rectangle(392, 550, 80, 26)
        ExitButton.Text = "Thoát"
        ClientSize = New Size(484, 586)
        StartPosition = FormStartPosition.CenterScreen
        Text = "Phân bổ chi phí theo nhóm tài khoản"
        Controls.AddRange(New Control() {LabelControl1, GroupControl2, TabControl1, GroupControl6, TaskNameLabel, ProgressBar, HelpButton, OkButton, ExitButton})
        Name = "AllocationForm5"
        ResumeLayout(False)
    End Sub

    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ListDatabaseLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MonthComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents PeriodTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FromDateTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ToDateTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents HelpButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TaskNameLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl6 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CostPoolByAccountCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents TabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents TabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents GroupControl7 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Allocation627Group As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents GroupControl4 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Allocation622Group As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Allocation621Group As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents TabPage2 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents GroupControl3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents RadioGroup1 As DevExpress.XtraEditors.RadioGroup
End Class
