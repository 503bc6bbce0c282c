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
