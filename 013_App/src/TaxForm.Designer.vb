<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TaxForm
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
    Friend WithEvents CaptionLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents HintLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TaxRateEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents TaxAmountEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents OkButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents NoteTextEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
End Class
