<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DetailedExportForm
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

    Friend WithEvents ClearCheckBox As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents DetailCheckBox As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents OptionsGroupBox As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents RangeGroupBox As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents EndDateEditor As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents StartDateEditor As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents MonthEditor As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents MonthLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents StartDateLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents EndDateLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ProgressBar As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents AccountNumberEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents AccountLabel As Infragistics.Win.Misc.UltraLabel
End Class
