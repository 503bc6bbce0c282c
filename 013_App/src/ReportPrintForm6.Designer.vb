<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReportPrintForm6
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

    Friend WithEvents LabelTitle As System.Windows.Forms.Label
    Friend WithEvents GroupBoxMain As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents ButtonExit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ButtonPrint As Infragistics.Win.Misc.UltraButton
    Friend WithEvents LabelSix As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents CheckExportExcel As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents ComboAccount As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents DateTimePrintDate As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents LabelOne As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents DateTimeToDate As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents DateTimeFromDate As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents ComboMonth As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents LabelFive As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LabelThree As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LabelTwo As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LabelFour As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ComboDealer As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents LabelSeven As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ComboContract As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents ProgressBar As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents GroupBoxThree As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents OptionSetMultiple As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Friend WithEvents GroupBoxFour As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents OptionSetLanguage As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Friend WithEvents GroupBoxFive As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents OptionSetCurrency As Infragistics.Win.UltraWinEditors.UltraOptionSet
End Class
