<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DiscountForm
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

    Friend WithEvents PreDiscountAmountEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents DiscountPercentEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents DiscountPercentLabel As System.Windows.Forms.Label
    Friend WithEvents DiscountAmountEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents NetAmountEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents NetAmountLabel As System.Windows.Forms.Label
    Friend WithEvents VatRateEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents VatRateLabel As System.Windows.Forms.Label
    Friend WithEvents VatAmountEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents VatAmountLabel As System.Windows.Forms.Label
    Friend WithEvents GrandTotalEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents NoteLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ProcessButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents OptionsGroupBox As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents DebitAccountEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents InvoiceNumberLabel As System.Windows.Forms.Label
    Friend WithEvents CreditAccountEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents CreditAccountLabel As System.Windows.Forms.Label
    Friend WithEvents DiscountMethodGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents DiscountMethodRadio As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents VatMethodGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents NegativeDisplayRadio As DevExpress.XtraEditors.RadioGroup
End Class
