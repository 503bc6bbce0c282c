Imports DevExpress.XtraEditors
Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinGrid.ColumnChooser
Imports Infragistics.Win.UltraWinGrid.ExcelExport
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PaymentForm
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
        Label3 = New Infragistics.Win.Misc.UltraLabel() : TotalPaymentEditor = New Infragistics.Win.UltraWinEditors.UltraNumericEditor() : Label4 = New Infragistics.Win.Misc.UltraLabel()
        PrepaymentEditor = New Infragistics.Win.UltraWinEditors.UltraNumericEditor() : Label5 = New Infragistics.Win.Misc.UltraLabel() : RemainingDebtEditor = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Cmdok = New Infragistics.Win.Misc.UltraButton()
        SuspendLayout()
        Label3.Bounds = New Rectangle(12, 14, 110, 20) : Label3.Text = "Tổng tiền hóa đơn" : TotalPaymentEditor.Bounds = New Rectangle(130, 12, 130, 20)
        Label4.Bounds = New Rectangle(12, 40, 110, 20) : Label4.Text = "Trả trước" : PrepaymentEditor.Bounds = New Rectangle(130, 38, 130, 20)
        Label5.Bounds = New Rectangle(12, 66, 110, 20) : Label5.Text = "Còn nợ" : RemainingDebtEditor.Bounds = New Rectangle(130, 64, 130, 20) : RemainingDebtEditor.ReadOnly = True
        Cmdok.Bounds = New Rectangle(180, 94, 80, 26) : Cmdok.Text = "Đồng ý"
        ClientSize = New Size(274, 130)
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Text = "Thanh toán hóa đơn"
        Controls.AddRange(New Control() {Label3, TotalPaymentEditor, Label4, PrepaymentEditor, Label5, RemainingDebtEditor, Cmdok})
        Name = "PaymentForm"
        ResumeLayout(False)
    End Sub


    Friend WithEvents TotalPaymentEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents RemainingDebtEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents PrepaymentEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Label5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Label3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Label4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Cmdok As Infragistics.Win.Misc.UltraButton
End Class
