Imports DevExpress.XtraEditors
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LedgerProcessForm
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
        TitleLabel = New LabelControl() : SearchGroup = New GroupControl() : DatabaseListLabel = New LabelControl() : MonthCombo = New ComboBoxEdit() : VoucherDateLabel = New LabelControl()
        txt_tu_ngay = New TextEdit() : EndDateLabel = New LabelControl() : ToDateEdit = New TextEdit() : AccountGroup = New GroupControl() : AccountCodeLabel = New LabelControl()
        Txt_Matk = New GridLookUpEdit() : AccountCodeView = New DevExpress.XtraGrid.Views.Grid.GridView() : LedgerCheck = New CheckEdit() : AccountLookup = New GridLookUpEdit()
        Txt_TK_TG_View = New DevExpress.XtraGrid.Views.Grid.GridView() : OptionsGroup = New GroupControl() : ProcessTypeOption = New RadioGroup() : ProgressLabel = New LabelControl()
        ProgressBar = New ProgressBarControl() : RunButton = New SimpleButton() : ExitButton = New SimpleButton()
        SuspendLayout()
        TitleLabel.Location = New Point(12, 10) : TitleLabel.Text = "XỬ LÝ SỔ THEO TÀI KHOẢN" : TitleLabel.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        SearchGroup.Bounds = New Rectangle(12, 34, 440, 56) : SearchGroup.Text = "Kỳ"
        DatabaseListLabel.Location = New Point(10, 29) : DatabaseListLabel.Text = "Tháng" : MonthCombo.Bounds = New Rectangle(50, 26, 50, 20)
        VoucherDateLabel.Location = New Point(110, 29) : VoucherDateLabel.Text = "Từ ngày" : txt_tu_ngay.Bounds = New Rectangle(160, 26, 100, 20)
        EndDateLabel.Location = New Point(270, 29) : EndDateLabel.Text = "Đến ngày" : ToDateEdit.Bounds = New Rectangle(330, 26, 100, 20)
        SearchGroup.Controls.AddRange(New Control() {DatabaseListLabel, MonthCombo, VoucherDateLabel, txt_tu_ngay, EndDateLabel, ToDateEdit})
        AccountGroup.Bounds = New Rectangle(12, 96, 440, 80) : AccountGroup.Text = "Tài khoản"
        AccountCodeLabel.Location = New Point(10, 28) : AccountCodeLabel.Text = "Tài khoản" : Txt_Matk.Bounds = New Rectangle(90, 25, 120, 20) : Txt_Matk.Properties.View = AccountCodeView
        LedgerCheck.Bounds = New Rectangle(220, 25, 210, 20) : LedgerCheck.Text = "Gồm tài khoản con" : LedgerCheck.Checked = True
        AccountLookup.Bounds = New Rectangle(90, 51, 120, 20) : AccountLookup.Properties.View = Txt_TK_TG_View
        AccountGroup.Controls.AddRange(New Control() {AccountCodeLabel, Txt_Matk, LedgerCheck, AccountLookup})
        OptionsGroup.Bounds = New Rectangle(12, 182, 440, 52) : OptionsGroup.Text = "Xử lý"
        ProcessTypeOption.Bounds = New Rectangle(8, 22, 424, 24)
        ProcessTypeOption.Properties.Items.AddRange(New Controls.RadioGroupItem() {New Controls.RadioGroupItem(0, "Tính số dư cuối kỳ"), New Controls.RadioGroupItem(1, "Kết chuyển sang TK trung gian")})
        OptionsGroup.Controls.Add(ProcessTypeOption)
        ProgressLabel.Bounds = New Rectangle(12, 240, 440, 20)
        ProgressBar.Bounds = New Rectangle(12, 262, 440, 14)
        RunButton.Bounds = New Rectangle(282, 284, 80, 26) : RunButton.Text = "Thực hiện"
        ExitButton.Bounds = New Rectangle(372, 284, 80, 26) : ExitButton.Text = "Thoát"
        ClientSize = New Size(464, 320)
        StartPosition = FormStartPosition.CenterScreen
        Text = "Xử lý sổ theo tài khoản"
        Controls.AddRange(New Control() {TitleLabel, SearchGroup, AccountGroup, OptionsGroup, ProgressLabel, ProgressBar, RunButton, ExitButton})
        Name = "LedgerProcessForm"
        ResumeLayout(False)
    End Sub


    Friend WithEvents AccountGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LedgerCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents OptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ProcessTypeOption As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents SearchGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents AccountCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Txt_Matk As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents AccountCodeView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents VoucherDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents EndDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DatabaseListLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MonthCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents txt_tu_ngay As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents ProgressLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AccountLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents Txt_TK_TG_View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents RunButton As DevExpress.XtraEditors.SimpleButton
End Class
