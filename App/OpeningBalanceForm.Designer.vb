Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraTab
Imports DevExpress.XtraEditors.Controls
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OpeningBalanceForm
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
        TabControl = New XtraTabControl()
        FirstTabPage = New XtraTabPage()
        FilterGroupBox = New GroupBox()
        DatabaseListLabel = New LabelControl()
        txt_thang = New ComboBoxEdit()
        VoucherDateLabel = New LabelControl()
        FromDateEdit = New TextEdit()
        AccountLabel = New LabelControl()
        ToDateEdit = New TextEdit()
        AccountCodeLabel = New LabelControl()
        AccountCodeLookup = New GridLookUpEdit()
        AccountCodeView = New GridView()
        lbl_Madtpn = New LabelControl()
        PartnerCodeLookup = New GridLookUpEdit()
        PartnerCodeView = New GridView()
        ProcessBalanceButton = New SimpleButton()
        LoadGridButton = New SimpleButton()
        ImportButton = New SimpleButton()
        DeleteOldButton = New SimpleButton()
        InfoLabel = New LabelControl()
        Grid = New GridControl()
        DataGridView = New GridView()
        SecondTabPage = New XtraTabPage()
        OptionsGroup = New GroupControl()
        BalanceOptions = New RadioGroup()
        Cmd_LuuToTable = New SimpleButton()
        ProgressBar = New ProgressBarControl()
        ExitButton = New SimpleButton()
        SuspendLayout()
        TabControl.Bounds = New Rectangle(12, 12, 536, 490)
        TabControl.Controls.AddRange(New Control() {FirstTabPage, SecondTabPage})
        FirstTabPage.Text = "Số dư"
        FirstTabPage.Controls.AddRange(New Control() {FilterGroupBox, ProcessBalanceButton, LoadGridButton, ImportButton, DeleteOldButton, InfoLabel, Grid})
        FilterGroupBox.Bounds = New Rectangle(8, 8, 512, 134)
        FilterGroupBox.Text = "Điều kiện"
        FilterGroupBox.Controls.AddRange(New Control() {DatabaseListLabel, txt_thang, VoucherDateLabel, FromDateEdit, AccountLabel, ToDateEdit, AccountCodeLabel, AccountCodeLookup, lbl_Madtpn, PartnerCodeLookup})
        DatabaseListLabel.Location = New Point(10, 24)
        DatabaseListLabel.Text = "Tháng"
        txt_thang.Bounds = New Rectangle(90, 21, 60, 20)
        txt_thang.Properties.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12"})
        VoucherDateLabel.Location = New Point(10, 50)
        VoucherDateLabel.Text = "Từ ngày"
        FromDateEdit.Bounds = New Rectangle(90, 47, 90, 20)
        AccountLabel.Location = New Point(200, 50)
        AccountLabel.Text = "Đến ngày"
        ToDateEdit.Bounds = New Rectangle(260, 47, 90, 20)
        AccountCodeLabel.Location = New Point(10, 76)
        AccountCodeLabel.Text = "Tài khoản"
        AccountCodeLookup.Bounds = New Rectangle(90, 73, 150, 20)
        AccountCodeLookup.Properties.View = AccountCodeView
        lbl_Madtpn.Location = New Point(10, 102)
        lbl_Madtpn.Text = "Đối tượng"
        PartnerCodeLookup.Bounds = New Rectangle(90, 99, 250, 20)
        PartnerCodeLookup.Properties.View = PartnerCodeView
        ProcessBalanceButton.Bounds = New Rectangle(8, 150, 120, 26)
        ProcessBalanceButton.Text = "Tính số dư"
        LoadGridButton.Bounds = New Rectangle(136, 150, 120, 26)
        LoadGridButton.Text = "Xem số dư đã ghi"
        ImportButton.Bounds = New Rectangle(264, 150, 120, 26)
        ImportButton.Text = "Ghi số dư"
        DeleteOldButton.Bounds = New Rectangle(392, 150, 120, 26)
        DeleteOldButton.Text = "Xoá số dư đã ghi"
        InfoLabel.Location = New Point(8, 186)
        InfoLabel.Text = ""
        Grid.Bounds = New Rectangle(8, 206, 512, 250)
        Grid.MainView = DataGridView
        SecondTabPage.Text = "Tuỳ chọn"
        SecondTabPage.Controls.AddRange(New Control() {OptionsGroup, Cmd_LuuToTable})
        OptionsGroup.Bounds = New Rectangle(8, 8, 512, 70)
        OptionsGroup.Text = "Số dư lấy"
        OptionsGroup.Controls.AddRange(New Control() {BalanceOptions})
        BalanceOptions.Bounds = New Rectangle(8, 22, 300, 42)
        BalanceOptions.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "Cuối kỳ (đầu kỳ sau)"), New RadioGroupItem(1, "Đầu kỳ")})
        Cmd_LuuToTable.Bounds = New Rectangle(8, 90, 120, 26)
        Cmd_LuuToTable.Text = "Lưu vào bảng"
        ProgressBar.Bounds = New Rectangle(12, 516, 356, 14)
        ExitButton.Bounds = New Rectangle(468, 510, 80, 26)
        ExitButton.Text = "Thoát"
        ClientSize = New Size(560, 560)
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Text = "Số dư đầu kỳ theo đối tượng"
        Controls.AddRange(New Control() {TabControl, ProgressBar, ExitButton})
        Name = "OpeningBalanceForm"
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents InfoLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Grid As DevExpress.XtraGrid.GridControl
    Friend WithEvents DataGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents FilterGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents ToDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FromDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txt_thang As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents DatabaseListLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AccountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AccountCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AccountCodeLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents AccountCodeView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents VoucherDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbl_Madtpn As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PartnerCodeLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents PartnerCodeView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ProcessBalanceButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Cmd_LuuToTable As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents ImportButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DeleteOldButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LoadGridButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TabControl As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents FirstTabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents SecondTabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents OptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents BalanceOptions As DevExpress.XtraEditors.RadioGroup
End Class
