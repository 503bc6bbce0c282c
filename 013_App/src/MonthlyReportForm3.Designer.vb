<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MonthlyReportForm3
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

    Friend WithEvents DateRangeLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents OptionsGroupBox As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents PrintDateLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents PrintDateEditor As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents TitleLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ExitButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents CboMatk As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents ProcessButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ToDateEditor As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents FromDateEditor As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents MonthEditor As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ToLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents FromLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel6 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ProgressBar As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents AccountNumberEditor1 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents StatusLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txt_tk_515 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents CountLabel As Infragistics.Win.Misc.UltraLabel
End Class
