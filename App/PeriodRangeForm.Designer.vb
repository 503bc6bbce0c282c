Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PeriodRangeForm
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
        TitleLabel = New UltraLabel() : OptionsGroup = New UltraGroupBox() : PeriodLabel = New UltraLabel() : MonthCombo = New UltraComboEditor() : StartDateLabel = New UltraLabel()
        StartDateBox = New UltraDateTimeEditor() : EndDateLabel = New UltraLabel() : EndDateBox = New UltraDateTimeEditor() : ProcessDateLabel = New UltraLabel() : ProcessDateBox = New UltraDateTimeEditor()
        DeleteOldCheckBox = New UltraCheckEditor() : InfoLabel = New UltraLabel() : ProgressBar = New DevExpress.XtraEditors.ProgressBarControl() : OkButton = New UltraButton() : ExitButton = New UltraButton()
        SuspendLayout()
        TitleLabel.Bounds = New Rectangle(12, 10, 380, 20) : TitleLabel.Text = "TỔNG HỢP CHỨNG TỪ THEO KHOẢNG THỜI GIAN" : TitleLabel.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        OptionsGroup.Bounds = New Rectangle(12, 34, 380, 136) : OptionsGroup.Text = "Khoảng thời gian"
        PeriodLabel.Bounds = New Rectangle(10, 24, 130, 20) : PeriodLabel.Text = "Tháng" : MonthCombo.Bounds = New Rectangle(150, 22, 60, 20)
        StartDateLabel.Bounds = New Rectangle(10, 48, 130, 20) : StartDateLabel.Text = "Từ ngày" : StartDateBox.Bounds = New Rectangle(150, 46, 110, 20)
        EndDateLabel.Bounds = New Rectangle(10, 72, 130, 20) : EndDateLabel.Text = "Đến ngày" : EndDateBox.Bounds = New Rectangle(150, 70, 110, 20)
        ProcessDateLabel.Bounds = New Rectangle(10, 96, 130, 20) : ProcessDateLabel.Text = "Ngày tổng hợp" : ProcessDateBox.Bounds = New Rectangle(150, 94, 110, 20)
        DeleteOldCheckBox.Bounds = New Rectangle(150, 114, 220, 20) : DeleteOldCheckBox.Text = "Xóa chứng từ gốc" : DeleteOldCheckBox.Checked = True
        OptionsGroup.Controls.AddRange(New Control() {PeriodLabel, MonthCombo, StartDateLabel, StartDateBox, EndDateLabel, EndDateBox, ProcessDateLabel, ProcessDateBox, DeleteOldCheckBox})
        InfoLabel.Bounds = New Rectangle(12, 174, 380, 34) : InfoLabel.Text = "Các dòng chứng từ trong khoảng được cộng theo mã, tài khoản, đối tượng, vật tư và kho thành một chứng từ TH."
        ProgressBar.Bounds = New Rectangle(12, 212, 380, 14)
        OkButton.Bounds = New Rectangle(222, 234, 80, 26) : OkButton.Text = "Tổng hợp"
        ExitButton.Bounds = New Rectangle(312, 234, 80, 26) : ExitButton.Text = "Thoát"
        ClientSize = New Size(404, 270)
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Text = "Tổng hợp theo khoảng thời gian"
        Controls.AddRange(New Control() {TitleLabel, OptionsGroup, InfoLabel, ProgressBar, OkButton, ExitButton})
        Name = "PeriodRangeForm"
        ResumeLayout(False)
    End Sub

    Friend WithEvents TitleLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ExitButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents OkButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents DeleteOldCheckBox As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents PeriodLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents InfoLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents StartDateLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents EndDateLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents MonthCombo As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents StartDateBox As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents EndDateBox As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents ProcessDateLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ProcessDateBox As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents OptionsGroup As Infragistics.Win.Misc.UltraGroupBox
End Class
