<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VatDeclarationForm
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents TxtTKThue As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents TxtTTVND As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents TxtTTVNDTT As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents TxtTHUEVND As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtTS_GTGT As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents CmdOk As Infragistics.Win.Misc.UltraButton
End Class
