<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ChangePasswordForm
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

    Friend WithEvents LabelOldPassword As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtOldPassword As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents TxtNewPassword As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LabelNewPassword As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents CmdOk As Infragistics.Win.Misc.UltraButton
    Friend WithEvents CmdCancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraLabel6 As Infragistics.Win.Misc.UltraLabel
End Class
