<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AddColumnsForm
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

    Friend WithEvents TitleLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents AddTableButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents AddColumnButton As Infragistics.Win.Misc.UltraButton
    Friend Shadows WithEvents CancelButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents OptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Opt_ThemMaCongTrinh As DevExpress.XtraEditors.CheckEdit
End Class
