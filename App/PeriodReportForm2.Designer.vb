Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PeriodReportForm2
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
        Label2 = New UltraLabel() : Label3 = New UltraLabel() : MonthEditor = New UltraComboEditor() : Label4 = New UltraLabel() : StartDateEditor = New UltraDateTimeEditor()
        Label6 = New UltraLabel() : EndDateEditor = New UltraDateTimeEditor() : GroupBox2 = New UltraGroupBox() : Label5 = New UltraLabel() : DebitAccountEditor = New UltraTextEditor()
        Label7 = New UltraLabel() : CreditAccountEditor = New UltraTextEditor() : DefaultDebitCreditCheckBox = New UltraCheckEditor() : ClearOldCheckBox = New UltraCheckEditor()
        ProgressBar = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar() : ProcessButton = New UltraButton() : ExitButton = New UltraButton()
        SuspendLayout()
        Label2.Bounds = New Rectangle(12, 10, 380, 20) : Label2.Text = "HẠCH TOÁN LẠI THEO TÀI KHOẢN" : Label2.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        Label3.Bounds = New Rectangle(12, 40, 50, 20) : Label3.Text = "Tháng" : MonthEditor.Bounds = New Rectangle(62, 38, 50, 20)
        Label4.Bounds = New Rectangle(122, 40, 50, 20) : Label4.Text = "Từ ngày" : StartDateEditor.Bounds = New Rectangle(172, 38, 100, 20)
        Label6.Bounds = New Rectangle(280, 40, 30, 20) : Label6.Text = "đến" : EndDateEditor.Bounds = New Rectangle(310, 38, 100, 20)
        GroupBox2.Bounds = New Rectangle(12, 66, 398, 106) : GroupBox2.Text = "Tài khoản"
        Label5.Bounds = New Rectangle(10, 24, 120, 20) : Label5.Text = "Tài khoản cũ" : DebitAccountEditor.Bounds = New Rectangle(140, 22, 100, 20)
        Label7.Bounds = New Rectangle(10, 50, 120, 20) : Label7.Text = "Hạch toán lại vào" : CreditAccountEditor.Bounds = New Rectangle(140, 48, 100, 20)
        DefaultDebitCreditCheckBox.Bounds = New Rectangle(10, 76, 180, 20) : DefaultDebitCreditCheckBox.Text = "Cả bên nợ và bên có" : DefaultDebitCreditCheckBox.Checked = True
        ClearOldCheckBox.Bounds = New Rectangle(200, 76, 190, 20) : ClearOldCheckBox.Text = "Xóa tài khoản cũ khỏi danh mục"
        GroupBox2.Controls.AddRange(New Control() {Label5, DebitAccountEditor, Label7, CreditAccountEditor, DefaultDebitCreditCheckBox, ClearOldCheckBox})
        ProgressBar.Bounds = New Rectangle(12, 178, 398, 14)
        ProcessButton.Bounds = New Rectangle(240, 198, 80, 26) : ProcessButton.Text = "Thực hiện"
        ExitButton.Bounds = New Rectangle(330, 198, 80, 26) : ExitButton.Text = "Thoát"
        ClientSize = New Size(422, 234)
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Text = "Hạch toán lại theo tài khoản"
        Controls.AddRange(New Control() {Label2, Label3, MonthEditor, Label4, StartDateEditor, Label6, EndDateEditor, GroupBox2, ProgressBar, ProcessButton, ExitButton})
        Name = "PeriodReportForm2"
        ResumeLayout(False)
    End Sub


    Friend WithEvents ProcessButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents EndDateEditor As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents StartDateEditor As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents MonthEditor As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Label3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ProgressBar As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents Label4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Label6 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Label2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents GroupBox2 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents CreditAccountEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label7 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents DebitAccountEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ExitButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ClearOldCheckBox As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents DefaultDebitCreditCheckBox As Infragistics.Win.UltraWinEditors.UltraCheckEditor
End Class
