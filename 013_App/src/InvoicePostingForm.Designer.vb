<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InvoicePostingForm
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

    Friend WithEvents CustomerCodeCombo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents AccountNoCombo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents AccountCoCombo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents InvoiceGrid As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents VoucherDateEditor As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents SelectAllCheck As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents CurrentPeriodCombo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents CaptionLabel6 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents CaptionLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents CaptionLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents CustomerNameEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents CaptionLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents CaptionLabel7 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents CaptionLabel8 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents CaptionLabel9 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TotalAmountEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents TaxAmountEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents GoodsAmountEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents CaptionLabel10 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents CaptionLabel11 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents CaptionLabel12 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ExitButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents PostButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ToDateEditor As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents FromDateEditor As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents MonthCombo As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents CaptionLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents CaptionLabel5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents CaptionLabel13 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents PriorPeriodCombo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents CaptionLabel14 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ProgressBar As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents CaptionLabel15 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents DiscountPercentEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
End Class
