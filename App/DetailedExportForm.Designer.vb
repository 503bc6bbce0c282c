Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinProgressBar
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DetailedExportForm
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
        TitleLabel = New Label() : RangeGroupBox = New UltraGroupBox() : MonthLabel = New UltraLabel() : MonthEditor = New UltraComboEditor()
        StartDateLabel = New UltraLabel() : StartDateEditor = New UltraDateTimeEditor() : EndDateLabel = New UltraLabel() : EndDateEditor = New UltraDateTimeEditor()
        OptionsGroupBox = New UltraGroupBox() : AccountLabel = New UltraLabel() : AccountNumberEdit = New DevExpress.XtraEditors.TextEdit()
        DetailCheckBox = New UltraCheckEditor() : ClearCheckBox = New UltraCheckEditor() : ProgressBar = New UltraProgressBar()
        OkButton = New DevExpress.XtraEditors.SimpleButton() : ExitButton = New DevExpress.XtraEditors.SimpleButton()
        SuspendLayout()
        TitleLabel.Bounds = New Rectangle(12, 8, 440, 24)
        TitleLabel.Text = "DOANH THU CHI TIẾT RA EXCEL"
        TitleLabel.Font = New Font("Tahoma", 11!, FontStyle.Bold)
        RangeGroupBox.Bounds = New Rectangle(12, 36, 440, 52)
        RangeGroupBox.Text = "Thời gian"
        RangeGroupBox.Controls.AddRange(New Control() {MonthLabel, MonthEditor, StartDateLabel, StartDateEditor, EndDateLabel, EndDateEditor})
        MonthLabel.Bounds = New Rectangle(10, 23, 40, 20)
        MonthLabel.Text = "Tháng"
        MonthEditor.Bounds = New Rectangle(50, 20, 50, 21)
        StartDateLabel.Bounds = New Rectangle(110, 23, 50, 20)
        StartDateLabel.Text = "Từ ngày"
        StartDateEditor.Bounds = New Rectangle(160, 20, 100, 21)
        EndDateLabel.Bounds = New Rectangle(270, 23, 55, 20)
        EndDateLabel.Text = "Đến ngày"
        EndDateEditor.Bounds = New Rectangle(328, 20, 100, 21)
        OptionsGroupBox.Bounds = New Rectangle(12, 94, 440, 76)
        OptionsGroupBox.Text = "Tùy chọn"
        OptionsGroupBox.Controls.AddRange(New Control() {AccountLabel, AccountNumberEdit, DetailCheckBox, ClearCheckBox})
        AccountLabel.Bounds = New Rectangle(10, 23, 90, 20)
        AccountLabel.Text = "TK doanh thu"
        AccountNumberEdit.Bounds = New Rectangle(105, 20, 90, 21)
        DetailCheckBox.Bounds = New Rectangle(10, 48, 180, 20)
        DetailCheckBox.Text = "Chi tiết từng dòng"
        ClearCheckBox.Bounds = New Rectangle(200, 48, 230, 20)
        ClearCheckBox.Text = "Bỏ dòng không có tiền"
        ProgressBar.Bounds = New Rectangle(12, 178, 440, 14)
        OkButton.Bounds = New Rectangle(282, 200, 80, 26)
        OkButton.Text = "Xuất Excel"
        ExitButton.Bounds = New Rectangle(372, 200, 80, 26)
        ExitButton.Text = "Thoát"
        ClientSize = New Size(464, 236)
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Text = "Doanh thu chi tiết ra Excel"
        Controls.AddRange(New Control() {TitleLabel, RangeGroupBox, OptionsGroupBox, ProgressBar, OkButton, ExitButton})
        Name = "DetailedExportForm"
        ResumeLayout(False)
    End Sub

    Friend WithEvents ClearCheckBox As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents DetailCheckBox As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents OptionsGroupBox As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents RangeGroupBox As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents EndDateEditor As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents StartDateEditor As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents MonthEditor As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents MonthLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents StartDateLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents EndDateLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ProgressBar As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents AccountNumberEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents AccountLabel As Infragistics.Win.Misc.UltraLabel
End Class
