Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReportPrintForm5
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
        GroupControlHeader = New GroupControl()
        TitleLabel = New LabelControl()
        PrintDateEdit = New TextEdit()
        DocumentDateLabel = New LabelControl()
        ToDateEdit = New TextEdit()
        InfoLabel = New LabelControl()
        lbl_List_Database = New LabelControl()
        MonthComboBox = New ComboBoxEdit()
        FromDateEdit = New TextEdit()
        CriteriaGroup = New GroupControl()
        CurrencyTypeGroup = New RadioGroup()
        PrintOptionsGroup = New GroupControl()
        LanguageGroup = New RadioGroup()
        LabelControl1 = New LabelControl()
        ExitButton = New SimpleButton()
        PrintButton = New SimpleButton()
        ProgressBar = New ProgressBarControl()
        lbl_Matk = New LabelControl()
        AccountLookUp = New GridLookUpEdit()
        AccountLookUpView = New GridView()
        UnitLabel = New LabelControl()
        UnitLookUp = New GridLookUpEdit()
        UnitLookUpView = New GridView()
        MultiPrintGroup = New GroupControl()
        MultiPrintRadioGroup = New RadioGroup()
        DebitGroup = New GroupControl()
        DebitOnlyCheck = New CheckEdit()
        FormGroup = New GroupControl()
        PrintFormRadioGroup = New RadioGroup()
        SuspendLayout()
        TitleLabel.Location = New Point(12, 10)
        TitleLabel.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        TitleLabel.Text = "SỔ CHI TIẾT VẬT TƯ HÀNG HOÁ"
        GroupControlHeader.Bounds = New Rectangle(12, 36, 536, 84)
        GroupControlHeader.Text = "Thời gian"
        lbl_List_Database.Location = New Point(10, 28)
        lbl_List_Database.Text = "Tháng"
        MonthComboBox.Bounds = New Rectangle(70, 25, 60, 20)
        MonthComboBox.Properties.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12"})
        InfoLabel.Location = New Point(145, 28)
        InfoLabel.Text = "Từ ngày"
        FromDateEdit.Bounds = New Rectangle(200, 25, 90, 20)
        LabelControl1.Location = New Point(305, 28)
        LabelControl1.Text = "Đến ngày"
        ToDateEdit.Bounds = New Rectangle(365, 25, 90, 20)
        DocumentDateLabel.Location = New Point(10, 56)
        DocumentDateLabel.Text = "Ngày in"
        PrintDateEdit.Bounds = New Rectangle(70, 53, 90, 20)
        CriteriaGroup.Bounds = New Rectangle(12, 126, 536, 60)
        CriteriaGroup.Text = "Điều kiện"
        lbl_Matk.Location = New Point(10, 30)
        lbl_Matk.Text = "Tài khoản"
        AccountLookUp.Bounds = New Rectangle(80, 27, 150, 20)
        AccountLookUp.Properties.View = AccountLookUpView
        UnitLabel.Location = New Point(260, 30)
        UnitLabel.Text = "Vật tư"
        UnitLookUp.Bounds = New Rectangle(320, 27, 200, 20)
        UnitLookUp.Properties.View = UnitLookUpView
        MultiPrintGroup.Bounds = New Rectangle(12, 192, 264, 70)
        MultiPrintGroup.Text = "In"
        MultiPrintRadioGroup.Bounds = New Rectangle(8, 22, 248, 42)
        MultiPrintRadioGroup.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "Một vật tư"), New RadioGroupItem(1, "Tất cả vật tư của tài khoản")})
        DebitGroup.Bounds = New Rectangle(284, 192, 264, 70)
        DebitGroup.Text = "Lọc"
        DebitOnlyCheck.Bounds = New Rectangle(8, 30, 248, 20)
        DebitOnlyCheck.Text = "Chỉ in vật tư có phát sinh"
        CurrencyTypeGroup.Bounds = New Rectangle(12, 268, 170, 70)
        CurrencyTypeGroup.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "VNĐ"), New RadioGroupItem(1, "Ngoại tệ")})
        PrintOptionsGroup.Bounds = New Rectangle(195, 268, 170, 70)
        PrintOptionsGroup.Text = "Ngôn ngữ"
        LanguageGroup.Bounds = New Rectangle(8, 22, 154, 42)
        LanguageGroup.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "Tiếng Việt"), New RadioGroupItem(1, "Tiếng Anh")})
        FormGroup.Bounds = New Rectangle(378, 268, 170, 70)
        FormGroup.Text = "Mẫu in"
        PrintFormRadioGroup.Bounds = New Rectangle(8, 22, 154, 42)
        PrintFormRadioGroup.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "Số lượng và giá trị"), New RadioGroupItem(1, "Chỉ giá trị")})
        ProgressBar.Bounds = New Rectangle(12, 346, 536, 14)
        PrintButton.Bounds = New Rectangle(378, 370, 80, 26)
        PrintButton.Text = "In"
        ExitButton.Bounds = New Rectangle(468, 370, 80, 26)
        ExitButton.Text = "Thoát"
        GroupControlHeader.Controls.AddRange(New Control() {lbl_List_Database, MonthComboBox, InfoLabel, FromDateEdit, LabelControl1, ToDateEdit, DocumentDateLabel, PrintDateEdit})
        CriteriaGroup.Controls.AddRange(New Control() {lbl_Matk, AccountLookUp, UnitLabel, UnitLookUp})
        MultiPrintGroup.Controls.AddRange(New Control() {MultiPrintRadioGroup})
        DebitGroup.Controls.AddRange(New Control() {DebitOnlyCheck})
        PrintOptionsGroup.Controls.AddRange(New Control() {LanguageGroup})
        FormGroup.Controls.AddRange(New Control() {PrintFormRadioGroup})
        ClientSize = New Size(560, 440)
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Text = "Sổ chi tiết vật tư hàng hoá"
        Controls.AddRange(New Control() {TitleLabel, GroupControlHeader, CriteriaGroup, MultiPrintGroup, DebitGroup, CurrencyTypeGroup, PrintOptionsGroup, FormGroup, ProgressBar, PrintButton, ExitButton})
        Name = "ReportPrintForm5"
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents GroupControlHeader As DevExpress.XtraEditors.GroupControl
    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PrintDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DocumentDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents InfoLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbl_List_Database As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MonthComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents FromDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CriteriaGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CurrencyTypeGroup As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents PrintOptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LanguageGroup As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PrintButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents lbl_Matk As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AccountLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents AccountLookUpView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents UnitLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents UnitLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents UnitLookUpView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents MultiPrintGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents MultiPrintRadioGroup As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents DebitGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents DebitOnlyCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents FormGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PrintFormRadioGroup As DevExpress.XtraEditors.RadioGroup
End Class
