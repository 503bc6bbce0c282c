<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FolderSelectionForm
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

    Friend WithEvents RunButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents PathLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents FolderGroupBox As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents PathEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents PathCaptionLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ChooseFolderButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ProgressBar As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents ProgressLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ExtraButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ServerComboBox As System.Windows.Forms.ComboBox

End Class
