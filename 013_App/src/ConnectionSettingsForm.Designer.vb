<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ConnectionSettingsForm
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

    Friend WithEvents TcpNameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents SettingsGroup As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents NameLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents AddressLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents PortLabel As Infragistics.Win.Misc.UltraLabel
    Friend Shadows WithEvents CancelButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents CmdCapNhat As Infragistics.Win.Misc.UltraButton
    Friend WithEvents MachineNameEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
End Class
