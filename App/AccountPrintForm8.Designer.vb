Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AccountPrintForm8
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
        TitleLabel = New LabelControl()
        MainGroup = New GroupControl()
        DatabaseLabel = New LabelControl()
        MonthCombo = New ComboBoxEdit()
        FromLabel = New LabelControl()
        FromDateText = New TextEdit()
        PeriodLabel = New LabelControl()
        ToDateText = New TextEdit()
        DateLabel = New LabelControl()
        PrintDateText = New TextEdit()
        StockLabel = New LabelControl()
        AccountLookup = New GridLookUpEdit()
        AccountLookupView = New GridView()
        AllAccountsCheckBox = New CheckEdit()
        MaterialLabel = New LabelControl()
        MaterialLookup = New GridLookUpEdit()
        MaterialLookupView = New GridView()
        PartnerLabel = New LabelControl()
        PartnerLookup = New GridLookUpEdit()
        PartnerLookupView = New GridView()
        AccountListLabel = New LabelControl()
        AccountListText = New TextEdit()
        ChooseAccountButton = New SimpleButton()
        ListButton = New SimpleButton()
        CharacterGroup = New GroupControl()
        StockCheckBox = New CheckEdit()
        FromCharLabel = New LabelControl()
        FromCharText = New TextEdit()
        ToCharLabel = New LabelControl()
        ToCharText = New TextEdit()
        GroupCodeLabel = New LabelControl()
        GroupCodeText = New TextEdit()
        CharacterLabel = New LabelControl()
        SymbolText = New TextEdit()
        QuantityGroup = New GroupControl()
        QuantityCheckBox = New CheckEdit()
        TotalQuantityCheckBox = New CheckEdit()
        ShowNotesCheckBox = New CheckEdit()
        OutputGroup = New GroupControl()
        PrintStyleRadio = New RadioGroup()
        ProgressBar = New ProgressBarControl()
        PrintButton = New SimpleButton()
        ExitButton = New SimpleButton()
        SuspendLayout()
        '
        'TitleLabel
        '
        TitleLabel.Location = New Point(12, 10)
        TitleLabel.Text = "SỔ CHI TIẾT TÀI KHOẢN THEO VẬT TƯ"
        TitleLabel.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        '
        'MainGroup
        '
        MainGroup.Bounds = New Rectangle(12, 36, 536, 84)
        MainGroup.Text = "Thời gian"
        MainGroup.Controls.AddRange(New Control() {DatabaseLabel, MonthCombo, FromLabel, FromDateText, PeriodLabel, ToDateText, DateLabel, PrintDateText})
        '
        'DatabaseLabel
        '
        DatabaseLabel.Location = New Point(10, 28)
        DatabaseLabel.Text = "Tháng"
        '
        'MonthCombo
        '
        MonthCombo.Bounds = New Rectangle(70, 25, 60, 20)
        MonthCombo.Properties.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12"})
        '
        'FromLabel
        '
        FromLabel.Location = New Point(145, 28)
        FromLabel.Text = "Từ ngày"
        '
        'FromDateText
        '
        FromDateText.Bounds = New Rectangle(200, 25, 90, 20)
        '
        'PeriodLabel
        '
        PeriodLabel.Location = New Point(305, 28)
        PeriodLabel.Text = "Đến ngày"
        '
        'ToDateText
        '
        ToDateText.Bounds = New Rectangle(365, 25, 90, 20)
        '
        'DateLabel
        '
        DateLabel.Location = New Point(10, 56)
        DateLabel.Text = "Ngày in"
        '
        'PrintDateText
        '
        PrintDateText.Bounds = New Rectangle(70, 53, 90, 20)
        '
        'StockLabel
        '
        StockLabel.Location = New Point(22, 132)
        StockLabel.Text = "Tài khoản"
        '
        'AccountLookup
        '
        AccountLookup.Bounds = New Rectangle(110, 129, 150, 20)
        '
        'AccountLookupView
        '
        AccountLookup.Properties.View = AccountLookupView
        '
        'AllAccountsCheckBox
        '
        AllAccountsCheckBox.Bounds = New Rectangle(280, 129, 200, 20)
        AllAccountsCheckBox.Text = "In tất cả tài khoản"
        '
        'MaterialLabel
        '
        MaterialLabel.Location = New Point(22, 158)
        MaterialLabel.Text = "Vật tư"
        '
        'MaterialLookup
        '
        MaterialLookup.Bounds = New Rectangle(110, 155, 250, 20)
        '
        'MaterialLookupView
        '
        MaterialLookup.Properties.View = MaterialLookupView
        '
        'PartnerLabel
        '
        PartnerLabel.Location = New Point(22, 184)
        PartnerLabel.Text = "Đối tượng"
        '
        'PartnerLookup
        '
        PartnerLookup.Bounds = New Rectangle(110, 181, 250, 20)
        '
        'PartnerLookupView
        '
        PartnerLookup.Properties.View = PartnerLookupView
        '
        'AccountListLabel
        '
        AccountListLabel.Location = New Point(22, 210)
        AccountListLabel.Text = "Tài khoản in"
        '
        'AccountListText
        '
        AccountListText.Bounds = New Rectangle(110, 207, 280, 20)
        '
        'ChooseAccountButton
        '
        ChooseAccountButton.Bounds = New Rectangle(398, 205, 70, 24)
        ChooseAccountButton.Text = "Chọn"
        '
        'ListButton
        '
        ListButton.Bounds = New Rectangle(476, 205, 72, 24)
        ListButton.Text = "Tất cả"
        '
        'CharacterGroup
        '
        CharacterGroup.Bounds = New Rectangle(12, 236, 268, 110)
        CharacterGroup.Text = "Cắt ký tự mã"
        CharacterGroup.Controls.AddRange(New Control() {StockCheckBox, FromCharLabel, FromCharText, ToCharLabel, ToCharText, GroupCodeLabel, GroupCodeText, CharacterLabel, SymbolText})
        '
        'StockCheckBox
        '
        StockCheckBox.Bounds = New Rectangle(10, 22, 240, 20)
        StockCheckBox.Text = "In cắt ký tự mã vật tư"
        '
        'FromCharLabel
        '
        FromCharLabel.Location = New Point(10, 48)
        FromCharLabel.Text = "Từ ký tự"
        '
        'FromCharText
        '
        FromCharText.Bounds = New Rectangle(75, 45, 45, 20)
        '
        'ToCharLabel
        '
        ToCharLabel.Location = New Point(135, 48)
        ToCharLabel.Text = "Đến ký tự"
        '
        'ToCharText
        '
        ToCharText.Bounds = New Rectangle(205, 45, 45, 20)
        '
        'GroupCodeLabel
        '
        GroupCodeLabel.Location = New Point(10, 76)
        GroupCodeLabel.Text = "Nhóm mã"
        '
        'GroupCodeText
        '
        GroupCodeText.Bounds = New Rectangle(75, 73, 45, 20)
        '
        'CharacterLabel
        '
        CharacterLabel.Location = New Point(135, 76)
        CharacterLabel.Text = "Ký hiệu"
        '
        'SymbolText
        '
        SymbolText.Bounds = New Rectangle(205, 73, 45, 20)
        '
        'QuantityGroup
        '
        QuantityGroup.Bounds = New Rectangle(286, 236, 262, 110)
        QuantityGroup.Text = "Số lượng"
        QuantityGroup.Controls.AddRange(New Control() {QuantityCheckBox, TotalQuantityCheckBox, ShowNotesCheckBox})
        '
        'QuantityCheckBox
        '
        QuantityCheckBox.Bounds = New Rectangle(10, 24, 240, 20)
        QuantityCheckBox.Text = "In số lượng"
        '
        'TotalQuantityCheckBox
        '
        TotalQuantityCheckBox.Bounds = New Rectangle(10, 48, 240, 20)
        TotalQuantityCheckBox.Text = "In tổng số lượng"
        '
        'ShowNotesCheckBox
        '
        ShowNotesCheckBox.Bounds = New Rectangle(10, 72, 240, 20)
        ShowNotesCheckBox.Text = "In diễn giải"
        '
        'OutputGroup
        '
        OutputGroup.Bounds = New Rectangle(12, 352, 536, 50)
        OutputGroup.Text = "Mẫu in"
        OutputGroup.Controls.AddRange(New Control() {PrintStyleRadio})
        '
        'PrintStyleRadio
        '
        PrintStyleRadio.Bounds = New Rectangle(8, 20, 520, 26)
        PrintStyleRadio.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "Chi tiết"), New RadioGroupItem(1, "Tổng hợp")})
        '
        'ProgressBar
        '
        ProgressBar.Bounds = New Rectangle(12, 410, 536, 14)
        '
        'PrintButton
        '
        PrintButton.Bounds = New Rectangle(378, 434, 80, 26)
        PrintButton.Text = "In"
        '
        'ExitButton
        '
        ExitButton.Bounds = New Rectangle(468, 434, 80, 26)
        ExitButton.Text = "Thoát"
        '
        'AccountPrintForm8
        '
        ClientSize = New Size(560, 472)
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Text = "Sổ chi tiết theo vật tư"
        Controls.AddRange(New Control() {TitleLabel, MainGroup, StockLabel, AccountLookup, AllAccountsCheckBox, MaterialLabel, MaterialLookup, PartnerLabel, PartnerLookup, AccountListLabel, AccountListText, ChooseAccountButton, ListButton, CharacterGroup, QuantityGroup, OutputGroup, ProgressBar, PrintButton, ExitButton})
        Name = "AccountPrintForm8"
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents MainGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AccountLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents AccountLookupView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents StockCheckBox As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ListButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents MaterialLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MaterialLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents MaterialLookupView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PartnerLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PartnerLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents PartnerLookupView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PrintButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents AllAccountsCheckBox As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents StockLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ChooseAccountButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents AccountListLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AccountListText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PrintDateText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToDateText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PeriodLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DatabaseLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MonthCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents FromDateText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FromLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CharacterGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CharacterLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToCharText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ToCharLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FromCharText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FromCharLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupCodeText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GroupCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SymbolText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents OutputGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PrintStyleRadio As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents QuantityGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents TotalQuantityCheckBox As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ShowNotesCheckBox As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents QuantityCheckBox As DevExpress.XtraEditors.CheckEdit
End Class
