Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VoucherPrintForm4
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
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
        TitleLabel = New LabelControl() : GroupTwo = New GroupControl() : DatabaseLabel = New LabelControl() : MonthCombo = New ComboBoxEdit()
        LabelTwo = New LabelControl() : txt_tu_ngay = New TextEdit() : LabelEight = New LabelControl() : txt_den_ngay = New TextEdit()
        PrintDateLabel = New LabelControl() : PrintDateEdit = New TextEdit() : MatkLabel = New LabelControl() : MatkLookUp = New GridLookUpEdit()
        MatkGridView = New GridView() : GroupThree = New GroupControl() : CurrencyOption = New RadioGroup() : GroupControl1 = New GroupControl()
        LanguageOption = New RadioGroup() : GroupFive = New GroupControl() : ColorOption = New RadioGroup() : GroupFour = New GroupControl()
        LandscapeOption = New RadioGroup() : GroupEight = New GroupControl() : ProjectCheck = New CheckEdit() : ProgressBar = New ProgressBarControl()
        RunButton = New SimpleButton() : ExitButton = New SimpleButton()
        SuspendLayout()
        TitleLabel.Location = New Point(12, 10)
        TitleLabel.Text = "SỔ CHI PHÍ THEO TÀI KHOẢN"
        TitleLabel.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        GroupTwo.Bounds = New Rectangle(12, 36, 476, 84)
        GroupTwo.Text = "Thời gian"
        GroupTwo.Controls.AddRange(New Control() {DatabaseLabel, MonthCombo, LabelTwo, txt_tu_ngay, LabelEight, txt_den_ngay, PrintDateLabel, PrintDateEdit})
        DatabaseLabel.Location = New Point(10, 28)
        DatabaseLabel.Text = "Tháng"
        MonthCombo.Bounds = New Rectangle(70, 25, 60, 20)
        MonthCombo.Properties.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12"})
        LabelTwo.Location = New Point(145, 28)
        LabelTwo.Text = "Từ ngày"
        txt_tu_ngay.Bounds = New Rectangle(200, 25, 90, 20)
        LabelEight.Location = New Point(305, 28)
        LabelEight.Text = "Đến ngày"
        txt_den_ngay.Bounds = New Rectangle(365, 25, 90, 20)
        PrintDateLabel.Location = New Point(10, 56)
        PrintDateLabel.Text = "Ngày in"
        PrintDateEdit.Bounds = New Rectangle(70, 53, 90, 20)
        MatkLabel.Location = New Point(22, 132)
        MatkLabel.Text = "Tài khoản"
        MatkLookUp.Bounds = New Rectangle(100, 129, 150, 20)
        MatkLookUp.Properties.View = MatkGridView
        GroupThree.Bounds = New Rectangle(12, 158, 115, 70)
        GroupThree.Text = "Loại tiền"
        GroupThree.Controls.AddRange(New Control() {CurrencyOption})
        CurrencyOption.Bounds = New Rectangle(8, 22, 100, 42)
        CurrencyOption.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "VNĐ"), New RadioGroupItem(1, "Ngoại tệ")})
        GroupControl1.Bounds = New Rectangle(132, 158, 115, 70)
        GroupControl1.Text = "Ngôn ngữ"
        GroupControl1.Controls.AddRange(New Control() {LanguageOption})
        LanguageOption.Bounds = New Rectangle(8, 22, 100, 42)
        LanguageOption.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "Tiếng Việt"), New RadioGroupItem(1, "Tiếng Anh")})
        GroupFive.Bounds = New Rectangle(252, 158, 115, 70)
        GroupFive.Text = "Màu"
        GroupFive.Controls.AddRange(New Control() {ColorOption})
        ColorOption.Bounds = New Rectangle(8, 22, 100, 42)
        ColorOption.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "Đen trắng"), New RadioGroupItem(1, "Màu")})
        GroupFour.Bounds = New Rectangle(372, 158, 116, 70)
        GroupFour.Text = "Khổ giấy"
        GroupFour.Controls.AddRange(New Control() {LandscapeOption})
        LandscapeOption.Bounds = New Rectangle(8, 22, 100, 42)
        LandscapeOption.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "Dọc"), New RadioGroupItem(1, "Ngang")})
        GroupEight.Bounds = New Rectangle(12, 234, 476, 48)
        GroupEight.Text = "Tuỳ chọn"
        GroupEight.Controls.AddRange(New Control() {ProjectCheck})
        ProjectCheck.Bounds = New Rectangle(10, 22, 300, 20)
        ProjectCheck.Text = "Tổng hợp theo vụ việc"
        ProgressBar.Bounds = New Rectangle(12, 290, 476, 14)
        RunButton.Bounds = New Rectangle(318, 314, 80, 26)
        RunButton.Text = "In"
        ExitButton.Bounds = New Rectangle(408, 314, 80, 26)
        ExitButton.Text = "Thoát"
        ClientSize = New Size(500, 352)
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Text = "Sổ chi phí theo tài khoản"
        Controls.AddRange(New Control() {TitleLabel, GroupTwo, MatkLabel, MatkLookUp, GroupThree, GroupControl1, GroupFive, GroupFour, GroupEight, ProgressBar, RunButton, ExitButton})
        Name = "VoucherPrintForm4"
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MatkGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents RunButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GroupThree As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CurrencyOption As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupTwo As DevExpress.XtraEditors.GroupControl
    Friend WithEvents MatkLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MatkLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents LabelTwo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PrintDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PrintDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt_den_ngay As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelEight As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DatabaseLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MonthCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents txt_tu_ngay As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LanguageOption As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton

    Friend WithEvents GroupFive As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ColorOption As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents GroupFour As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LandscapeOption As DevExpress.XtraEditors.RadioGroup

    Friend WithEvents ProjectCheck As DevExpress.XtraEditors.CheckEdit

    Friend WithEvents GroupEight As DevExpress.XtraEditors.GroupControl
End Class
