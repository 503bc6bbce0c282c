<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ServerListForm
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
    Friend WithEvents OkButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ExitButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents SecondGroupBox As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents DataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents ListButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ServerComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents TitleLabel As Infragistics.Win.Misc.UltraLabel
End Class
