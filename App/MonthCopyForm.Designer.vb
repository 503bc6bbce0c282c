Imports DevExpress.XtraEditors
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class MonthCopyForm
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
        HintLabel = New LabelControl() : OptionsGroup = New GroupControl() : CopyOptions = New RadioGroup() : SourceGroup = New GroupControl()
        PhaseLabel = New LabelControl() : PhaseBox = New ComboBoxEdit() : DatabaseListLabel = New LabelControl() : FromMonthBox = New ComboBoxEdit()
        SourceLabel = New LabelControl() : ToMonthBox = New ComboBoxEdit() : ProgressBar = New ProgressBarControl()
        OkButton = New SimpleButton() : ExitButton = New SimpleButton()
        SuspendLayout()
        HintLabel.Bounds = New Rectangle(12, 10, 400, 20)
        SourceGroup.Bounds = New Rectangle(12, 34, 400, 84) : SourceGroup.Text = "Sao chép"
        PhaseLabel.Location = New Point(12, 28) : PhaseLabel.Text = "Loại lương"
        PhaseBox.Bounds = New Rectangle(90, 25, 150, 20)
        PhaseBox.Properties.Items.AddRange({"TV", "VP"})
        DatabaseListLabel.Location = New Point(12, 56) : DatabaseListLabel.Text = "Từ tháng"
        FromMonthBox.Bounds = New Rectangle(90, 53, 60, 20)
        SourceLabel.Location = New Point(170, 56) : SourceLabel.Text = "Sang tháng"
        ToMonthBox.Bounds = New Rectangle(240, 53, 60, 20)
        For Each box In {FromMonthBox, ToMonthBox}
            box.Properties.Items.AddRange(Enumerable.Range(1, 12).Cast(Of Object)().ToArray())
        Next
        SourceGroup.Controls.AddRange(New Control() {PhaseLabel, PhaseBox, DatabaseListLabel, FromMonthBox, SourceLabel, ToMonthBox})
        OptionsGroup.Bounds = New Rectangle(12, 124, 400, 76) : OptionsGroup.Text = "Cách chép"
        CopyOptions.Bounds = New Rectangle(6, 24, 388, 46)
        CopyOptions.Properties.Items.AddRange(New Controls.RadioGroupItem() {New Controls.RadioGroupItem(0, "Chép cả lương, hệ số"), New Controls.RadioGroupItem(1, "Chỉ chép lương cơ bản (hệ số 1)")})
        OptionsGroup.Controls.Add(CopyOptions)
        ProgressBar.Bounds = New Rectangle(12, 208, 400, 14)
        OkButton.Bounds = New Rectangle(240, 230, 80, 26) : OkButton.Text = "Đồng ý"
        ExitButton.Bounds = New Rectangle(332, 230, 80, 26) : ExitButton.Text = "Thoát"
        ClientSize = New Size(424, 268)
        StartPosition = FormStartPosition.CenterScreen
        Text = "Sao chép lương tháng"
        Controls.AddRange(New Control() {HintLabel, SourceGroup, OptionsGroup, ProgressBar, OkButton, ExitButton})
        Name = "MonthCopyForm"
        ResumeLayout(False)
    End Sub


    Friend WithEvents HintLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents OptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CopyOptions As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents SourceGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SourceLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToMonthBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents PhaseLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DatabaseListLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FromMonthBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents PhaseBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl

End Class
