<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial NotInheritable Class ReportPrintForm13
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

    Friend WithEvents ExitButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents PrintButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Label1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents GroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents TemplateOptions As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Friend WithEvents PrintDateEditor As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents Label4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents GroupBox2 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents MonthCombo As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Label6 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ToMonthCombo As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents FromMonthCombo As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ToMonthLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents FromMonthLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents GroupBox4 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents MonthTypeOptions As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Friend WithEvents Label5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents GroupCodeCombo1 As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Label3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents GroupCodeCombo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Label2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents AccountCombo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Label12 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents AssetAccountCombo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents GroupBox3 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents NextMonthCheck As Infragistics.Win.UltraWinEditors.UltraCheckEditor
End Class
