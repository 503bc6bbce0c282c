<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MonthlyReportForm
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

    Friend WithEvents CmdExit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents CmdPrint As Infragistics.Win.Misc.UltraButton
    Friend WithEvents HeaderLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents PrintOptionsGroup As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents ColorOptionSet As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Friend WithEvents PrintDateEditor As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents DateRangeGroup As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents MonthCombo As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents MonthLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ToMonthCombo As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents FromMonthCombo As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ToMonthLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblTuThang As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents MonthTypeGroup As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents MonthTypeOptionSet As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Friend WithEvents MonthTypeLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtMaNhom1 As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents GroupCodeLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents GroupCodeCombo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents AccountLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents AccountCombo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents ResourceLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ResourceCombo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents ExportGroup As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents JumpToNextMonthCheck As Infragistics.Win.UltraWinEditors.UltraCheckEditor
End Class
