<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public NotInheritable Class LayoutExportForm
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

    Friend WithEvents ExportProgress As System.Windows.Forms.ProgressBar
    Friend WithEvents SourceGroup As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents BrowseButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents SourceFileBox As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents SourceLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LayoutGroup As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents OptCachlay As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Friend WithEvents FromMonthLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents FromMonthBox As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents ToMonthBox As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents ToMonthLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents PeriodGroup As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents OptionsGroup As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents OptCachLay_BRAVALIA As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Friend WithEvents ExitButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents OkButton As Infragistics.Win.Misc.UltraButton
End Class
