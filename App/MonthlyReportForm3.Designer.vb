Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinProgressBar
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MonthlyReportForm3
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
        TitleLabel = New UltraLabel() : DateRangeLabel = New UltraLabel() : UltraLabel6 = New UltraLabel() : txt_tk_515 = New UltraTextEditor()
        AccountNumberEditor1 = New UltraTextEditor() : CboMatk = New UltraCombo() : OptionsGroupBox = New UltraGroupBox() : MonthEditor = New UltraComboEditor()
        FromLabel = New UltraLabel() : FromDateEditor = New UltraDateTimeEditor() : ToLabel = New UltraLabel() : ToDateEditor = New UltraDateTimeEditor()
        PrintDateLabel = New UltraLabel() : PrintDateEditor = New UltraDateTimeEditor() : ProgressBar = New UltraProgressBar()
        StatusLabel = New UltraLabel() : CountLabel = New UltraLabel() : ProcessButton = New UltraButton() : ExitButton = New UltraButton()
        SuspendLayout()
        TitleLabel.Bounds = New Rectangle(12, 8, 460, 24)
        TitleLabel.Text = "BÁO CÁO THU NHẬP TÀI CHÍNH"
        TitleLabel.Font = New Font("Tahoma", 11!, FontStyle.Bold)
        OptionsGroupBox.Bounds = New Rectangle(12, 36, 460, 80)
        OptionsGroupBox.Text = "Thời gian"
        OptionsGroupBox.Controls.AddRange(New Control() {DateRangeLabel, MonthEditor, FromLabel, FromDateEditor, ToLabel, ToDateEditor, PrintDateLabel, PrintDateEditor})
        DateRangeLabel.Bounds = New Rectangle(10, 22, 45, 20)
        DateRangeLabel.Text = "Tháng"
        MonthEditor.Bounds = New Rectangle(60, 19, 55, 21)
        FromLabel.Bounds = New Rectangle(130, 22, 55, 20)
        FromLabel.Text = "Từ ngày"
        FromDateEditor.Bounds = New Rectangle(190, 19, 100, 21)
        ToLabel.Bounds = New Rectangle(300, 22, 55, 20)
        ToLabel.Text = "Đến ngày"
        ToDateEditor.Bounds = New Rectangle(355, 19, 100, 21)
        PrintDateLabel.Bounds = New Rectangle(10, 50, 50, 20)
        PrintDateLabel.Text = "Ngày in"
        PrintDateEditor.Bounds = New Rectangle(60, 47, 100, 21)
        UltraLabel6.Bounds = New Rectangle(12, 126, 90, 20)
        UltraLabel6.Text = "TK thu nhập, ĐƯ"
        txt_tk_515.Bounds = New Rectangle(110, 123, 70, 21)
        txt_tk_515.Text = "515"
        AccountNumberEditor1.Bounds = New Rectangle(185, 123, 70, 21)
        CboMatk.Bounds = New Rectangle(270, 123, 200, 21)
        StatusLabel.Bounds = New Rectangle(170, 180, 120, 20)
        ProgressBar.Bounds = New Rectangle(12, 154, 460, 14)
        CountLabel.Bounds = New Rectangle(12, 180, 200, 20)
        ProcessButton.Bounds = New Rectangle(302, 176, 80, 26)
        ProcessButton.Text = "Thực hiện"
        ExitButton.Bounds = New Rectangle(392, 176, 80, 26)
        ExitButton.Text = "Thoát"
        ClientSize = New Size(484, 212)
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Text = "Báo cáo thu nhập tài chính"
        Controls.AddRange(New Control() {TitleLabel, OptionsGroupBox, UltraLabel6, txt_tk_515, AccountNumberEditor1, StatusLabel, CboMatk, ProgressBar, CountLabel, ProcessButton, ExitButton})
        Name = "MonthlyReportForm3"
        ResumeLayout(False)
    End Sub

    Friend WithEvents DateRangeLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents OptionsGroupBox As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents PrintDateLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents PrintDateEditor As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents TitleLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ExitButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents CboMatk As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents ProcessButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ToDateEditor As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents FromDateEditor As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents MonthEditor As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ToLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents FromLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel6 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ProgressBar As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents AccountNumberEditor1 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents StatusLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txt_tk_515 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents CountLabel As Infragistics.Win.Misc.UltraLabel
End Class
