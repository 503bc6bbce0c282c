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

    Friend WithEvents MainGroupBox As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents ListButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ServerComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents ServerLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ServerNameLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ChangePasswordButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents SecondGroupBox As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents FirstListBox As System.Windows.Forms.ListBox
    Friend WithEvents SecondListBox As System.Windows.Forms.ListBox
    Friend WithEvents UserLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents EncryptionComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents SelectAllUsersButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents SelectionLabel As Infragistics.Win.Misc.UltraLabel
End Class
