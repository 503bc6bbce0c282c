Imports DevExpress.XtraEditors
Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinGrid.ColumnChooser
Imports Infragistics.Win.UltraWinGrid.ExcelExport
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SaleForm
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

    Friend WithEvents DetailsGroupBox As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents TentsText As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents TitleLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UpdateButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents MatsCombo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents TentsLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblMats As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents RemainingValueLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents RemainingValueEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Label3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents KhlkEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Label1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UnitPriceEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents TxtNgayBan As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents HmAccountCombo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents CpAccountCombo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents TsAccountCombo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents UltraLabel6 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UnitEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Label7 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TotalVndEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Label5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UnitPriceVndEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Label4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents QuantityEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Label10 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Label9 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Label8 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents CloseButton As Infragistics.Win.Misc.UltraButton
End Class
