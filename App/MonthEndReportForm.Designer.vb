Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinProgressBar
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MonthEndReportForm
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
        LabelTitle = New UltraLabel() : GroupBoxFilter = New UltraGroupBox() : LabelMonth = New UltraLabel() : MonthComboEditor = New UltraComboEditor()
        LabelFromDate = New UltraLabel() : DateFromEditor = New UltraDateTimeEditor() : LabelToDate = New UltraLabel() : DateToEditor = New UltraDateTimeEditor()
        TextAccountCode = New UltraTextEditor() : GroupBoxMain = New UltraGroupBox() : OptionSetFormat = New UltraOptionSet()
        ProgressBar = New UltraProgressBar() : LabelStatus = New UltraLabel()
        ButtonProcess = New DevExpress.XtraEditors.SimpleButton() : ButtonExit = New DevExpress.XtraEditors.SimpleButton()
        SuspendLayout()
        LabelTitle.Bounds = New Rectangle(12, 8, 440, 24)
        LabelTitle.Text = "TỔNG HỢP DOANH THU CUỐI THÁNG"
        LabelTitle.Font = New Font("Tahoma", 11!, FontStyle.Bold)
        GroupBoxFilter.Bounds = New Rectangle(12, 36, 440, 80)
        GroupBoxFilter.Text = "Tháng, tài khoản"
        GroupBoxFilter.Controls.AddRange(New Control() {LabelMonth, MonthComboEditor, TextAccountCode, LabelFromDate, DateFromEditor, LabelToDate, DateToEditor})
        LabelMonth.Bounds = New Rectangle(10, 23, 40, 20)
        LabelMonth.Text = "Tháng"
        MonthComboEditor.Bounds = New Rectangle(55, 20, 55, 21)
        TextAccountCode.Bounds = New Rectangle(120, 20, 80, 21)
        TextAccountCode.Text = "511"
        LabelFromDate.Bounds = New Rectangle(10, 51, 50, 20)
        LabelFromDate.Text = "Từ ngày"
        DateFromEditor.Bounds = New Rectangle(65, 48, 100, 21)
        LabelToDate.Bounds = New Rectangle(180, 51, 55, 20)
        LabelToDate.Text = "Đến ngày"
        DateToEditor.Bounds = New Rectangle(240, 48, 100, 21)
        GroupBoxMain.Bounds = New Rectangle(12, 122, 440, 50)
        GroupBoxMain.Text = "Kết quả"
        GroupBoxMain.Controls.Add(OptionSetFormat)
        OptionSetFormat.Bounds = New Rectangle(10, 18, 420, 26)
        OptionSetFormat.Items.Add(0, "Xem báo cáo") : OptionSetFormat.Items.Add(1, "Xuất Excel")
        OptionSetFormat.CheckedIndex = 0
        ProgressBar.Bounds = New Rectangle(12, 180, 440, 14)
        LabelStatus.Bounds = New Rectangle(12, 204, 260, 20)
        ButtonProcess.Bounds = New Rectangle(282, 200, 80, 26)
        ButtonProcess.Text = "Thực hiện"
        ButtonExit.Bounds = New Rectangle(372, 200, 80, 26)
        ButtonExit.Text = "Thoát"
        ClientSize = New Size(464, 236)
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Text = "Tổng hợp doanh thu cuối tháng"
        Controls.AddRange(New Control() {LabelTitle, GroupBoxFilter, GroupBoxMain, ProgressBar, LabelStatus, ButtonProcess, ButtonExit})
        Name = "MonthEndReportForm"
        ResumeLayout(False)
    End Sub

    Friend WithEvents GroupBoxMain As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents OptionSetFormat As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Friend WithEvents ProgressBar As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents LabelStatus As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents GroupBoxFilter As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents DateToEditor As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents DateFromEditor As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents MonthComboEditor As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents LabelMonth As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LabelFromDate As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LabelToDate As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TextAccountCode As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LabelTitle As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ButtonProcess As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ButtonExit As DevExpress.XtraEditors.SimpleButton
End Class
