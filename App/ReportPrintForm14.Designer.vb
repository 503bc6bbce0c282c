Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Controls
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReportPrintForm14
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
        ParametersGroup = New GroupControl()
        DatabaseListLabel = New LabelControl()
        MonthComboBox = New ComboBoxEdit()
        VoucherDateLabel = New LabelControl()
        FromDateLabel = New LabelControl()
        FromDateEdit = New TextEdit()
        EndLabel = New LabelControl()
        ToDateEdit = New TextEdit()
        PrintDateLabel = New LabelControl()
        PrintDateEdit = New TextEdit()
        AccountCodeLabel = New LabelControl()
        AccountCodeEdit = New GridLookUpEdit()
        AccountCodeView = New GridView()
        ObjectCodeLabel = New LabelControl()
        GroupCodeEdit = New GridLookUpEdit()
        GroupCodeView = New GridView()
        BranchLabel = New LabelControl()
        BranchCodeEdit = New GridLookUpEdit()
        MainGridView = New GridView()
        AccountListLabel = New LabelControl()
        ObjectCodeEdit = New GridLookUpEdit()
        ObjectCodeView = New GridView()
        OptionsGroup = New GroupControl()
        AllAccountsCheck = New CheckEdit()
        ListAccountsButton = New SimpleButton()
        TemplateGroup = New GroupControl()
        TemplateRadio = New RadioGroup()
        ProgressBar = New ProgressBarControl()
        PrintButton = New SimpleButton()
        ExitButton = New SimpleButton()
        SuspendLayout()
        ParametersGroup.Bounds = New Rectangle(12, 12, 536, 84)
        ParametersGroup.Text = "Thời gian"
        ParametersGroup.Controls.AddRange(New Control() {DatabaseListLabel, MonthComboBox, VoucherDateLabel, FromDateLabel, FromDateEdit, EndLabel, ToDateEdit, PrintDateLabel, PrintDateEdit})
        DatabaseListLabel.Location = New Point(10, 28)
        DatabaseListLabel.Text = "Tháng"
        MonthComboBox.Bounds = New Rectangle(60, 25, 50, 20)
        MonthComboBox.Properties.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12"})
        VoucherDateLabel.Location = New Point(125, 28)
        VoucherDateLabel.Text = "Ngày chứng từ"
        FromDateLabel.Location = New Point(215, 28)
        FromDateLabel.Text = "từ"
        FromDateEdit.Bounds = New Rectangle(235, 25, 90, 20)
        EndLabel.Location = New Point(340, 28)
        EndLabel.Text = "đến"
        ToDateEdit.Bounds = New Rectangle(365, 25, 90, 20)
        PrintDateLabel.Location = New Point(10, 56)
        PrintDateLabel.Text = "Ngày in"
        PrintDateEdit.Bounds = New Rectangle(60, 53, 90, 20)
        AccountCodeLabel.Location = New Point(22, 108)
        AccountCodeLabel.Text = "Tài khoản"
        AccountCodeEdit.Bounds = New Rectangle(120, 105, 150, 20)
        AccountCodeEdit.Properties.View = AccountCodeView
        ObjectCodeLabel.Location = New Point(22, 134)
        ObjectCodeLabel.Text = "Nhóm đối tượng"
        GroupCodeEdit.Bounds = New Rectangle(120, 131, 150, 20)
        GroupCodeEdit.Properties.View = GroupCodeView
        BranchLabel.Location = New Point(290, 134)
        BranchLabel.Text = "Nhóm chính"
        BranchCodeEdit.Bounds = New Rectangle(370, 131, 150, 20)
        BranchCodeEdit.Properties.View = MainGridView
        AccountListLabel.Location = New Point(22, 160)
        AccountListLabel.Text = "Đối tượng"
        ObjectCodeEdit.Bounds = New Rectangle(120, 157, 250, 20)
        ObjectCodeEdit.Properties.View = ObjectCodeView
        OptionsGroup.Bounds = New Rectangle(12, 188, 536, 56)
        OptionsGroup.Text = "Tuỳ chọn"
        OptionsGroup.Controls.AddRange(New Control() {AllAccountsCheck, ListAccountsButton})
        AllAccountsCheck.Bounds = New Rectangle(10, 26, 250, 20)
        AllAccountsCheck.Text = "Tất cả tài khoản công nợ"
        ListAccountsButton.Bounds = New Rectangle(380, 23, 140, 24)
        ListAccountsButton.Text = "Danh sách tài khoản"
        TemplateGroup.Bounds = New Rectangle(12, 250, 536, 70)
        TemplateGroup.Text = "Mẫu in"
        TemplateGroup.Controls.AddRange(New Control() {TemplateRadio})
        TemplateRadio.Bounds = New Rectangle(8, 22, 400, 42)
        TemplateRadio.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "Đối tượng theo nhóm"), New RadioGroupItem(1, "Cộng theo nhóm")})
        ProgressBar.Bounds = New Rectangle(12, 330, 536, 14)
        PrintButton.Bounds = New Rectangle(378, 360, 80, 26)
        PrintButton.Text = "In"
        ExitButton.Bounds = New Rectangle(468, 360, 80, 26)
        ExitButton.Text = "Thoát"
        ClientSize = New Size(560, 440)
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Text = "Danh sách công nợ theo nhóm"
        Controls.AddRange(New Control() {ParametersGroup, AccountCodeLabel, AccountCodeEdit, ObjectCodeLabel, GroupCodeEdit, BranchLabel, BranchCodeEdit, AccountListLabel, ObjectCodeEdit, OptionsGroup, TemplateGroup, ProgressBar, PrintButton, ExitButton})
        Name = "ReportPrintForm14"
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents ParametersGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PrintDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PrintDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents VoucherDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents EndLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DatabaseListLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MonthComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents FromDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FromDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TemplateGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents TemplateRadio As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PrintButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents AccountCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AccountCodeEdit As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents AccountCodeView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ObjectCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupCodeEdit As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents GroupCodeView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents OptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents AllAccountsCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ListAccountsButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents AccountListLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ObjectCodeEdit As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents ObjectCodeView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BranchLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BranchCodeEdit As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents MainGridView As DevExpress.XtraGrid.Views.Grid.GridView
End Class
