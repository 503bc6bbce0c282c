Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AllocationForm7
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
        TitleLabel = New LabelControl() : ProgressGroup = New GroupControl() : DatabaseListLabel = New LabelControl() : MonthComboBox = New ComboBoxEdit() : NoteLabel = New LabelControl() : DebitAccountEdit = New TextEdit() : CreditAccountEdit = New TextEdit() : OptionsGroup = New GroupControl() : AllocationOptions = New RadioGroup() : ProgressBar = New ProgressBarControl() : StatusLabel = New LabelControl() : ProcessButton = New SimpleButton() : ExitButton = New SimpleButton()
        SuspendLayout()
        TitleLabel.Location = New Point(12, 10)
        TitleLabel.Text = "KẾT CHUYỂN CHI PHÍ THEO TÀI KHOẢN"
        TitleLabel.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        ProgressGroup.Bounds = New Rectangle(12, 36, 400, 84)
        ProgressGroup.Text = "Kết chuyển"
        ProgressGroup.Controls.AddRange(New Control() {DatabaseListLabel, MonthComboBox, NoteLabel, DebitAccountEdit, CreditAccountEdit})
        DatabaseListLabel.Location = New Point(10, 26)
        DatabaseListLabel.Text = "Tháng"
        MonthComboBox.Bounds = New Rectangle(90, 23, 60, 20)
        MonthComboBox.Properties.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12"})
        NoteLabel.Location = New Point(10, 54)
        NoteLabel.Text = "Nợ TK / Có TK"
        DebitAccountEdit.Bounds = New Rectangle(90, 51, 80, 20)
        CreditAccountEdit.Bounds = New Rectangle(180, 51, 80, 20)
        OptionsGroup.Bounds = New Rectangle(12, 124, 400, 70)
        OptionsGroup.Text = "Cách kết chuyển"
        OptionsGroup.Controls.Add(AllocationOptions)
        AllocationOptions.Bounds = New Rectangle(10, 22, 380, 44)
        AllocationOptions.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "Theo đối tượng giá thành"), New RadioGroupItem(1, "Theo tài khoản")})
        StatusLabel.Location = New Point(12, 202)
        StatusLabel.Text = "Kết chuyển số dư trong tháng của TK có sang TK nợ"
        ProgressBar.Bounds = New Rectangle(12, 222, 400, 14)
        ProcessButton.Bounds = New Rectangle(242, 244, 80, 26)
        ProcessButton.Text = "Thực hiện"
        ExitButton.Bounds = New Rectangle(332, 244, 80, 26)
        ExitButton.Text = "Thoát"
        ClientSize = New Size(424, 280)
        StartPosition = FormStartPosition.CenterScreen
        Text = "Kết chuyển chi phí theo tài khoản"
        Controls.AddRange(New Control() {TitleLabel, ProgressGroup, OptionsGroup, StatusLabel, ProgressBar, ProcessButton, ExitButton})
        Name = "AllocationForm7"
        ResumeLayout(False)
    End Sub

    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents StatusLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProgressGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents DatabaseListLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MonthComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProcessButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents NoteLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DebitAccountEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CreditAccountEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents AllocationOptions As DevExpress.XtraEditors.RadioGroup
End Class
