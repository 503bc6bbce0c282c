<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AmountRoundingForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
    Private components As System.ComponentModel.IContainer
    Friend WithEvents AmountEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents ProcessButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CodeLabel As System.Windows.Forms.Label
    Friend WithEvents TitleLabel As Infragistics.Win.Misc.UltraLabel
End Class
