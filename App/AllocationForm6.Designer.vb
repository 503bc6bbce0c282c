Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AllocationForm6
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
        LabelControl1 = New LabelControl() : GroupControl2 = New GroupControl() : ListDatabaseLabel = New LabelControl() : txt_thang = New ComboBoxEdit()
        LabelControl3 = New LabelControl() : FromDateEdit = New TextEdit() : LabelControl4 = New LabelControl() : ToDateEdit = New TextEdit()
        GroupControl1 = New GroupControl() : AllocationRadioGroup = New RadioGroup() : ProgressBar = New ProgressBarControl() : CmdOk = New SimpleButton()
        CmdExit = New SimpleButton()
        SuspendLayout()
        LabelControl1.Location = New Point(12, 10)
        LabelControl1.Text = "PHÂN BỔ CHI PHÍ THEO KHOẢNG NGÀY"
        LabelControl1.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        GroupControl2.Bounds = New Rectangle(12, 36, 440, 80)
        GroupControl2.Text = "Thời gian"
        ListDatabaseLabel.Location = New Point(10, 28)
        ListDatabaseLabel.Text = "Tháng"
        txt_thang.Bounds = New Rectangle(85, 25, 60, 20)
        txt_thang.Properties.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12"})
        LabelControl3.Location = New Point(225, 28)
        LabelControl3.Text = "Từ ngày"
        FromDateEdit.Bounds = New Rectangle(300, 25, 110, 20)
        LabelControl4.Location = New Point(10, 56)
        LabelControl4.Text = "Đến ngày"
        ToDateEdit.Bounds = New Rectangle(85, 53, 110, 20)
        GroupControl2.Controls.AddRange(New Control() {ListDatabaseLabel, txt_thang, LabelControl3, FromDateEdit, LabelControl4, ToDateEdit})
        GroupControl1.Bounds = New Rectangle(12, 122, 440, 72)
        GroupControl1.Text = "Cách phân bổ"
        GroupControl1.Controls.Add(AllocationRadioGroup)
        AllocationRadioGroup.Bounds = New Rectangle(10, 22, 420, 46)
        AllocationRadioGroup.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "622, 627 phân bổ theo chi phí NVL trực tiếp"), New RadioGroupItem(1, "Tập hợp trực tiếp theo đối tượng")})
        AllocationRadioGroup.SelectedIndex = 0
        ProgressBar.Bounds = New Rectangle(12, 198, 440, 14)
        CmdOk.Bounds = New Rectangle(282, 220, 80, 26)
        CmdOk.Text = "Thực hiện"
        CmdExit.Bounds = New Rectangle(372, 220, 80, 26)
        CmdExit.Text = "Thoát"
        ClientSize = New Size(464, 256)
        StartPosition = FormStartPosition.CenterScreen
        Text = "Phân bổ chi phí theo khoảng ngày"
        Controls.AddRange(New Control() {LabelControl1, GroupControl2, GroupControl1, ProgressBar, CmdOk, CmdExit})
        Name = "AllocationForm6"
        ResumeLayout(False)
    End Sub

    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmdOk As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ListDatabaseLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt_thang As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents FromDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ToDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents AllocationRadioGroup As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents CmdExit As DevExpress.XtraEditors.SimpleButton
End Class
