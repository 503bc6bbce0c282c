<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CategoryReportForm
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

    Friend WithEvents SectionLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents RangeGroupBox As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents EndDateEditor As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents StartDateEditor As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents MonthEditor As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents StartDateLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents EndDateLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ValueLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ProgressBar As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents FilterGroupBox As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents CategoryOptions As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
End Class
