Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LedgerPrintForm2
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
        TitleLabel = New LabelControl() : PrintOptionsGroup = New GroupControl() : TemplateChoice = New RadioGroup() : DateRangeGroup = New GroupControl() : DateRangeLabel = New LabelControl() : MonthComboBox = New ComboBoxEdit()
        FromDateLabel = New LabelControl() : FromDateEdit = New TextEdit() : ToDateLabel = New LabelControl() : ToDateEdit = New TextEdit() : LabelControl4 = New LabelControl() : PrintDateEdit = New TextEdit()
        AccountCodeLabel = New LabelControl() : AccountCodeEdit = New TextEdit() : LabelControl7 = New LabelControl() : VoucherCodeLookup = New GridLookUpEdit() : VoucherCodeGridView = New GridView()
        OptionCheck = New CheckEdit() : ProgressBar = New ProgressBarControl() : CmdOK = New SimpleButton() : ExitButton = New SimpleButton()
        SuspendLayout()
        TitleLabel.Location = New Point(12, 10) : TitleLabel.Text = "SỔ CHỨNG TỪ THEO MẪU" : TitleLabel.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        PrintOptionsGroup.Bounds = New Rectangle(12, 36, 476, 50) : PrintOptionsGroup.Text = "Mẫu sổ" : PrintOptionsGroup.Controls.AddRange(New Control() {TemplateChoice})
        TemplateChoice.Bounds = New Rectangle(8, 22, 460, 22) : TemplateChoice.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "Sổ nhật ký chung"), New RadioGroupItem(1, "Chứng từ ghi sổ")})
        DateRangeGroup.Bounds = New Rectangle(12, 92, 476, 84) : DateRangeGroup.Text = "Thời gian"
        DateRangeGroup.Controls.AddRange(New Control() {DateRangeLabel, MonthComboBox, FromDateLabel, FromDateEdit, ToDateLabel, ToDateEdit, LabelControl4, PrintDateEdit})
        DateRangeLabel.Location = New Point(10, 28) : DateRangeLabel.Text = "Tháng"
        MonthComboBox.Bounds = New Rectangle(70, 25, 60, 20) : MonthComboBox.Properties.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12"})
        FromDateLabel.Location = New Point(145, 28) : FromDateLabel.Text = "Từ ngày"
        FromDateEdit.Bounds = New Rectangle(200, 25, 90, 20)
        ToDateLabel.Location = New Point(305, 28) : ToDateLabel.Text = "Đến ngày"
        ToDateEdit.Bounds = New Rectangle(365, 25, 90, 20)
        LabelControl4.Location = New Point(10, 56) : LabelControl4.Text = "Ngày in"
        PrintDateEdit.Bounds = New Rectangle(70, 53, 90, 20)
        AccountCodeLabel.Location = New Point(22, 188) : AccountCodeLabel.Text = "Tài khoản"
        AccountCodeEdit.Bounds = New Rectangle(120, 185, 120, 20)
        LabelControl7.Location = New Point(22, 214) : LabelControl7.Text = "Loại chứng từ"
        VoucherCodeLookup.Bounds = New Rectangle(120, 211, 120, 20) : VoucherCodeLookup.Properties.View = VoucherCodeGridView
        OptionCheck.Bounds = New Rectangle(260, 185, 228, 20) : OptionCheck.Text = "Xem trên màn hình, không ra Excel"
        ProgressBar.Bounds = New Rectangle(12, 242, 476, 14)
        CmdOK.Bounds = New Rectangle(318, 264, 80, 26) : CmdOK.Text = "Thực hiện"
        ExitButton.Bounds = New Rectangle(408, 264, 80, 26) : ExitButton.Text = "Thoát"
        ClientSize = New Size(500, 302) : KeyPreview = True : StartPosition = FormStartPosition.CenterScreen : Text = "Sổ chứng từ theo mẫu" : Name = "LedgerPrintForm2"
        Controls.AddRange(New Control() {TitleLabel, PrintOptionsGroup, DateRangeGroup, AccountCodeLabel, AccountCodeEdit, LabelControl7, VoucherCodeLookup, OptionCheck, ProgressBar, CmdOK, ExitButton})
        ResumeLayout(False) : PerformLayout()
    End Sub

    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PrintOptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents TemplateChoice As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents DateRangeGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents DateRangeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MonthComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PrintDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ToDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FromDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FromDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents AccountCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmdOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents OptionCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents VoucherCodeLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents VoucherCodeGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents AccountCodeEdit As DevExpress.XtraEditors.TextEdit
End Class
