Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VoucherExportForm
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        TitleLabel = New LabelControl() : GroupTwo = New GroupControl() : lbl_List_Database = New LabelControl() : MonthCombo = New ComboBoxEdit()
        LabelTwo = New LabelControl() : FromDateEdit = New TextEdit() : LabelEight = New LabelControl() : ToDateEdit = New TextEdit()
        PrintDateLabel = New LabelControl() : PrintDateEdit = New TextEdit() : GroupFour = New GroupControl() : LanguageOption = New RadioGroup()
        GroupControl1 = New GroupControl() : CurrencyOption = New RadioGroup() : ProgressBar = New ProgressBarControl()
        RunButton = New SimpleButton() : CancelButton = New SimpleButton()
        SuspendLayout()
        TitleLabel.Location = New Point(12, 10)
        TitleLabel.Text = "DOANH THU THEO CHỨNG TỪ"
        TitleLabel.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        GroupTwo.Bounds = New Rectangle(12, 36, 470, 84)
        GroupTwo.Text = "Thời gian"
        GroupTwo.Controls.AddRange(New Control() {lbl_List_Database, MonthCombo, LabelTwo, FromDateEdit, LabelEight, ToDateEdit, PrintDateLabel, PrintDateEdit})
        lbl_List_Database.Location = New Point(10, 28)
        lbl_List_Database.Text = "Tháng"
        MonthCombo.Bounds = New Rectangle(70, 25, 60, 20)
        MonthCombo.Properties.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12"})
        LabelTwo.Location = New Point(145, 28)
        LabelTwo.Text = "Từ ngày"
        FromDateEdit.Bounds = New Rectangle(200, 25, 90, 20)
        LabelEight.Location = New Point(305, 28)
        LabelEight.Text = "Đến ngày"
        ToDateEdit.Bounds = New Rectangle(365, 25, 90, 20)
        PrintDateLabel.Location = New Point(10, 56)
        PrintDateLabel.Text = "Ngày lập"
        PrintDateEdit.Bounds = New Rectangle(70, 53, 90, 20)
        GroupFour.Bounds = New Rectangle(12, 126, 232, 70)
        GroupFour.Text = "Ngôn ngữ"
        GroupFour.Controls.Add(LanguageOption)
        LanguageOption.Bounds = New Rectangle(8, 20, 216, 44)
        LanguageOption.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "Tiếng Việt"), New RadioGroupItem(1, "Tiếng Anh")})
        GroupControl1.Bounds = New Rectangle(250, 126, 232, 70)
        GroupControl1.Text = "Loại tiền"
        GroupControl1.Controls.Add(CurrencyOption)
        CurrencyOption.Bounds = New Rectangle(8, 20, 216, 44)
        CurrencyOption.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "VNĐ"), New RadioGroupItem(1, "Ngoại tệ")})
        ProgressBar.Bounds = New Rectangle(12, 204, 470, 14)
        RunButton.Bounds = New Rectangle(312, 226, 80, 26)
        RunButton.Text = "Xuất Excel"
        CancelButton.Bounds = New Rectangle(402, 226, 80, 26)
        CancelButton.Text = "Thoát"
        ClientSize = New Size(494, 262)
        StartPosition = FormStartPosition.CenterScreen
        Text = "Doanh thu theo chứng từ"
        Controls.AddRange(New Control() {TitleLabel, GroupTwo, GroupFour, GroupControl1, ProgressBar, RunButton, CancelButton})
        Name = "VoucherExportForm"
        ResumeLayout(False)
        PerformLayout()
    End Sub


    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer
    Friend WithEvents GroupTwo As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelTwo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PrintDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PrintDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelEight As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbl_List_Database As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MonthCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents FromDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupFour As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LanguageOption As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CurrencyOption As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents CancelButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents RunButton As DevExpress.XtraEditors.SimpleButton
End Class
