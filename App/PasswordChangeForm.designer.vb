<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PasswordChangeForm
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

    Friend WithEvents MainGroupBox As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents ListButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ServerNameBox As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Label6 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ChangePasswordButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UserGroupBox As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UserList As System.Windows.Forms.ListBox
    Friend WithEvents SelectedUserList As System.Windows.Forms.ListBox
    Friend WithEvents Label2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents EncryptionBox As System.Windows.Forms.ComboBox
    Friend WithEvents SelectAllUsersButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Label3 As Infragistics.Win.Misc.UltraLabel
End Class
