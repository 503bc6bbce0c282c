Imports DevExpress.XtraEditors
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AllocationProcessForm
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
        Caption2Label = New LabelControl() : GroupControl2 = New GroupControl() : DatabaseListLabel = New LabelControl() : MonthEdit = New ComboBoxEdit()
        MainGroup = New GroupControl() : AllocationMode621 = New RadioGroup() : RuleGroup = New GroupControl() : AllocationMode622 = New RadioGroup()
        TargetGroup = New GroupControl() : AllocationMode627 = New RadioGroup() : ModeGroup = New GroupControl() : Opt_Xoa_Madtgt = New CheckEdit()
        MergeByAccountCheck = New CheckEdit() : QuantityRatioCheck = New CheckEdit() : Opt_XuLyLTNhieuThang = New CheckEdit()
        ProgressBar = New ProgressBarControl() : ProcessButton = New SimpleButton() : CloseButton = New SimpleButton()
        SuspendLayout()
        Caption2Label.Location = New Point(12, 10)
        Caption2Label.Text = "PHÂN BỔ CHI PHÍ 621, 622, 627"
        Caption2Label.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        GroupControl2.Bounds = New Rectangle(12, 36, 480, 52)
        GroupControl2.Text = "Thời gian"
        GroupControl2.Controls.AddRange(New Control() {DatabaseListLabel, MonthEdit})
        DatabaseListLabel.Location = New Point(10, 26)
        DatabaseListLabel.Text = "Tháng"
        MonthEdit.Bounds = New Rectangle(70, 23, 60, 20)
        MonthEdit.Properties.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12"})
        MainGroup.Bounds = New Rectangle(12, 94, 480, 94)
        MainGroup.Text = "TK 621 - Chi phí NVL trực tiếp"
        MainGroup.Controls.Add(AllocationMode621)
        RuleGroup.Bounds = New Rectangle(12, 192, 480, 94)
        RuleGroup.Text = "TK 622 - Chi phí nhân công trực tiếp"
        RuleGroup.Controls.Add(AllocationMode622)
        TargetGroup.Bounds = New Rectangle(12, 290, 480, 94)
        TargetGroup.Text = "TK 627 - Chi phí sản xuất chung"
        TargetGroup.Controls.Add(AllocationMode627)
        For Each r In {AllocationMode621, AllocationMode622, AllocationMode627}
            r.Bounds = New Rectangle(10, 22, 460, 66)
        Next
        PbItems(AllocationMode621, AllocationMode622, AllocationMode627)
        ModeGroup.Bounds = New Rectangle(12, 388, 480, 76)
        ModeGroup.Text = "Tùy chọn"
        ModeGroup.Controls.AddRange(New Control() {Opt_Xoa_Madtgt, MergeByAccountCheck, QuantityRatioCheck, Opt_XuLyLTNhieuThang})
        Opt_Xoa_Madtgt.Bounds = New Rectangle(10, 24, 220, 20)
        Opt_Xoa_Madtgt.Text = "Xoá phân bổ cũ của tháng"
        Opt_Xoa_Madtgt.Checked = True
        MergeByAccountCheck.Bounds = New Rectangle(240, 24, 230, 20)
        MergeByAccountCheck.Text = "Gộp theo tài khoản"
        QuantityRatioCheck.Bounds = New Rectangle(10, 48, 220, 20)
        QuantityRatioCheck.Text = "Theo số lượng và tỷ lệ"
        Opt_XuLyLTNhieuThang.Bounds = New Rectangle(240, 48, 230, 20)
        Opt_XuLyLTNhieuThang.Text = "Xử lý từ tháng 1 đến tháng chọn"
        ProgressBar.Bounds = New Rectangle(12, 470, 480, 14)
        ProcessButton.Bounds = New Rectangle(322, 490, 80, 26)
        ProcessButton.Text = "Thực hiện"
        CloseButton.Bounds = New Rectangle(412, 490, 80, 26)
        CloseButton.Text = "Thoát"
        ClientSize = New Size(504, 526)
        StartPosition = FormStartPosition.CenterScreen
        Text = "Phân bổ chi phí sản xuất"
        Controls.AddRange(New Control() {Caption2Label, GroupControl2, MainGroup, RuleGroup, TargetGroup, ModeGroup, ProgressBar, ProcessButton, CloseButton})
        Name = "AllocationProcessForm"
        ResumeLayout(False)
    End Sub

    Friend WithEvents TargetGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents RuleGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents MainGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents AllocationMode621 As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents Caption2Label As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents DatabaseListLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MonthEdit As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents CloseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProcessButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents AllocationMode627 As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents AllocationMode622 As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents Opt_Xoa_Madtgt As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ModeGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents MergeByAccountCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents QuantityRatioCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Opt_XuLyLTNhieuThang As DevExpress.XtraEditors.CheckEdit
End Class
