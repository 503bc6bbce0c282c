<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DateRangeForm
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

    Friend WithEvents PeriodLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ProgressBar As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents RegionLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ExitButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents SttCombo As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents FromDateLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents SttLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents RegionCombo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents ProcessButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents OptionsGroupBox As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents ToDateEditor As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents FromDateEditor As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
End Class
