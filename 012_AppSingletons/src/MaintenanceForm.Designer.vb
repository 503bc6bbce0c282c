<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MaintenanceForm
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

    Friend WithEvents CreateUserButton As System.Windows.Forms.Button
    Friend WithEvents DeleteDatabaseButton As System.Windows.Forms.Button
    Friend WithEvents DetachDatabaseButton As System.Windows.Forms.Button
    Friend WithEvents AttachDatabaseButton As System.Windows.Forms.Button
    Friend WithEvents AttachBatchButton As System.Windows.Forms.Button
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents DeleteUserButton As System.Windows.Forms.Button
    Friend WithEvents ExitButton As System.Windows.Forms.Button
    Friend WithEvents CreateDatabaseButton As System.Windows.Forms.Button
    Friend WithEvents ChangeCollationButton As System.Windows.Forms.Button
    Friend WithEvents EncryptPasswordButton As System.Windows.Forms.Button
    Friend WithEvents ChangePasswordButton As System.Windows.Forms.Button
    Friend WithEvents ChangeAllPasswordsButton As System.Windows.Forms.Button
    Friend WithEvents SaveUsersButton As System.Windows.Forms.Button
    Friend WithEvents CreateManyUsersButton As System.Windows.Forms.Button

End Class
