<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MonthEndReportForm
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

    Friend WithEvents GroupBoxMain As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents OptionSetFormat As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Friend WithEvents ProgressBar As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents LabelStatus As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents GroupBoxFilter As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents DateToEditor As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents DateFromEditor As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents MonthComboEditor As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents LabelMonth As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LabelFromDate As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LabelToDate As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TextAccountCode As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LabelTitle As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ButtonProcess As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ButtonExit As DevExpress.XtraEditors.SimpleButton
End Class
