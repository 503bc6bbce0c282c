<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BankAccountForm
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

    Friend WithEvents UnitCodeLabel As System.Windows.Forms.Label
    Friend WithEvents UnitCodeCombo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents UnitNameLabel As System.Windows.Forms.Label
    Friend WithEvents BankNameLabel As System.Windows.Forms.Label
    Friend WithEvents BankAccountLabel As System.Windows.Forms.Label
    Friend WithEvents BankAccountCoLabel As System.Windows.Forms.Label
    Friend WithEvents Lbltennh_Co As System.Windows.Forms.Label
    Friend WithEvents UnitNameNtLabel As System.Windows.Forms.Label
    Friend WithEvents UnitCodeNtCombo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents UnitCodeNtLabel As System.Windows.Forms.Label
    Friend WithEvents BankGroupBox As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents SaveButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UnitNameTextBox As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents TxtTenNHNO As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents BankAccountTextBox As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UnitNameNtTextBox As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents BankNameCoTextBox As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents TxtTKNHCO As Infragistics.Win.UltraWinEditors.UltraTextEditor
End Class
