Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public NotInheritable Class AccountListPrintForm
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
        CaptionLabel = New LabelControl()
        DateOptionsGroup = New GroupControl()
        DatabaseListLabel = New LabelControl()
        MonthComboBox = New ComboBoxEdit()
        DateRangeLabel = New LabelControl()
        FromDateEdit = New TextEdit()
        DateLabel = New LabelControl()
        ToDateEdit = New TextEdit()
        ListAccountsLabel = New LabelControl()
        PrintDateEdit = New TextEdit()
        AccountCodeLabel = New LabelControl()
        AccountCodeLookup = New GridLookUpEdit()
        AccountCodeView = New GridView()
        GroupCodeLabel = New LabelControl()
        GroupCodeLookup = New GridLookUpEdit()
        GroupCodeView = New GridView()
        PrintListLabel = New LabelControl()
        PrintAccountListEdit = New TextEdit()
        ChoosePrintAccountsButton = New SimpleButton()
        ListAccountsButton = New SimpleButton()
        SymbolFilterGroup = New GroupControl()
        SymbolPrintCheck = New CheckEdit()
        SymbolRangeLabel = New LabelControl()
        FromSymbolEdit = New TextEdit()
        ToSymbolLabel = New LabelControl()
        ToSymbolEdit = New TextEdit()
        SymbolFilterLabel = New LabelControl()
        GroupCodeFilterEdit = New TextEdit()
        SymbolCaptionLabel = New LabelControl()
        SymbolEdit = New TextEdit()
        PrintGroupBox = New GroupControl()
        AccountBalancePrintCheck = New CheckEdit()
        AccountTotalCheck = New CheckEdit()
        GroupTotalCheck = New CheckEdit()
        QuantityPrintCheck = New CheckEdit()
        UnitPrintCheck = New CheckEdit()
        TransferPrintCheck = New CheckEdit()
        PrintOptionsGroup = New GroupControl()
        PrintStyleRadio = New RadioGroup()
        PrintStyleLabel = New LabelControl()
        ModelComboBox = New ComboBoxEdit()
        QuantityLabel = New LabelControl()
        CurrencyComboBox = New ComboBoxEdit()
        ProgressBar = New ProgressBarControl()
        PrintButton = New SimpleButton()
        ExitButton = New SimpleButton()
        SuspendLayout()
        '
        'CaptionLabel
        '
        CaptionLabel.Location = New Point(12, 10)
        CaptionLabel.Text = "DANH MỤC TÀI KHOẢN"
        CaptionLabel.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        '
        'DateOptionsGroup
        '
        DateOptionsGroup.Bounds = New Rectangle(12, 36, 536, 84)
        DateOptionsGroup.Text = "Thời gian"
        DateOptionsGroup.Controls.AddRange(New Control() {DatabaseListLabel, MonthComboBox, DateRangeLabel, FromDateEdit, DateLabel, ToDateEdit, ListAccountsLabel, PrintDateEdit})
        '
        'DatabaseListLabel
        '
        DatabaseListLabel.Location = New Point(10, 28)
        DatabaseListLabel.Text = "Tháng"
        '
        'MonthComboBox
        '
        MonthComboBox.Bounds = New Rectangle(70, 25, 60, 20)
        MonthComboBox.Properties.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12"})
        '
        'DateRangeLabel
        '
        DateRangeLabel.Location = New Point(145, 28)
        DateRangeLabel.Text = "Từ ngày"
        '
        'FromDateEdit
        '
        FromDateEdit.Bounds = New Rectangle(200, 25, 90, 20)
        '
        'DateLabel
        '
        DateLabel.Location = New Point(305, 28)
        DateLabel.Text = "Đến ngày"
        '
        'ToDateEdit
        '
        ToDateEdit.Bounds = New Rectangle(365, 25, 90, 20)
        '
        'ListAccountsLabel
        '
        ListAccountsLabel.Location = New Point(10, 56)
        ListAccountsLabel.Text = "Ngày in"
        '
        'PrintDateEdit
        '
        PrintDateEdit.Bounds = New Rectangle(70, 53, 90, 20)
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
        'GroupCodeLabel
        '
        GroupCodeLabel.Location = New Point(290, 132)
        GroupCodeLabel.Text = "Nhóm tài khoản"
        '
        'GroupCodeLookup
        '
        GroupCodeLookup.Bounds = New Rectangle(390, 129, 158, 20)
        '
        'GroupCodeView
        '
        GroupCodeLookup.Properties.View = GroupCodeView
        '
        'PrintListLabel
        '
        PrintListLabel.Location = New Point(22, 158)
        PrintListLabel.Text = "Tài khoản in"
        '
        'PrintAccountListEdit
        '
        PrintAccountListEdit.Bounds = New Rectangle(120, 155, 270, 20)
        '
        'ChoosePrintAccountsButton
        '
        ChoosePrintAccountsButton.Bounds = New Rectangle(398, 153, 70, 24)
        ChoosePrintAccountsButton.Text = "Chọn"
        '
        'ListAccountsButton
        '
        ListAccountsButton.Bounds = New Rectangle(476, 153, 72, 24)
        ListAccountsButton.Text = "Tất cả"
        '
        'SymbolFilterGroup
        '
        SymbolFilterGroup.Bounds = New Rectangle(12, 184, 268, 110)
        SymbolFilterGroup.Text = "Lọc theo ký hiệu"
        SymbolFilterGroup.Controls.AddRange(New Control() {SymbolPrintCheck, SymbolRangeLabel, FromSymbolEdit, ToSymbolLabel, ToSymbolEdit, SymbolFilterLabel, GroupCodeFilterEdit, SymbolCaptionLabel, SymbolEdit})
        '
        'SymbolPrintCheck
        '
        SymbolPrintCheck.Bounds = New Rectangle(10, 22, 240, 20)
        SymbolPrintCheck.Text = "In theo ký hiệu"
        '
        'SymbolRangeLabel
        '
        SymbolRangeLabel.Location = New Point(10, 48)
        SymbolRangeLabel.Text = "Từ ký tự"
        '
        'FromSymbolEdit
        '
        FromSymbolEdit.Bounds = New Rectangle(75, 45, 45, 20)
        '
        'ToSymbolLabel
        '
        ToSymbolLabel.Location = New Point(135, 48)
        ToSymbolLabel.Text = "Đến ký tự"
        '
        'ToSymbolEdit
        '
        ToSymbolEdit.Bounds = New Rectangle(205, 45, 45, 20)
        '
        'SymbolFilterLabel
        '
        SymbolFilterLabel.Location = New Point(10, 76)
        SymbolFilterLabel.Text = "Nhóm mã"
        '
        'GroupCodeFilterEdit
        '
        GroupCodeFilterEdit.Bounds = New Rectangle(75, 73, 45, 20)
        '
        'SymbolCaptionLabel
        '
        SymbolCaptionLabel.Location = New Point(135, 76)
        SymbolCaptionLabel.Text = "Ký hiệu"
        '
        'SymbolEdit
        '
        SymbolEdit.Bounds = New Rectangle(205, 73, 45, 20)
        '
        'PrintGroupBox
        '
        PrintGroupBox.Bounds = New Rectangle(286, 184, 262, 156)
        PrintGroupBox.Text = "Tuỳ chọn in"
        PrintGroupBox.Controls.AddRange(New Control() {AccountBalancePrintCheck, AccountTotalCheck, GroupTotalCheck, QuantityPrintCheck, UnitPrintCheck, TransferPrintCheck})
        '
        'AccountBalancePrintCheck
        '
        AccountBalancePrintCheck.Bounds = New Rectangle(10, 22, 240, 20)
        AccountBalancePrintCheck.Text = "In số dư tài khoản"
        '
        'AccountTotalCheck
        '
        AccountTotalCheck.Bounds = New Rectangle(10, 44, 240, 20)
        AccountTotalCheck.Text = "Cộng theo tài khoản"
        '
        'GroupTotalCheck
        '
        GroupTotalCheck.Bounds = New Rectangle(10, 66, 240, 20)
        GroupTotalCheck.Text = "Cộng theo nhóm"
        '
        'QuantityPrintCheck
        '
        QuantityPrintCheck.Bounds = New Rectangle(10, 88, 240, 20)
        QuantityPrintCheck.Text = "In số lượng"
        '
        'UnitPrintCheck
        '
        UnitPrintCheck.Bounds = New Rectangle(10, 110, 240, 20)
        UnitPrintCheck.Text = "In đơn vị tính"
        '
        'TransferPrintCheck
        '
        TransferPrintCheck.Bounds = New Rectangle(10, 132, 240, 20)
        TransferPrintCheck.Text = "In bút toán kết chuyển"
        '
        'PrintOptionsGroup
        '
        PrintOptionsGroup.Bounds = New Rectangle(12, 298, 268, 96)
        PrintOptionsGroup.Text = "Kiểu in"
        PrintOptionsGroup.Controls.AddRange(New Control() {PrintStyleRadio, PrintStyleLabel, ModelComboBox, QuantityLabel, CurrencyComboBox})
        '
        'PrintStyleRadio
        '
        PrintStyleRadio.Bounds = New Rectangle(8, 20, 252, 22)
        PrintStyleRadio.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "Danh sách"), New RadioGroupItem(1, "Theo cấp")})
        '
        'PrintStyleLabel
        '
        PrintStyleLabel.Location = New Point(10, 48)
        PrintStyleLabel.Text = "Mẫu"
        '
        'ModelComboBox
        '
        ModelComboBox.Bounds = New Rectangle(75, 45, 180, 20)
        ModelComboBox.Properties.Items.AddRange(New Object() {"Mẫu 01", "Mẫu 02"})
        '
        'QuantityLabel
        '
        QuantityLabel.Location = New Point(10, 72)
        QuantityLabel.Text = "Loại tiền"
        '
        'CurrencyComboBox
        '
        CurrencyComboBox.Bounds = New Rectangle(75, 69, 180, 20)
        CurrencyComboBox.Properties.Items.AddRange(New Object() {"VNĐ", "USD"})
        '
        'ProgressBar
        '
        ProgressBar.Bounds = New Rectangle(12, 402, 536, 14)
        '
        'PrintButton
        '
        PrintButton.Bounds = New Rectangle(378, 426, 80, 26)
        PrintButton.Text = "In"
        '
        'ExitButton
        '
        ExitButton.Bounds = New Rectangle(468, 426, 80, 26)
        ExitButton.Text = "Thoát"
        '
        'AccountListPrintForm
        '
        ClientSize = New Size(560, 464)
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Text = "In danh mục tài khoản"
        Controls.AddRange(New Control() {CaptionLabel, DateOptionsGroup, AccountCodeLabel, AccountCodeLookup, GroupCodeLabel, GroupCodeLookup, PrintListLabel, PrintAccountListEdit, ChoosePrintAccountsButton, ListAccountsButton, SymbolFilterGroup, PrintGroupBox, PrintOptionsGroup, ProgressBar, PrintButton, ExitButton})
        Name = "AccountListPrintForm"
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents PrintGroupBox As DevExpress.XtraEditors.GroupControl
    Friend WithEvents TransferPrintCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GroupTotalCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents UnitPrintCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents AccountTotalCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents QuantityPrintCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ToSymbolEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ToSymbolLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FromSymbolEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents AccountCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AccountCodeLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents AccountCodeView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents SymbolRangeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ListAccountsLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ListAccountsButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents QuantityLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupCodeFilterEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SymbolEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SymbolCaptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SymbolPrintCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SymbolFilterGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SymbolFilterLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PrintButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents AccountBalancePrintCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PrintListLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ChoosePrintAccountsButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CaptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents GroupCodeLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents GroupCodeView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PrintAccountListEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PrintStyleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PrintStyleRadio As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents ModelComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents DateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DateRangeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DatabaseListLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MonthComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents DateOptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PrintDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FromDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CurrencyComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents PrintOptionsGroup As DevExpress.XtraEditors.GroupControl
End Class
