<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LedgerCheckForm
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

    Friend WithEvents ProgressBar As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents InfoLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents OptionsGroup As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents YearCombo As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents YearLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents MonthCombo As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel6 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ExitButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ProcessButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents MainGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents BalanceCheckOption As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CreditTurnoverOption As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents DebitTurnoverOption As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Cmd_KiemTra As Infragistics.Win.Misc.UltraButton
End Class
