Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DateRangeForm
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
        OptionsGroupBox = New UltraGroupBox() : SttLabel = New UltraLabel() : SttCombo = New UltraComboEditor() : FromDateLabel = New UltraLabel() : FromDateEditor = New UltraDateTimeEditor()
        UltraLabel2 = New UltraLabel() : ToDateEditor = New UltraDateTimeEditor() : RegionLabel = New UltraLabel() : RegionCombo = New Infragistics.Win.UltraWinGrid.UltraCombo()
        PeriodLabel = New UltraLabel() : ProgressBar = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar() : ProcessButton = New UltraButton() : ExitButton = New UltraButton()
        SuspendLayout()
        OptionsGroupBox.Bounds = New Rectangle(12, 10, 360, 126) : OptionsGroupBox.Text = "Kỳ và vùng giữ lại"
        SttLabel.Bounds = New Rectangle(10, 24, 80, 20) : SttLabel.Text = "Tháng" : SttCombo.Bounds = New Rectangle(100, 22, 60, 20)
        FromDateLabel.Bounds = New Rectangle(10, 48, 80, 20) : FromDateLabel.Text = "Từ ngày" : FromDateEditor.Bounds = New Rectangle(100, 46, 110, 20)
        UltraLabel2.Bounds = New Rectangle(10, 72, 80, 20) : UltraLabel2.Text = "Đến ngày" : ToDateEditor.Bounds = New Rectangle(100, 70, 110, 20)
        RegionLabel.Bounds = New Rectangle(10, 96, 80, 20) : RegionLabel.Text = "Vùng" : RegionCombo.Bounds = New Rectangle(100, 94, 240, 20)
        OptionsGroupBox.Controls.AddRange(New Control() {SttLabel, SttCombo, FromDateLabel, FromDateEditor, UltraLabel2, ToDateEditor, RegionLabel, RegionCombo})
        PeriodLabel.Bounds = New Rectangle(12, 142, 360, 34) : PeriodLabel.Text = "Xóa trong kỳ các dòng chứng từ của đối tượng thuộc vùng khác."
        ProgressBar.Bounds = New Rectangle(12, 180, 360, 14)
        ProcessButton.Bounds = New Rectangle(202, 202, 80, 26) : ProcessButton.Text = "Xử lý"
        ExitButton.Bounds = New Rectangle(292, 202, 80, 26) : ExitButton.Text = "Thoát"
        ClientSize = New Size(384, 238)
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Text = "Xử lý số liệu theo vùng"
        Controls.AddRange(New Control() {OptionsGroupBox, PeriodLabel, ProgressBar, ProcessButton, ExitButton})
        Name = "DateRangeForm"
        ResumeLayout(False)
    End Sub

    Friend WithEvents PeriodLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ProgressBar As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents RegionLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ExitButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents SttCombo As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents FromDateLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents SttLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents RegionCombo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents ProcessButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents OptionsGroupBox As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents ToDateEditor As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents FromDateEditor As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
End Class
