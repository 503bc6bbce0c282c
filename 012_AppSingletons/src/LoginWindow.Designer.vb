<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class LoginWindow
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

    Friend WithEvents AuthGroupBox As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents OkButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ExitButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ServerLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents PasswordLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents PasswordBox As System.Windows.Forms.TextBox
    Friend WithEvents UserNameBox As System.Windows.Forms.TextBox
    Friend WithEvents ServerGroupBox As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents ListButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ServerCombo As System.Windows.Forms.ComboBox
    Friend WithEvents UserLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UserList As System.Windows.Forms.ListBox
    Friend WithEvents EncryptionLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents EncryptionCombo As System.Windows.Forms.ComboBox
End Class
