Imports System.Drawing
Imports System.Windows.Forms
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public NotInheritable Class LayoutExportForm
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

    Friend WithEvents ExportProgress As System.Windows.Forms.ProgressBar
    Friend WithEvents SourceGroup As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents BrowseButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents SourceFileBox As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents SourceLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LayoutGroup As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents OptCachlay As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Friend WithEvents FromMonthLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents FromMonthBox As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents ToMonthBox As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents ToMonthLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents PeriodGroup As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents OptionsGroup As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents OptCachLay_BRAVALIA As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Friend WithEvents ExitButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents OkButton As Infragistics.Win.Misc.UltraButton
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        SourceGroup = New UltraGroupBox() : SourceLabel = New UltraLabel() : SourceFileBox = New UltraTextEditor() : BrowseButton = New UltraButton()
        PeriodGroup = New UltraGroupBox() : FromMonthLabel = New UltraLabel() : FromMonthBox = New UltraTextEditor() : ToMonthLabel = New UltraLabel() : ToMonthBox = New UltraTextEditor()
        LayoutGroup = New UltraGroupBox() : OptCachlay = New UltraOptionSet() : OptionsGroup = New UltraGroupBox() : OptCachLay_BRAVALIA = New UltraOptionSet()
        ExportProgress = New ProgressBar() : OkButton = New UltraButton() : ExitButton = New UltraButton()
        SuspendLayout()
        SourceGroup.Bounds = New Rectangle(12, 8, 440, 52) : SourceGroup.Text = "Tệp Excel nhận sổ"
        SourceGroup.Controls.AddRange(New Control() {SourceLabel, SourceFileBox, BrowseButton})
        SourceLabel.Bounds = New Rectangle(8, 22, 70, 18) : SourceLabel.Text = "Đường dẫn"
        SourceFileBox.Bounds = New Rectangle(80, 19, 305, 21) : BrowseButton.Bounds = New Rectangle(392, 18, 38, 23) : BrowseButton.Text = "..."
        PeriodGroup.Bounds = New Rectangle(12, 66, 440, 50) : PeriodGroup.Text = "Kỳ (tháng của năm làm việc)"
        PeriodGroup.Controls.AddRange(New Control() {FromMonthLabel, FromMonthBox, ToMonthLabel, ToMonthBox})
        FromMonthLabel.Bounds = New Rectangle(10, 22, 60, 18) : FromMonthLabel.Text = "Từ tháng" : FromMonthBox.Bounds = New Rectangle(75, 19, 50, 21)
        ToMonthLabel.Bounds = New Rectangle(160, 22, 65, 18) : ToMonthLabel.Text = "Đến tháng" : ToMonthBox.Bounds = New Rectangle(230, 19, 50, 21)
        LayoutGroup.Bounds = New Rectangle(12, 122, 215, 76) : LayoutGroup.Text = "Bố cục"
        LayoutGroup.Controls.Add(OptCachlay)
        OptCachlay.Bounds = New Rectangle(8, 20, 200, 50) : OptCachlay.Items.Add(0, "Từng bút toán") : OptCachlay.Items.Add(1, "Tổng hợp theo cặp tài khoản") : OptCachlay.CheckedIndex = 0
        OptionsGroup.Bounds = New Rectangle(237, 122, 215, 76) : OptionsGroup.Text = "Tuỳ chọn"
        OptionsGroup.Controls.Add(OptCachLay_BRAVALIA)
        OptCachLay_BRAVALIA.Bounds = New Rectangle(8, 20, 200, 50) : OptCachLay_BRAVALIA.Items.Add(0, "Từng tháng, cộng mỗi tháng") : OptCachLay_BRAVALIA.Items.Add(1, "Cả kỳ một bảng") : OptCachLay_BRAVALIA.CheckedIndex = 0
        ExportProgress.Bounds = New Rectangle(12, 206, 440, 14)
        OkButton.Bounds = New Rectangle(282, 228, 80, 26) : OkButton.Text = "Xuất" : ExitButton.Bounds = New Rectangle(372, 228, 80, 26) : ExitButton.Text = "Thoát"
        ClientSize = New Size(464, 264)
        StartPosition = FormStartPosition.CenterScreen
        Text = "Xuất bố cục sổ"
        Controls.AddRange(New Control() {SourceGroup, PeriodGroup, LayoutGroup, OptionsGroup, ExportProgress, OkButton, ExitButton})
        Name = "LayoutExportForm"
        ResumeLayout(False)
    End Sub
End Class
