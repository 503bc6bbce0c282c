Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public NotInheritable Class JournalEntryForm
    Inherits System.Windows.Forms.Form
#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing Then
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        OperationCodeLabel = New UltraLabel() : OperationCodeEditor = New UltraTextEditor()
        DescriptionLabel = New UltraLabel() : DescriptionEditor = New UltraTextEditor()
        DebitAccountLabel = New UltraLabel() : DebitAccountEditor = New UltraTextEditor()
        CreditAccountLabel = New UltraLabel() : CreditAccountEditor = New UltraTextEditor()
        RemarkLabel = New UltraLabel() : AddButton = New UltraButton() : ExitButton = New UltraButton()
        SuspendLayout()
        OperationCodeLabel.Bounds = New Rectangle(12, 15, 100, 20) : OperationCodeLabel.Text = "Mã nghiệp vụ"
        OperationCodeEditor.Bounds = New Rectangle(115, 12, 120, 20)
        DescriptionLabel.Bounds = New Rectangle(12, 41, 100, 20) : DescriptionLabel.Text = "Diễn giải"
        DescriptionEditor.Bounds = New Rectangle(115, 38, 300, 20)
        DebitAccountLabel.Bounds = New Rectangle(12, 67, 100, 20) : DebitAccountLabel.Text = "Tài khoản nợ"
        DebitAccountEditor.Bounds = New Rectangle(115, 64, 120, 20)
        CreditAccountLabel.Bounds = New Rectangle(12, 93, 100, 20) : CreditAccountLabel.Text = "Tài khoản có"
        CreditAccountEditor.Bounds = New Rectangle(115, 90, 120, 20)
        RemarkLabel.Bounds = New Rectangle(12, 120, 403, 20) : RemarkLabel.Text = "Bút toán dùng khi nhập hóa đơn (chọn theo mã nghiệp vụ)."
        AddButton.Bounds = New Rectangle(235, 146, 85, 26) : AddButton.Text = "Thêm"
        ExitButton.Bounds = New Rectangle(330, 146, 85, 26) : ExitButton.Text = "Thoát"
        ClientSize = New Size(430, 186)
        Controls.AddRange(New Control() {OperationCodeLabel, OperationCodeEditor, DescriptionLabel, DescriptionEditor, DebitAccountLabel, DebitAccountEditor, CreditAccountLabel, CreditAccountEditor, RemarkLabel, AddButton, ExitButton})
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Name = "JournalEntryForm"
        Text = "Nhập bút toán tổng hợp"
        ResumeLayout(False)
    End Sub

    Friend WithEvents OperationCodeEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents OperationCodeLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents DescriptionLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents DescriptionEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents DebitAccountLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents DebitAccountEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents CreditAccountLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents CreditAccountEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents AddButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents RemarkLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ExitButton As Infragistics.Win.Misc.UltraButton
#End Region

End Class
