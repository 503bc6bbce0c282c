Imports Infragistics.Win
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinProgressBar
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReportPrintForm6
    Inherits System.Windows.Forms.Form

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
        LabelTitle = New Label()
        GroupBoxMain = New UltraGroupBox()
        LabelFive = New UltraLabel()
        ComboMonth = New UltraComboEditor()
        LabelTwo = New UltraLabel()
        DateTimeFromDate = New UltraDateTimeEditor()
        LabelThree = New UltraLabel()
        DateTimeToDate = New UltraDateTimeEditor()
        LabelFour = New UltraLabel()
        DateTimePrintDate = New UltraDateTimeEditor()
        LabelOne = New UltraLabel()
        ComboAccount = New UltraCombo()
        LabelSix = New UltraLabel()
        ComboDealer = New UltraCombo()
        LabelSeven = New UltraLabel()
        ComboContract = New UltraCombo()
        CheckExportExcel = New UltraCheckEditor()
        GroupBoxThree = New UltraGroupBox()
        OptionSetMultiple = New UltraOptionSet()
        GroupBoxFour = New UltraGroupBox()
        OptionSetLanguage = New UltraOptionSet()
        GroupBoxFive = New UltraGroupBox()
        OptionSetCurrency = New UltraOptionSet()
        ProgressBar = New UltraProgressBar()
        ButtonPrint = New UltraButton()
        ButtonExit = New UltraButton()
        SuspendLayout()
        LabelTitle.Location = New Point(12, 10)
        LabelTitle.Text = "TỔNG HỢP CÔNG NỢ THEO HỢP ĐỒNG"
        LabelTitle.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        LabelTitle.AutoSize = True
        GroupBoxMain.Bounds = New Rectangle(12, 36, 536, 200)
        GroupBoxMain.Text = "Điều kiện"
        GroupBoxMain.Controls.AddRange(New Control() {LabelFive, ComboMonth, LabelTwo, DateTimeFromDate, LabelThree, DateTimeToDate, LabelFour, DateTimePrintDate, LabelOne, ComboAccount, LabelSix, ComboDealer, LabelSeven, ComboContract, CheckExportExcel})
        LabelFive.Location = New Point(10, 28)
        LabelFive.Text = "Tháng"
        ComboMonth.Bounds = New Rectangle(90, 25, 60, 20)
        ComboMonth.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12"})
        LabelTwo.Location = New Point(165, 28)
        LabelTwo.Text = "Từ ngày"
        DateTimeFromDate.Bounds = New Rectangle(225, 25, 100, 20)
        LabelThree.Location = New Point(340, 28)
        LabelThree.Text = "Đến ngày"
        DateTimeToDate.Bounds = New Rectangle(410, 25, 100, 20)
        LabelFour.Location = New Point(10, 56)
        LabelFour.Text = "Ngày in"
        DateTimePrintDate.Bounds = New Rectangle(90, 53, 100, 20)
        LabelOne.Location = New Point(10, 90)
        LabelOne.Text = "Tài khoản"
        ComboAccount.Bounds = New Rectangle(90, 87, 150, 20)
        LabelSix.Location = New Point(10, 118)
        LabelSix.Text = "Đối tượng"
        ComboDealer.Bounds = New Rectangle(90, 115, 250, 20)
        LabelSeven.Location = New Point(10, 146)
        LabelSeven.Text = "Hợp đồng"
        ComboContract.Bounds = New Rectangle(90, 143, 250, 20)
        CheckExportExcel.Bounds = New Rectangle(90, 172, 200, 20)
        CheckExportExcel.Text = "Xuất ra Excel"
        GroupBoxThree.Bounds = New Rectangle(12, 244, 170, 80)
        GroupBoxThree.Text = "In"
        GroupBoxThree.Controls.AddRange(New Control() {OptionSetMultiple})
        OptionSetMultiple.Bounds = New Rectangle(8, 22, 154, 50)
        OptionSetMultiple.Items.AddRange(New ValueListItem() {New ValueListItem(0, "Một hợp đồng"), New ValueListItem(1, "Tất cả hợp đồng")})
        GroupBoxFour.Bounds = New Rectangle(195, 244, 170, 80)
        GroupBoxFour.Text = "Ngôn ngữ"
        GroupBoxFour.Controls.AddRange(New Control() {OptionSetLanguage})
        OptionSetLanguage.Bounds = New Rectangle(8, 22, 154, 50)
        OptionSetLanguage.Items.AddRange(New ValueListItem() {New ValueListItem(0, "Tiếng Việt"), New ValueListItem(1, "Tiếng Anh")})
        GroupBoxFive.Bounds = New Rectangle(378, 244, 170, 80)
        GroupBoxFive.Text = "Loại tiền"
        GroupBoxFive.Controls.AddRange(New Control() {OptionSetCurrency})
        OptionSetCurrency.Bounds = New Rectangle(8, 22, 154, 50)
        OptionSetCurrency.Items.AddRange(New ValueListItem() {New ValueListItem(0, "VNĐ"), New ValueListItem(1, "Ngoại tệ")})
        ProgressBar.Bounds = New Rectangle(12, 334, 536, 14)
        ButtonPrint.Bounds = New Rectangle(378, 370, 80, 26)
        ButtonPrint.Text = "In"
        ButtonExit.Bounds = New Rectangle(468, 370, 80, 26)
        ButtonExit.Text = "Thoát"
        ClientSize = New Size(560, 420)
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Text = "Công nợ theo hợp đồng"
        Controls.AddRange(New Control() {LabelTitle, GroupBoxMain, GroupBoxThree, GroupBoxFour, GroupBoxFive, ProgressBar, ButtonPrint, ButtonExit})
        Name = "ReportPrintForm6"
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents LabelTitle As System.Windows.Forms.Label
    Friend WithEvents GroupBoxMain As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents ButtonExit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ButtonPrint As Infragistics.Win.Misc.UltraButton
    Friend WithEvents LabelSix As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents CheckExportExcel As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents ComboAccount As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents DateTimePrintDate As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents LabelOne As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents DateTimeToDate As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents DateTimeFromDate As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents ComboMonth As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents LabelFive As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LabelThree As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LabelTwo As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LabelFour As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ComboDealer As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents LabelSeven As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ComboContract As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents ProgressBar As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents GroupBoxThree As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents OptionSetMultiple As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Friend WithEvents GroupBoxFour As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents OptionSetLanguage As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Friend WithEvents GroupBoxFive As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents OptionSetCurrency As Infragistics.Win.UltraWinEditors.UltraOptionSet
End Class
