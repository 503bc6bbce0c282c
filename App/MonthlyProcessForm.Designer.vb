Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MonthlyProcessForm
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
        Label4 = New UltraLabel() : Label1 = New UltraLabel() : cboThang = New UltraComboEditor() : Label2 = New UltraLabel() : DateFromEditor = New UltraDateTimeEditor()
        Label3 = New UltraLabel() : DateToEditor = New UltraDateTimeEditor() : OptionsGroup = New UltraGroupBox() : Label5 = New UltraLabel() : IntermediateAccountEditor = New UltraTextEditor()
        Label6 = New UltraLabel() : Txt_thanh_pham = New UltraTextEditor() : DefaultOptionCheck = New UltraCheckEditor() : ProgressBar = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar()
        ProcessButton = New UltraButton() : ExitButton = New UltraButton()
        SuspendLayout()
        Label4.Bounds = New Rectangle(12, 10, 380, 20) : Label4.Text = "KẾT CHUYỂN CHI PHÍ SẢN XUẤT CUỐI THÁNG" : Label4.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        Label1.Bounds = New Rectangle(12, 40, 45, 20) : Label1.Text = "Tháng" : cboThang.Bounds = New Rectangle(58, 38, 50, 20)
        Label2.Bounds = New Rectangle(118, 40, 50, 20) : Label2.Text = "Từ ngày" : DateFromEditor.Bounds = New Rectangle(168, 38, 100, 20)
        Label3.Bounds = New Rectangle(276, 40, 30, 20) : Label3.Text = "đến" : DateToEditor.Bounds = New Rectangle(306, 38, 100, 20)
        OptionsGroup.Bounds = New Rectangle(12, 66, 394, 100) : OptionsGroup.Text = "Tài khoản"
        Label5.Bounds = New Rectangle(10, 24, 230, 20) : Label5.Text = "TK chi phí dở dang (621, 622, 627 về)" : IntermediateAccountEditor.Bounds = New Rectangle(250, 22, 100, 20)
        Label6.Bounds = New Rectangle(10, 50, 230, 20) : Label6.Text = "TK thành phẩm nhập kho" : Txt_thanh_pham.Bounds = New Rectangle(250, 48, 100, 20)
        DefaultOptionCheck.Bounds = New Rectangle(10, 74, 340, 20) : DefaultOptionCheck.Text = "Tài khoản mặc định (154, 155)"
        OptionsGroup.Controls.AddRange(New Control() {Label5, IntermediateAccountEditor, Label6, Txt_thanh_pham, DefaultOptionCheck})
        ProgressBar.Bounds = New Rectangle(12, 172, 394, 14)
        ProcessButton.Bounds = New Rectangle(236, 192, 80, 26) : ProcessButton.Text = "Xử lý"
        ExitButton.Bounds = New Rectangle(326, 192, 80, 26) : ExitButton.Text = "Thoát"
        ClientSize = New Size(418, 228)
        StartPosition = FormStartPosition.CenterScreen
        Text = "Xử lý cuối tháng"
        Controls.AddRange(New Control() {Label4, Label1, cboThang, Label2, DateFromEditor, Label3, DateToEditor, OptionsGroup, ProgressBar, ProcessButton, ExitButton})
        Name = "MonthlyProcessForm"
        ResumeLayout(False)
    End Sub


    Friend WithEvents DateToEditor As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents DateFromEditor As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents ProcessButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Label4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ProgressBar As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents ExitButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cboThang As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents OptionsGroup As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents IntermediateAccountEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Label3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Label2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Label6 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Txt_thanh_pham As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents DefaultOptionCheck As Infragistics.Win.UltraWinEditors.UltraCheckEditor
End Class
