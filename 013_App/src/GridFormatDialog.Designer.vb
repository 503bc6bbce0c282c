<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridFormatDialog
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

    Private WithEvents OkButton As System.Windows.Forms.Button
    Friend WithEvents ExitButton As System.Windows.Forms.Button
    Friend WithEvents DimensionLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents MainGroupBox As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents HeaderLabel As System.Windows.Forms.Label
    Friend WithEvents WidthEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents FormatEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents FormatLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TitleLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TitleEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents WidthLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents RowHeightEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents FontSizeEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents RowHeightLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents FontStyleLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ColorGroupBox As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents SampleLabel10 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents SampleLabel9 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents SampleLabel8 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents SampleLabel7 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents CellTextColorEditor As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents CellBackColorEditor As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents GridTextColorEditor As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents GridBackColorEditor As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents CellColorLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents GridColorLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents HeaderColorLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ColumnTextColorEditor As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ColumnBackColorEditor As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ColumnSettingLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents DefaultSettingLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UseDefaultCheckEditor As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents HeaderFontSizeEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents ActiveCellFontLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ActiveCellFontSizeEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents HeaderFontLabel As Infragistics.Win.Misc.UltraLabel
End Class
