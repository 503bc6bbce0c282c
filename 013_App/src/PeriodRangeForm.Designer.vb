<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PeriodRangeForm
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

    Friend WithEvents TitleLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ExitButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents OkButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents DeleteOldCheckBox As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents PeriodLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents InfoLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents StartDateLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents EndDateLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents MonthCombo As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents StartDateBox As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents EndDateBox As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents ProcessDateLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ProcessDateBox As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents OptionsGroup As Infragistics.Win.Misc.UltraGroupBox
End Class
