<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial NotInheritable Class AccountingClosingForm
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
    Friend WithEvents NoteLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents OptionGroup As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Friend WithEvents GroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents EndDateEditor As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents MonthCombo As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Label2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Label6 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Label1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ExitButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents CloseAccountsButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents GroupBox2 As Infragistics.Win.Misc.UltraGroupBox
End Class
