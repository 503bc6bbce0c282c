Imports DevExpress.XtraEditors
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AllocationForm2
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
        LabelControl2 = New LabelControl() : GroupControl2 = New GroupControl() : LblListDatabase = New LabelControl() : CboMonth = New ComboBoxEdit()
        GroupControl1 = New GroupControl() : OptAllocation621 = New RadioGroup() : GroupControl4 = New GroupControl() : OptAllocation622 = New RadioGroup()
        GroupControl7 = New GroupControl() : OptAllocation627 = New RadioGroup() : GroupControl3 = New GroupControl() : Opt_Xoa_Madtgt = New CheckEdit()
        ChkGroupByAccount = New CheckEdit() : ChkQuantityAndRate = New CheckEdit() : ProgressBar = New ProgressBarControl() : BtnProcess = New SimpleButton() : BtnExit = New SimpleButton()
        SuspendLayout()
        LabelControl2.Location = New Point(12, 10)
        LabelControl2.Text = "PHÂN BỔ CHI PHÍ THEO TÀI KHOẢN"
        LabelControl2.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        GroupControl2.Bounds = New Rectangle(12, 36, 480, 52)
        GroupControl2.Text = "Thời gian"
        GroupControl2.Controls.AddRange(New Control() {LblListDatabase, CboMonth})
        LblListDatabase.Location = New Point(10, 26)
        LblListDatabase.Text = "Tháng"
        CboMonth.Bounds = New Rectangle(70, 23, 60, 20)
        CboMonth.Properties.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12"})
        GroupControl1.Bounds = New Rectangle(12, 94, 480, 94)
        GroupControl1.Text = "TK 621 - Chi phí NVL trực tiếp"
        GroupControl1.Controls.Add(OptAllocation621)
        GroupControl4.Bounds = New Rectangle(12, 192, 480, 94)
        GroupControl4.Text = "TK 622 - Chi phí nhân công trực tiếp"
        GroupControl4.Controls.Add(OptAllocation622)
        GroupControl7.Bounds = New Rectangle(12, 290, 480, 94)
        GroupControl7.Text = "TK 627 - Chi phí sản xuất chung"
        GroupControl7.Controls.Add(OptAllocation627)
        For Each r In {OptAllocation621, OptAllocation622, OptAllocation627}
            r.Bounds = New Rectangle(10, 22, 460, 66)
        Next
        PbItems(OptAllocation621, OptAllocation622, OptAllocation627)
        GroupControl3.Bounds = New Rectangle(12, 388, 480, 76)
        GroupControl3.Text = "Tùy chọn"
        GroupControl3.Controls.AddRange(New Control() {Opt_Xoa_Madtgt, ChkGroupByAccount, ChkQuantityAndRate})
        Opt_Xoa_Madtgt.Bounds = New Rectangle(10, 24, 220, 20)
        Opt_Xoa_Madtgt.Text = "Xoá phân bổ cũ của tháng"
        Opt_Xoa_Madtgt.Checked = True
        ChkGroupByAccount.Bounds = New Rectangle(240, 24, 230, 20)
        ChkGroupByAccount.Text = "Gộp theo tài khoản"
        ChkQuantityAndRate.Bounds = New Rectangle(10, 48, 220, 20)
        ChkQuantityAndRate.Text = "Theo số lượng và tỷ lệ"
        ProgressBar.Bounds = New Rectangle(12, 470, 480, 14)
        BtnProcess.Bounds = New Rectangle(322, 490, 80, 26)
        BtnProcess.Text = "Thực hiện"
        BtnExit.Bounds = New Rectangle(412, 490, 80, 26)
        BtnExit.Text = "Thoát"
        ClientSize = New Size(504, 526)
        StartPosition = FormStartPosition.CenterScreen
        Text = "Phân bổ chi phí theo tài khoản"
        Controls.AddRange(New Control() {LabelControl2, GroupControl2, GroupControl1, GroupControl4, GroupControl7, GroupControl3, ProgressBar, BtnProcess, BtnExit})
        Name = "AllocationForm2"
        ResumeLayout(False)
    End Sub

    Friend WithEvents GroupControl7 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupControl4 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents OptAllocation621 As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LblListDatabase As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CboMonth As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents BtnExit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnProcess As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OptAllocation627 As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents OptAllocation622 As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents Opt_Xoa_Madtgt As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GroupControl3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ChkGroupByAccount As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ChkQuantityAndRate As DevExpress.XtraEditors.CheckEdit
End Class
