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

    Friend WithEvents TotalPaymentEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents RemainingDebtEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents PrepaymentEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Label5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Label3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Label4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Cmdok As Infragistics.Win.Misc.UltraButton
End Class
