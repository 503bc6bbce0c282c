Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MonthlyReportForm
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
        CmdExit = New UltraButton() : CmdPrint = New UltraButton() : HeaderLabel = New UltraLabel()
        PrintOptionsGroup = New UltraGroupBox() : ColorOptionSet = New UltraOptionSet() : PrintDateEditor = New UltraDateTimeEditor() : UltraLabel4 = New UltraLabel()
        DateRangeGroup = New UltraGroupBox() : MonthCombo = New UltraComboEditor() : MonthLabel = New UltraLabel() : ToMonthCombo = New UltraComboEditor()
        FromMonthCombo = New UltraComboEditor() : ToMonthLabel = New UltraLabel() : LblTuThang = New UltraLabel()
        MonthTypeGroup = New UltraGroupBox() : MonthTypeOptionSet = New UltraOptionSet() : MonthTypeLabel = New UltraLabel()
        txtMaNhom1 = New UltraCombo() : GroupCodeLabel = New UltraLabel() : GroupCodeCombo = New UltraCombo() : AccountLabel = New UltraLabel()
        AccountCombo = New UltraCombo() : ResourceLabel = New UltraLabel() : ResourceCombo = New UltraCombo()
        ProgressBar = New DevExpress.XtraEditors.ProgressBarControl() : ExportGroup = New UltraGroupBox() : JumpToNextMonthCheck = New UltraCheckEditor()
        SuspendLayout()
        HeaderLabel.Bounds = New Rectangle(12, 8, 460, 24)
        HeaderLabel.Text = "PHÂN TÍCH DOANH THU THEO THÁNG"
        HeaderLabel.Font = New Font("Tahoma", 11!, FontStyle.Bold)
        MonthTypeGroup.Bounds = New Rectangle(12, 36, 460, 48)
        MonthTypeGroup.Controls.AddRange(New Control() {MonthTypeLabel, MonthTypeOptionSet})
        MonthTypeLabel.Bounds = New Rectangle(10, 20, 70, 20)
        MonthTypeLabel.Text = "Kiểu in"
        MonthTypeOptionSet.Bounds = New Rectangle(90, 16, 300, 26)
        MonthTypeOptionSet.Items.Add(0, "Một tháng") : MonthTypeOptionSet.Items.Add(1, "Nhiều tháng")
        DateRangeGroup.Bounds = New Rectangle(12, 88, 460, 52)
        DateRangeGroup.Text = "Thời gian"
        DateRangeGroup.Controls.AddRange(New Control() {MonthLabel, MonthCombo, LblTuThang, FromMonthCombo, ToMonthLabel, ToMonthCombo})
        MonthLabel.Bounds = New Rectangle(10, 22, 40, 20)
        MonthLabel.Text = "Tháng"
        MonthCombo.Bounds = New Rectangle(55, 19, 60, 21)
        LblTuThang.Bounds = New Rectangle(140, 22, 55, 20)
        LblTuThang.Text = "Từ tháng"
        FromMonthCombo.Bounds = New Rectangle(200, 19, 60, 21)
        ToMonthLabel.Bounds = New Rectangle(280, 22, 60, 20)
        ToMonthLabel.Text = "Đến tháng"
        ToMonthCombo.Bounds = New Rectangle(345, 19, 60, 21)
        AccountLabel.Bounds = New Rectangle(22, 150, 90, 20)
        AccountLabel.Text = "TK doanh thu"
        AccountCombo.Bounds = New Rectangle(120, 147, 120, 21)
        GroupCodeLabel.Bounds = New Rectangle(250, 150, 70, 20)
        GroupCodeLabel.Text = "Nhóm KH"
        GroupCodeCombo.Bounds = New Rectangle(330, 147, 130, 21)
        ResourceLabel.Bounds = New Rectangle(22, 178, 90, 20)
        ResourceLabel.Text = "Mặt hàng"
        ResourceCombo.Bounds = New Rectangle(120, 175, 120, 21)
        txtMaNhom1.Bounds = New Rectangle(330, 175, 130, 21)
        PrintOptionsGroup.Bounds = New Rectangle(12, 204, 300, 76)
        PrintOptionsGroup.Text = "Tùy chọn in"
        PrintOptionsGroup.Controls.AddRange(New Control() {ColorOptionSet, UltraLabel4, PrintDateEditor})
        ColorOptionSet.Bounds = New Rectangle(10, 18, 280, 24)
        ColorOptionSet.Items.Add(0, "In màu") : ColorOptionSet.Items.Add(1, "Đen trắng")
        UltraLabel4.Bounds = New Rectangle(10, 48, 60, 20)
        UltraLabel4.Text = "Ngày in"
        PrintDateEditor.Bounds = New Rectangle(80, 45, 110, 21)
        ExportGroup.Bounds = New Rectangle(318, 204, 154, 76)
        ExportGroup.Text = "Sau khi in"
        ExportGroup.Controls.Add(JumpToNextMonthCheck)
        JumpToNextMonthCheck.Bounds = New Rectangle(10, 30, 140, 20)
        JumpToNextMonthCheck.Text = "Sang tháng sau"
        ProgressBar.Bounds = New Rectangle(12, 288, 460, 14)
        CmdPrint.Bounds = New Rectangle(302, 310, 80, 26)
        CmdPrint.Text = "In"
        CmdExit.Bounds = New Rectangle(392, 310, 80, 26)
        CmdExit.Text = "Thoát"
        ClientSize = New Size(484, 346)
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Text = "Phân tích doanh thu theo tháng"
        Controls.AddRange(New Control() {HeaderLabel, MonthTypeGroup, DateRangeGroup, AccountLabel, AccountCombo, GroupCodeLabel, GroupCodeCombo, ResourceLabel, ResourceCombo, txtMaNhom1, PrintOptionsGroup, ExportGroup, ProgressBar, CmdPrint, CmdExit})
        Name = "MonthlyReportForm"
        ResumeLayout(False)
    End Sub

    Friend WithEvents CmdExit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents CmdPrint As Infragistics.Win.Misc.UltraButton
    Friend WithEvents HeaderLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents PrintOptionsGroup As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents ColorOptionSet As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Friend WithEvents PrintDateEditor As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents DateRangeGroup As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents MonthCombo As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents MonthLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ToMonthCombo As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents FromMonthCombo As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ToMonthLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblTuThang As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents MonthTypeGroup As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents MonthTypeOptionSet As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Friend WithEvents MonthTypeLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtMaNhom1 As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents GroupCodeLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents GroupCodeCombo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents AccountLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents AccountCombo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents ResourceLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ResourceCombo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents ExportGroup As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents JumpToNextMonthCheck As Infragistics.Win.UltraWinEditors.UltraCheckEditor
End Class
