Imports DevExpress.XtraEditors
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SortProgressForm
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
        LabelControl1 = New LabelControl() : GroupControl1 = New GroupControl() : SortOptionRadioGroup = New RadioGroup() : GroupControl2 = New GroupControl()
        NoSortCheckEdit = New CheckEdit() : SortHdbrCheckEdit = New CheckEdit() : DeleteVoucherIdCheckEdit = New CheckEdit() : ProgressBar = New ProgressBarControl()
        OkButton = New SimpleButton() : ExitButton = New SimpleButton()
        SuspendLayout()
        LabelControl1.Bounds = New Rectangle(12, 10, 400, 20) : LabelControl1.Text = "Đánh lại số chứng từ trong năm theo thứ tự"
        GroupControl1.Bounds = New Rectangle(12, 34, 400, 56) : GroupControl1.Text = "Thứ tự"
        SortOptionRadioGroup.Bounds = New Rectangle(8, 24, 384, 26)
        SortOptionRadioGroup.Properties.Items.AddRange(New Controls.RadioGroupItem() {New Controls.RadioGroupItem(0, "Theo ngày chứng từ"), New Controls.RadioGroupItem(1, "Theo số chứng từ")})
        GroupControl1.Controls.Add(SortOptionRadioGroup)
        GroupControl2.Bounds = New Rectangle(12, 96, 400, 92) : GroupControl2.Text = "Tùy chọn"
        NoSortCheckEdit.Bounds = New Rectangle(8, 22, 384, 20) : NoSortCheckEdit.Text = "Chỉ kiểm tra, không đánh lại số"
        SortHdbrCheckEdit.Bounds = New Rectangle(8, 44, 384, 20) : SortHdbrCheckEdit.Text = "Đánh lại cả số hóa đơn bán ra (HD)"
        DeleteVoucherIdCheckEdit.Bounds = New Rectangle(8, 66, 384, 20) : DeleteVoucherIdCheckEdit.Text = "Xóa dòng chứng từ không có số tiền, số lượng"
        GroupControl2.Controls.AddRange(New Control() {NoSortCheckEdit, SortHdbrCheckEdit, DeleteVoucherIdCheckEdit})
        ProgressBar.Bounds = New Rectangle(12, 194, 400, 14)
        OkButton.Bounds = New Rectangle(242, 214, 80, 26) : OkButton.Text = "Thực hiện"
        ExitButton.Bounds = New Rectangle(332, 214, 80, 26) : ExitButton.Text = "Thoát"
        ClientSize = New Size(424, 250)
        StartPosition = FormStartPosition.CenterScreen
        Text = "Sắp xếp chứng từ"
        Controls.AddRange(New Control() {LabelControl1, GroupControl1, GroupControl2, ProgressBar, OkButton, ExitButton})
        Name = "SortProgressForm"
        ResumeLayout(False)
    End Sub

    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SortOptionRadioGroup As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents NoSortCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SortHdbrCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents DeleteVoucherIdCheckEdit As DevExpress.XtraEditors.CheckEdit
End Class
