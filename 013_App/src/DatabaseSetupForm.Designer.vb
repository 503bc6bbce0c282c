<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DatabaseSetupForm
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

    Friend WithEvents HostLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents SettingsGroup As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents DataFolderEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents DatabaseLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents DatabaseNameEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents StatusLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Prg As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents ProgressLabel As Infragistics.Win.Misc.UltraLabel
    Friend Shadows WithEvents CancelButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents OkButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents CollationTimeLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents FooterLabel As Infragistics.Win.Misc.UltraLabel
End Class
