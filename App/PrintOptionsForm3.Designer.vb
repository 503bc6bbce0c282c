Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PrintOptionsForm3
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
        DateBox = New GroupControl()
        PeriodLabel = New LabelControl()
        MonthCombo = New ComboBoxEdit()
        DatabaseListLabel = New LabelControl()
        txt_tu_ngay = New TextEdit()
        lbl_NgayCT = New LabelControl()
        ToDateEdit = New TextEdit()
        PrintLabel = New LabelControl()
        PrintDateEdit = New TextEdit()
        MainBox = New GroupControl()
        AccountLabel = New LabelControl()
        AccountLookUp = New GridLookUpEdit()
        AccountGridView = New GridView()
        ChildAccountCheck = New CheckEdit()
        DocumentTypeCheck = New CheckEdit()
        PreparerCheck = New CheckEdit()
        ColorBox = New GroupControl()
        ColorModeGroup = New RadioGroup()
        LanguageBox = New GroupControl()
        LanguageGroup = New RadioGroup()
        GroupControl3 = New GroupControl()
        CurrencyTypeGroup = New RadioGroup()
        ProgressBar = New ProgressBarControl()
        PrintButton = New SimpleButton()
        CancelButton = New SimpleButton()
        SuspendLayout()
        TitleLabel.Location = New Point(12, 10)
        TitleLabel.Text = "SỔ KẾ TOÁN THEO MÀU VÀ NGÔN NGỮ"
        TitleLabel.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        DateBox.Bounds = New Rectangle(12, 36, 470, 84)
        DateBox.Text = "Thời gian"
        DateBox.Controls.AddRange(New Control() {PeriodLabel, MonthCombo, DatabaseListLabel, txt_tu_ngay, lbl_NgayCT, ToDateEdit, PrintLabel, PrintDateEdit})
        PeriodLabel.Location = New Point(10, 28)
        PeriodLabel.Text = "Tháng"
        MonthCombo.Bounds = New Rectangle(70, 25, 60, 20)
        MonthCombo.Properties.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12"})
        DatabaseListLabel.Location = New Point(145, 28)
        DatabaseListLabel.Text = "Từ ngày"
        txt_tu_ngay.Bounds = New Rectangle(200, 25, 90, 20)
        lbl_NgayCT.Location = New Point(305, 28)
        lbl_NgayCT.Text = "Đến ngày"
        ToDateEdit.Bounds = New Rectangle(365, 25, 90, 20)
        PrintLabel.Location = New Point(10, 56)
        PrintLabel.Text = "Ngày in"
        PrintDateEdit.Bounds = New Rectangle(70, 53, 90, 20)
        MainBox.Bounds = New Rectangle(12, 126, 470, 80)
        MainBox.Text = "Tài khoản"
        MainBox.Controls.AddRange(New Control() {AccountLabel, AccountLookUp, ChildAccountCheck, DocumentTypeCheck, PreparerCheck})
        AccountLabel.Location = New Point(10, 28)
        AccountLabel.Text = "Tài khoản"
        AccountLookUp.Bounds = New Rectangle(80, 25, 140, 20)
        AccountLookUp.Properties.View = AccountGridView
        ChildAccountCheck.Bounds = New Rectangle(240, 25, 220, 20)
        ChildAccountCheck.Text = "Gồm tài khoản chi tiết"
        DocumentTypeCheck.Bounds = New Rectangle(10, 52, 220, 20)
        DocumentTypeCheck.Text = "In loại chứng từ"
        PreparerCheck.Bounds = New Rectangle(240, 52, 220, 20)
        PreparerCheck.Text = "In người lập"
        ColorBox.Bounds = New Rectangle(12, 212, 150, 92)
        ColorBox.Text = "Màu in"
        ColorBox.Controls.Add(ColorModeGroup)
        ColorModeGroup.Bounds = New Rectangle(8, 20, 134, 68)
        ColorModeGroup.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "Màu"), New RadioGroupItem(1, "Đen trắng")})
        LanguageBox.Bounds = New Rectangle(170, 212, 150, 92)
        LanguageBox.Text = "Ngôn ngữ"
        LanguageBox.Controls.Add(LanguageGroup)
        LanguageGroup.Bounds = New Rectangle(8, 20, 134, 68)
        LanguageGroup.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "Tiếng Việt"), New RadioGroupItem(1, "Tiếng Anh")})
        GroupControl3.Bounds = New Rectangle(328, 212, 154, 92)
        GroupControl3.Text = "Loại tiền"
        GroupControl3.Controls.Add(CurrencyTypeGroup)
        CurrencyTypeGroup.Bounds = New Rectangle(8, 20, 134, 68)
        CurrencyTypeGroup.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "VNĐ"), New RadioGroupItem(1, "Ngoại tệ")})
        ProgressBar.Bounds = New Rectangle(12, 312, 470, 14)
        PrintButton.Bounds = New Rectangle(312, 334, 80, 26)
        PrintButton.Text = "In"
        CancelButton.Bounds = New Rectangle(402, 334, 80, 26)
        CancelButton.Text = "Thoát"
        ClientSize = New Size(494, 372)
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Text = "Sổ kế toán theo màu và ngôn ngữ"
        Controls.AddRange(New Control() {TitleLabel, DateBox, MainBox, ColorBox, LanguageBox, GroupControl3, ProgressBar, PrintButton, CancelButton})
        Name = "PrintOptionsForm3"
        ResumeLayout(False)
        PerformLayout()
    End Sub


    Friend Shadows WithEvents CancelButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ColorModeGroup As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents ColorBox As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ChildAccountCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PreparerCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents DocumentTypeCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GroupControl3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents LanguageGroup As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents LanguageBox As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CurrencyTypeGroup As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents DateBox As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ToDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txt_tu_ngay As DevExpress.XtraEditors.TextEdit
    Friend WithEvents MonthCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents DatabaseListLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PeriodLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbl_NgayCT As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PrintDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PrintLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AccountGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents AccountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AccountLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents PrintButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents MainBox As DevExpress.XtraEditors.GroupControl
    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
End Class
