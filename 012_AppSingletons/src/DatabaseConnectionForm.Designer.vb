Imports Infragistics.Win.Misc
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class DatabaseConnectionForm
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

    Friend WithEvents OptionsGroupBox As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents LogFileEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LogFileLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LdfFileEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LdfFileLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents MdfFileEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents MdfFileLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents DatabaseNameEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents DatabaseNameLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents BrowseFileButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents OkButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents DatabaseTypeOptions As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Friend WithEvents ServerNameComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents ServerLabel As Infragistics.Win.Misc.UltraLabel
End Class
