Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AllocationForm8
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
        CaptionLabel = New LabelControl() : HeaderGroup = New GroupControl() : DatabaseListLabel = New LabelControl() : MonthCombo = New ComboBoxEdit() : PeriodLabel = New LabelControl() : DebitAccountEdit = New TextEdit() : CreditAccountEdit = New TextEdit() : OptionsGroup = New GroupControl() : AllocationOption = New RadioGroup() : ProgressBar = New ProgressBarControl() : InfoLabel = New LabelControl() : Cmd_Xuly = New SimpleButton() : CloseButton = New SimpleButton()
        SuspendLayout()
        CaptionLabel.Location = New Point(12, 10)
        CaptionLabel.Text = "KẾT CHUYỂN GIỮA HAI TÀI KHOẢN"
        CaptionLabel.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        HeaderGroup.Bounds = New Rectangle(12, 36, 400, 84)
        HeaderGroup.Text = "Kết chuyển"
        HeaderGroup.Controls.AddRange(New Control() {DatabaseListLabel, MonthCombo, PeriodLabel, DebitAccountEdit, CreditAccountEdit})
        DatabaseListLabel.Location = New Point(10, 26)
        DatabaseListLabel.Text = "Tháng"
        MonthCombo.Bounds = New Rectangle(90, 23, 60, 20)
        MonthCombo.Properties.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12"})
        PeriodLabel.Location = New Point(10, 54)
        PeriodLabel.Text = "Nợ TK / Có TK"
        DebitAccountEdit.Bounds = New Rectangle(90, 51, 80, 20)
        CreditAccountEdit.Bounds = New Rectangle(180, 51, 80, 20)
        OptionsGroup.Bounds = New Rectangle(12, 124, 400, 70)
        OptionsGroup.Text = "Cách kết chuyển"
        OptionsGroup.Controls.Add(AllocationOption)
        AllocationOption.Bounds = New Rectangle(10, 22, 380, 44)
        AllocationOption.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "Theo đối tượng giá thành"), New RadioGroupItem(1, "Theo tài khoản")})
        InfoLabel.Location = New Point(12, 202)
        InfoLabel.Text = "Kết chuyển số dư trong tháng của TK có sang TK nợ"
        ProgressBar.Bounds = New Rectangle(12, 222, 400, 14)
        Cmd_Xuly.Bounds = New Rectangle(242, 244, 80, 26)
        Cmd_Xuly.Text = "Thực hiện"
        CloseButton.Bounds = New Rectangle(332, 244, 80, 26)
        CloseButton.Text = "Thoát"
        ClientSize = New Size(424, 280)
        StartPosition = FormStartPosition.CenterScreen
        Text = "Kết chuyển chi phí giữa hai tài khoản"
        Controls.AddRange(New Control() {CaptionLabel, HeaderGroup, OptionsGroup, InfoLabel, ProgressBar, Cmd_Xuly, CloseButton})
        Name = "AllocationForm8"
        ResumeLayout(False)
    End Sub

    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents CaptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents HeaderGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents DatabaseListLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MonthCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents CloseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Cmd_Xuly As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PeriodLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents InfoLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DebitAccountEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CreditAccountEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents AllocationOption As DevExpress.XtraEditors.RadioGroup
End Class
