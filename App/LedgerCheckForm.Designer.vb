Imports DevExpress.XtraEditors
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinProgressBar
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LedgerCheckForm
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
        InfoLabel = New UltraLabel() : OptionsGroup = New UltraGroupBox() : YearLabel = New UltraLabel() : YearCombo = New UltraComboEditor()
        UltraLabel6 = New UltraLabel() : MonthCombo = New UltraComboEditor() : MainGroup = New GroupControl() : BalanceCheckOption = New CheckEdit()
        DebitTurnoverOption = New CheckEdit() : CreditTurnoverOption = New CheckEdit() : ProgressBar = New UltraProgressBar()
        Cmd_KiemTra = New UltraButton() : ProcessButton = New UltraButton() : ExitButton = New UltraButton()
        SuspendLayout()
        InfoLabel.Bounds = New Rectangle(12, 8, 440, 24)
        InfoLabel.Text = "KIỂM TRA SỔ CÁI"
        InfoLabel.Font = New Font("Tahoma", 11!, FontStyle.Bold)
        OptionsGroup.Bounds = New Rectangle(12, 36, 440, 52)
        OptionsGroup.Text = "Kỳ kiểm tra"
        OptionsGroup.Controls.AddRange(New Control() {UltraLabel6, MonthCombo, YearLabel, YearCombo})
        UltraLabel6.Bounds = New Rectangle(10, 23, 45, 20)
        UltraLabel6.Text = "Tháng"
        MonthCombo.Bounds = New Rectangle(60, 20, 60, 21)
        YearLabel.Bounds = New Rectangle(150, 23, 40, 20)
        YearLabel.Text = "Năm"
        YearCombo.Bounds = New Rectangle(195, 20, 80, 21)
        MainGroup.Bounds = New Rectangle(12, 94, 440, 96)
        MainGroup.Text = "Kiểm tra"
        MainGroup.Controls.AddRange(New Control() {BalanceCheckOption, DebitTurnoverOption, CreditTurnoverOption})
        BalanceCheckOption.Bounds = New Rectangle(10, 24, 420, 20)
        BalanceCheckOption.Text = "Số dư đã giữ khớp với chứng từ"
        DebitTurnoverOption.Bounds = New Rectangle(10, 46, 420, 20)
        DebitTurnoverOption.Text = "Tài khoản nợ có trong danh mục"
        CreditTurnoverOption.Bounds = New Rectangle(10, 68, 420, 20)
        CreditTurnoverOption.Text = "Tài khoản có có trong danh mục"
        ProgressBar.Bounds = New Rectangle(12, 198, 440, 14)
        Cmd_KiemTra.Bounds = New Rectangle(192, 220, 80, 26)
        Cmd_KiemTra.Text = "Kiểm tra"
        ProcessButton.Bounds = New Rectangle(282, 220, 80, 26)
        ProcessButton.Text = "Tính lại"
        ExitButton.Bounds = New Rectangle(372, 220, 80, 26)
        ExitButton.Text = "Thoát"
        ClientSize = New Size(464, 258)
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Text = "Kiểm tra sổ cái"
        Controls.AddRange(New Control() {InfoLabel, OptionsGroup, MainGroup, ProgressBar, Cmd_KiemTra, ProcessButton, ExitButton})
        Name = "LedgerCheckForm"
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents ProgressBar As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents InfoLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents OptionsGroup As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents YearCombo As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents YearLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents MonthCombo As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel6 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ExitButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ProcessButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents MainGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents BalanceCheckOption As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CreditTurnoverOption As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents DebitTurnoverOption As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Cmd_KiemTra As Infragistics.Win.Misc.UltraButton
End Class
