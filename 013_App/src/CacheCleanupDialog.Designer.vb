<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CacheCleanupDialog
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

    Friend WithEvents CacheGroupBox As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents CacheOptions As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Friend WithEvents ProgressBar As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents ListGroupBox As DevExpress.XtraEditors.GroupControl
    Friend WithEvents RightList As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents LeftGroupBox As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LeftList As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents StatusLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
End Class
