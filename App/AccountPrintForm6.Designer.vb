Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AccountPrintForm6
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
        LabelPeriod = New LabelControl()
        GroupPeriod = New GroupControl()
        DatabaseListLabel = New LabelControl()
        MonthCombo = New ComboBoxEdit()
        VoucherDateLabel = New LabelControl()
        FromDateBox = New TextEdit()
        ToDateLabel = New LabelControl()
        ToDateBox = New TextEdit()
        ReportFormatLabel = New LabelControl()
        PrintDateBox = New TextEdit()
        AccountCodeLabel = New LabelControl()
        AccountCodeLookup = New GridLookUpEdit()
        AccountCodeView = New GridView()
        OffsetCodeLabel = New LabelControl()
        OffsetCodeLookup = New GridLookUpEdit()
        OffsetCodeView = New GridView()
        VoucherCodeLabel = New LabelControl()
        VoucherCodeLookup = New GridLookUpEdit()
        VoucherCodeView = New GridView()
        GroupCodeLabel = New LabelControl()
        GroupCodeLookup = New GridLookUpEdit()
        GroupCodeView = New GridView()
        ProjectLabel = New LabelControl()
        ProjectCodeLookup = New GridLookUpEdit()
        ProjectCodeView = New GridView()
        GroupAccountList = New GroupControl()
        AccountListLabel = New LabelControl()
        AccountListBox = New TextEdit()
        ChooseAccountButton = New SimpleButton()
        AccountListButton = New SimpleButton()
        PrintByListCheck = New CheckEdit()
        IncludeSubAccountCheck = New CheckEdit()
        PrintAccountTreeCheck = New CheckEdit()
        ExtraCheck = New CheckEdit()
        GroupOptions = New GroupControl()
        CurrencyOption = New RadioGroup()
        GroupReportFormat = New GroupControl()
        LanguageOption = New RadioGroup()
        GroupPrintStyle = New GroupControl()
        PrintStyleOption = New RadioGroup()
        ProgressBar = New ProgressBarControl()
        PrintButton = New SimpleButton()
        ExitButton = New SimpleButton()
        SuspendLayout()
        '
        'LabelPeriod
        '
        LabelPeriod.Location = New Point(12, 10)
        LabelPeriod.Text = "SỔ CHI TIẾT TÀI KHOẢN THEO ĐỐI ỨNG"
        LabelPeriod.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        '
        'GroupPeriod
        '
        GroupPeriod.Bounds = New Rectangle(12, 36, 536, 84)
        GroupPeriod.Text = "Thời gian"
        GroupPeriod.Controls.AddRange(New Control() {DatabaseListLabel, MonthCombo, VoucherDateLabel, FromDateBox, ToDateLabel, ToDateBox, ReportFormatLabel, PrintDateBox})
        '
        'DatabaseListLabel
        '
        DatabaseListLabel.Location = New Point(10, 28)
        DatabaseListLabel.Text = "Tháng"
        '
        'MonthCombo
        '
        MonthCombo.Bounds = New Rectangle(70, 25, 60, 20)
        MonthCombo.Properties.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12"})
        '
        'VoucherDateLabel
        '
        VoucherDateLabel.Location = New Point(145, 28)
        VoucherDateLabel.Text = "Từ ngày"
        '
        'FromDateBox
        '
        FromDateBox.Bounds = New Rectangle(200, 25, 90, 20)
        '
        'ToDateLabel
        '
        ToDateLabel.Location = New Point(305, 28)
        ToDateLabel.Text = "Đến ngày"
        '
        'ToDateBox
        '
        ToDateBox.Bounds = New Rectangle(365, 25, 90, 20)
        '
        'ReportFormatLabel
        '
        ReportFormatLabel.Location = New Point(10, 56)
        ReportFormatLabel.Text = "Ngày in"
        '
        'PrintDateBox
        '
        PrintDateBox.Bounds = New Rectangle(70, 53, 90, 20)
        '
        'AccountCodeLabel
        '
        AccountCodeLabel.Location = New Point(22, 132)
        AccountCodeLabel.Text = "Tài khoản"
        '
        'AccountCodeLookup
        '
        AccountCodeLookup.Bounds = New Rectangle(120, 129, 150, 20)
        '
        'AccountCodeView
        '
        AccountCodeLookup.Properties.View = AccountCodeView
        '
        'OffsetCodeLabel
        '
        OffsetCodeLabel.Location = New Point(290, 132)
        OffsetCodeLabel.Text = "TK đối ứng"
        '
        'OffsetCodeLookup
        '
        OffsetCodeLookup.Bounds = New Rectangle(390, 129, 158, 20)
        '
        'OffsetCodeView
        '
        OffsetCodeLookup.Properties.View = OffsetCodeView
        '
        'VoucherCodeLabel
        '
        VoucherCodeLabel.Location = New Point(22, 158)
        VoucherCodeLabel.Text = "Loại chứng từ"
        '
        'VoucherCodeLookup
        '
        VoucherCodeLookup.Bounds = New Rectangle(120, 155, 150, 20)
        '
        'VoucherCodeView
        '
        VoucherCodeLookup.Properties.View = VoucherCodeView
        '
        'GroupCodeLabel
        '
        GroupCodeLabel.Location = New Point(290, 158)
        GroupCodeLabel.Text = "Đối tượng"
        '
        'GroupCodeLookup
        '
        GroupCodeLookup.Bounds = New Rectangle(390, 155, 158, 20)
        '
        'GroupCodeView
        '
        GroupCodeLookup.Properties.View = GroupCodeView
        '
        'ProjectLabel
        '
        ProjectLabel.Location = New Point(22, 184)
        ProjectLabel.Text = "Vụ việc"
        '
        'ProjectCodeLookup
        '
        ProjectCodeLookup.Bounds = New Rectangle(120, 181, 150, 20)
        '
        'ProjectCodeView
        '
        ProjectCodeLookup.Properties.View = ProjectCodeView
        '
        'GroupAccountList
        '
        GroupAccountList.Bounds = New Rectangle(12, 210, 536, 100)
        GroupAccountList.Text = "Danh sách tài khoản in"
        GroupAccountList.Controls.AddRange(New Control() {AccountListLabel, AccountListBox, ChooseAccountButton, AccountListButton, PrintByListCheck, IncludeSubAccountCheck, PrintAccountTreeCheck, ExtraCheck})
        '
        'AccountListLabel
        '
        AccountListLabel.Location = New Point(10, 28)
        AccountListLabel.Text = "Tài khoản in"
        '
        'AccountListBox
        '
        AccountListBox.Bounds = New Rectangle(100, 25, 300, 20)
        '
        'ChooseAccountButton
        '
        ChooseAccountButton.Bounds = New Rectangle(408, 23, 56, 24)
        ChooseAccountButton.Text = "Chọn"
        '
        'AccountListButton
        '
        AccountListButton.Bounds = New Rectangle(470, 23, 56, 24)
        AccountListButton.Text = "Tất cả"
        '
        'PrintByListCheck
        '
        PrintByListCheck.Bounds = New Rectangle(10, 52, 250, 20)
        PrintByListCheck.Text = "In theo danh sách tài khoản"
        '
        'IncludeSubAccountCheck
        '
        IncludeSubAccountCheck.Bounds = New Rectangle(270, 52, 250, 20)
        IncludeSubAccountCheck.Text = "In cả tài khoản con"
        '
        'PrintAccountTreeCheck
        '
        PrintAccountTreeCheck.Bounds = New Rectangle(10, 74, 250, 20)
        PrintAccountTreeCheck.Text = "In theo cây tài khoản"
        '
        'ExtraCheck
        '
        ExtraCheck.Bounds = New Rectangle(270, 74, 250, 20)
        ExtraCheck.Text = "In số dư"
        '
        'GroupOptions
        '
        GroupOptions.Bounds = New Rectangle(12, 316, 170, 70)
        GroupOptions.Text = "Loại tiền"
        GroupOptions.Controls.AddRange(New Control() {CurrencyOption})
        '
        'CurrencyOption
        '
        CurrencyOption.Bounds = New Rectangle(8, 22, 154, 42)
        CurrencyOption.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "VNĐ"), New RadioGroupItem(1, "Ngoại tệ")})
        '
        'GroupReportFormat
        '
        GroupReportFormat.Bounds = New Rectangle(195, 316, 170, 70)
        GroupReportFormat.Text = "Ngôn ngữ"
        GroupReportFormat.Controls.AddRange(New Control() {LanguageOption})
        '
        'LanguageOption
        '
        LanguageOption.Bounds = New Rectangle(8, 22, 154, 42)
        LanguageOption.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "Tiếng Việt"), New RadioGroupItem(1, "Tiếng Anh")})
        '
        'GroupPrintStyle
        '
        GroupPrintStyle.Bounds = New Rectangle(378, 316, 170, 70)
        GroupPrintStyle.Text = "Mẫu in"
        GroupPrintStyle.Controls.AddRange(New Control() {PrintStyleOption})
        '
        'PrintStyleOption
        '
        PrintStyleOption.Bounds = New Rectangle(8, 22, 154, 42)
        PrintStyleOption.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "Chi tiết"), New RadioGroupItem(1, "Tổng hợp")})
        '
        'ProgressBar
        '
        ProgressBar.Bounds = New Rectangle(12, 394, 536, 14)
        '
        'PrintButton
        '
        PrintButton.Bounds = New Rectangle(378, 418, 80, 26)
        PrintButton.Text = "In"
        '
        'ExitButton
        '
        ExitButton.Bounds = New Rectangle(468, 418, 80, 26)
        ExitButton.Text = "Thoát"
        '
        'AccountPrintForm6
        '
        ClientSize = New Size(560, 456)
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Text = "Sổ chi tiết theo đối ứng"
        Controls.AddRange(New Control() {LabelPeriod, GroupPeriod, AccountCodeLabel, AccountCodeLookup, OffsetCodeLabel, OffsetCodeLookup, VoucherCodeLabel, VoucherCodeLookup, GroupCodeLabel, GroupCodeLookup, ProjectLabel, ProjectCodeLookup, GroupAccountList, GroupOptions, GroupReportFormat, GroupPrintStyle, ProgressBar, PrintButton, ExitButton})
        Name = "AccountPrintForm6"
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents GroupPeriod As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelPeriod As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PrintDateBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents VoucherDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToDateBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ToDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DatabaseListLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MonthCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents FromDateBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GroupOptions As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CurrencyOption As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents GroupReportFormat As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LanguageOption As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents ReportFormatLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupPrintStyle As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PrintStyleOption As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PrintButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents AccountCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AccountCodeLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents AccountCodeView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents OffsetCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents OffsetCodeLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents OffsetCodeView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GroupAccountList As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ChooseAccountButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents AccountListBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents IncludeSubAccountCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PrintAccountTreeCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents AccountListButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents VoucherCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents VoucherCodeLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents VoucherCodeView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PrintByListCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents AccountListLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupCodeLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents GroupCodeView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GroupCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProjectLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProjectCodeLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents ProjectCodeView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ExtraCheck As DevExpress.XtraEditors.CheckEdit
End Class
