Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AccountReportForm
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
        HeaderGroup = New GroupControl()
        DatabaseListLabel = New LabelControl()
        MonthComboBox = New ComboBoxEdit()
        VoucherDateLabel = New LabelControl()
        FromDateEdit = New TextEdit()
        LabelControl8 = New LabelControl()
        ToDateEdit = New TextEdit()
        LabelControl2 = New LabelControl()
        PrintDateEdit = New TextEdit()
        AccountGroup = New GroupControl()
        AccountLabel = New LabelControl()
        AccountLookUp = New GridLookUpEdit()
        AccountGridView = New GridView()
        FilterGroup = New GroupControl()
        OptLoaiTien = New RadioGroup()
        OptionsGroup = New GroupControl()
        LanguageOption = New RadioGroup()
        CacheGroupOption = New RadioGroup()
        ProgressBar = New ProgressBarControl()
        PrintButton = New SimpleButton()
        ExitButton = New SimpleButton()
        SuspendLayout()
        '
        'TitleLabel
        '
        TitleLabel.Location = New Point(12, 10)
        TitleLabel.Text = "SỔ CÁI TÀI KHOẢN"
        TitleLabel.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        '
        'HeaderGroup
        '
        HeaderGroup.Bounds = New Rectangle(12, 36, 476, 84)
        HeaderGroup.Text = "Thời gian"
        HeaderGroup.Controls.AddRange(New Control() {DatabaseListLabel, MonthComboBox, VoucherDateLabel, FromDateEdit, LabelControl8, ToDateEdit, LabelControl2, PrintDateEdit})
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
        'VoucherDateLabel
        '
        VoucherDateLabel.Location = New Point(145, 28)
        VoucherDateLabel.Text = "Từ ngày"
        '
        'FromDateEdit
        '
        FromDateEdit.Bounds = New Rectangle(200, 25, 90, 20)
        '
        'LabelControl8
        '
        LabelControl8.Location = New Point(305, 28)
        LabelControl8.Text = "Đến ngày"
        '
        'ToDateEdit
        '
        ToDateEdit.Bounds = New Rectangle(365, 25, 90, 20)
        '
        'LabelControl2
        '
        LabelControl2.Location = New Point(10, 56)
        LabelControl2.Text = "Ngày in"
        '
        'PrintDateEdit
        '
        PrintDateEdit.Bounds = New Rectangle(70, 53, 90, 20)
        '
        'AccountGroup
        '
        AccountGroup.Bounds = New Rectangle(12, 126, 476, 54)
        AccountGroup.Text = "Tài khoản"
        AccountGroup.Controls.AddRange(New Control() {AccountLabel, AccountLookUp})
        '
        'AccountLabel
        '
        AccountLabel.Location = New Point(10, 27)
        AccountLabel.Text = "Số hiệu"
        '
        'AccountLookUp
        '
        AccountLookUp.Bounds = New Rectangle(70, 24, 150, 20)
        '
        'AccountGridView
        '
        AccountLookUp.Properties.View = AccountGridView
        '
        'FilterGroup
        '
        FilterGroup.Bounds = New Rectangle(12, 186, 150, 70)
        FilterGroup.Text = "Loại tiền"
        FilterGroup.Controls.AddRange(New Control() {OptLoaiTien})
        '
        'OptLoaiTien
        '
        OptLoaiTien.Bounds = New Rectangle(8, 22, 134, 42)
        OptLoaiTien.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "VNĐ"), New RadioGroupItem(1, "Ngoại tệ")})
        '
        'OptionsGroup
        '
        OptionsGroup.Bounds = New Rectangle(175, 186, 150, 70)
        OptionsGroup.Text = "Ngôn ngữ"
        OptionsGroup.Controls.AddRange(New Control() {LanguageOption})
        '
        'LanguageOption
        '
        LanguageOption.Bounds = New Rectangle(8, 22, 134, 42)
        LanguageOption.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "Tiếng Việt"), New RadioGroupItem(1, "Tiếng Anh")})
        '
        'CacheGroupOption
        '
        CacheGroupOption.Bounds = New Rectangle(338, 192, 150, 64)
        CacheGroupOption.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "Theo chứng từ"), New RadioGroupItem(1, "Gộp theo ngày")})
        '
        'ProgressBar
        '
        ProgressBar.Bounds = New Rectangle(12, 266, 476, 14)
        '
        'PrintButton
        '
        PrintButton.Bounds = New Rectangle(318, 290, 80, 26)
        PrintButton.Text = "In"
        '
        'ExitButton
        '
        ExitButton.Bounds = New Rectangle(408, 290, 80, 26)
        ExitButton.Text = "Thoát"
        '
        'AccountReportForm
        '
        ClientSize = New Size(500, 328)
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Text = "Sổ cái"
        Controls.AddRange(New Control() {TitleLabel, HeaderGroup, AccountGroup, FilterGroup, OptionsGroup, CacheGroupOption, ProgressBar, PrintButton, ExitButton})
        Name = "AccountReportForm"
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AccountGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents PrintButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CacheGroupOption As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents FilterGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents OptLoaiTien As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents LanguageOption As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents OptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents HeaderGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents AccountGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents AccountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AccountLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PrintDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents VoucherDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DatabaseListLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MonthComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents FromDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
End Class
