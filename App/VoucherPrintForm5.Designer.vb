Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VoucherPrintForm5
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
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
        HeaderGroup = New GroupControl() : TitleLabel = New LabelControl()
        PeriodLabel = New LabelControl() : lbl_List_Database = New LabelControl() : MonthComboBox = New ComboBoxEdit() : NoteLabel = New LabelControl()
        FromDateEdit = New TextEdit() : VoucherDateLabel = New LabelControl() : ToDateEdit = New TextEdit() : PrintDateEdit = New TextEdit()
        AccountCodeLabel = New LabelControl() : txt_Matk = New GridLookUpEdit() : AccountCodeView = New GridView() : PartnerCodeLabel = New LabelControl()
        PartnerCodeEdit = New GridLookUpEdit() : PartnerCodeView = New GridView() : VoucherTypeLabel = New LabelControl() : VoucherTypeEdit = New GridLookUpEdit()
        VoucherTypeView = New GridView() : TemplateGroup = New GroupControl() : TemplateOptions = New RadioGroup() : OptionsGroup = New GroupControl()
        SingleOrMultiOptions = New RadioGroup() : ModeLabel = New LabelControl() : CurrencyLabel = New LabelControl() : CurrencyTypeCombo = New ComboBoxEdit()
        ContributionEdit = New TextEdit() : ActionGroup = New GroupControl() : ProgressBar = New ProgressBarControl() : PrintButton = New SimpleButton() : Cmd_Thoat = New SimpleButton()
        SuspendLayout()
        TitleLabel.Location = New Point(12, 10)
        TitleLabel.Text = "SỔ CHI PHÍ THEO MẪU"
        TitleLabel.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        HeaderGroup.Bounds = New Rectangle(12, 36, 476, 84)
        HeaderGroup.Text = "Thời gian"
        HeaderGroup.Controls.AddRange(New Control() {lbl_List_Database, MonthComboBox, PeriodLabel, FromDateEdit, NoteLabel, ToDateEdit, VoucherDateLabel, PrintDateEdit})
        lbl_List_Database.Location = New Point(10, 28)
        lbl_List_Database.Text = "Tháng"
        MonthComboBox.Bounds = New Rectangle(70, 25, 60, 20)
        MonthComboBox.Properties.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12"})
        PeriodLabel.Location = New Point(145, 28)
        PeriodLabel.Text = "Từ ngày"
        FromDateEdit.Bounds = New Rectangle(200, 25, 90, 20)
        NoteLabel.Location = New Point(305, 28)
        NoteLabel.Text = "Đến ngày"
        ToDateEdit.Bounds = New Rectangle(365, 25, 90, 20)
        VoucherDateLabel.Location = New Point(10, 56)
        VoucherDateLabel.Text = "Ngày in"
        PrintDateEdit.Bounds = New Rectangle(70, 53, 90, 20)
        AccountCodeLabel.Location = New Point(22, 132)
        AccountCodeLabel.Text = "Tài khoản"
        txt_Matk.Bounds = New Rectangle(130, 129, 150, 20)
        txt_Matk.Properties.View = AccountCodeView
        PartnerCodeLabel.Location = New Point(22, 160)
        PartnerCodeLabel.Text = "Đối tượng CP"
        PartnerCodeEdit.Bounds = New Rectangle(130, 157, 150, 20)
        PartnerCodeEdit.Properties.View = PartnerCodeView
        VoucherTypeLabel.Location = New Point(22, 188)
        VoucherTypeLabel.Text = "Loại chứng từ"
        VoucherTypeEdit.Bounds = New Rectangle(130, 185, 150, 20)
        VoucherTypeEdit.Properties.View = VoucherTypeView
        TemplateGroup.Bounds = New Rectangle(12, 214, 230, 70)
        TemplateGroup.Text = "Mẫu sổ"
        TemplateGroup.Controls.AddRange(New Control() {TemplateOptions})
        TemplateOptions.Bounds = New Rectangle(8, 22, 214, 42)
        TemplateOptions.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "Sổ chi tiết chi phí"), New RadioGroupItem(1, "Tổng hợp theo đối tượng")})
        OptionsGroup.Bounds = New Rectangle(258, 214, 230, 100)
        OptionsGroup.Text = "Cách in"
        OptionsGroup.Controls.AddRange(New Control() {SingleOrMultiOptions, ModeLabel, CurrencyLabel, CurrencyTypeCombo, ContributionEdit})
        SingleOrMultiOptions.Bounds = New Rectangle(8, 22, 214, 42)
        SingleOrMultiOptions.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "Một đối tượng"), New RadioGroupItem(1, "Tất cả đối tượng")})
        ModeLabel.Location = New Point(8, 74)
        ModeLabel.Text = "Loại tiền"
        CurrencyTypeCombo.Bounds = New Rectangle(40, 71, 80, 20)
        CurrencyTypeCombo.Properties.Items.AddRange(New Object() {"VNĐ", "Ngoại tệ"})
        CurrencyLabel.Location = New Point(126, 74)
        CurrencyLabel.Text = "Tỷ lệ (%)"
        ContributionEdit.Bounds = New Rectangle(170, 71, 52, 20)
        ActionGroup.Bounds = New Rectangle(12, 320, 476, 60)
        ActionGroup.Controls.AddRange(New Control() {ProgressBar, PrintButton, Cmd_Thoat})
        ProgressBar.Bounds = New Rectangle(8, 28, 280, 14)
        PrintButton.Bounds = New Rectangle(298, 22, 80, 26)
        PrintButton.Text = "In"
        Cmd_Thoat.Bounds = New Rectangle(386, 22, 80, 26)
        Cmd_Thoat.Text = "Thoát"
        ClientSize = New Size(500, 392)
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Text = "Sổ chi phí theo mẫu"
        Controls.AddRange(New Control() {TitleLabel, HeaderGroup, AccountCodeLabel, txt_Matk, PartnerCodeLabel, PartnerCodeEdit, VoucherTypeLabel, VoucherTypeEdit, TemplateGroup, OptionsGroup, ActionGroup})
        Name = "VoucherPrintForm5"
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents HeaderGroup As Global.DevExpress.XtraEditors.GroupControl
    Friend WithEvents TitleLabel As Global.DevExpress.XtraEditors.LabelControl
    Friend WithEvents PrintDateEdit As Global.DevExpress.XtraEditors.TextEdit
    Friend WithEvents VoucherDateLabel As Global.DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToDateEdit As Global.DevExpress.XtraEditors.TextEdit
    Friend WithEvents NoteLabel As Global.DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbl_List_Database As Global.DevExpress.XtraEditors.LabelControl
    Friend WithEvents MonthComboBox As Global.DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents FromDateEdit As Global.DevExpress.XtraEditors.TextEdit
    Friend WithEvents PeriodLabel As Global.DevExpress.XtraEditors.LabelControl
    Friend WithEvents TemplateGroup As Global.DevExpress.XtraEditors.GroupControl
    Friend WithEvents TemplateOptions As Global.DevExpress.XtraEditors.RadioGroup
    Friend WithEvents ActionGroup As Global.DevExpress.XtraEditors.GroupControl
    Friend WithEvents Cmd_Thoat As Global.DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PrintButton As Global.DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProgressBar As Global.DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents AccountCodeLabel As Global.DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt_Matk As Global.DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents AccountCodeView As Global.DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PartnerCodeLabel As Global.DevExpress.XtraEditors.LabelControl
    Friend WithEvents PartnerCodeEdit As Global.DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents PartnerCodeView As Global.DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents VoucherTypeLabel As Global.DevExpress.XtraEditors.LabelControl
    Friend WithEvents VoucherTypeEdit As Global.DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents VoucherTypeView As Global.DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents OptionsGroup As Global.DevExpress.XtraEditors.GroupControl
    Friend WithEvents SingleOrMultiOptions As Global.DevExpress.XtraEditors.RadioGroup
    Friend WithEvents ModeLabel As Global.DevExpress.XtraEditors.LabelControl
    Friend WithEvents CurrencyLabel As Global.DevExpress.XtraEditors.LabelControl
    Friend WithEvents CurrencyTypeCombo As Global.DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents ContributionEdit As Global.DevExpress.XtraEditors.TextEdit
End Class
