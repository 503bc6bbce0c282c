Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinGrid

Partial Public NotInheritable Class BankAccountForm
    Inherits Form

    Dim dbAdapter As SqlDataAdapter
    Dim dbTable As DataTable
    Dim dbConnection As SqlConnection

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Wired after InitializeComponent, since the controls are Nothing before it and
        ' AddHandler would throw.
        AddHandler FormClosed, AddressOf HandleFormEvent
        AddHandler Load, AddressOf HandleFormEvent
        ' HandleFormEvent also serves Load and FormClosed, so it must tell events apart by
        ' sender.
        AddHandler UnitCodeCombo.KeyDown, AddressOf HandleFormEvent
        AddHandler UnitCodeNtCombo.KeyDown, AddressOf HandleUnitCodeNt
        ' Click handlers run in the order added: SaveButton_Click first, then
        ' HandleUnitNameNt.
        AddHandler SaveButton.Click, AddressOf SaveButton_Click
        AddHandler SaveButton.Click, AddressOf HandleUnitNameNt
        AddHandler SaveButton.Enter, AddressOf HandleUnitCodeNt
        AddHandler UnitNameTextBox.KeyDown, AddressOf UnitNameTextBox_KeyDown
        AddHandler TxtTenNHNO.KeyDown, AddressOf TxtTenNHNO_KeyDown
        AddHandler BankAccountTextBox.KeyDown, AddressOf BankAccountTextBox_KeyDown
        AddHandler UnitNameNtTextBox.KeyDown, AddressOf HandleUnitNameNt
        AddHandler BankNameCoTextBox.KeyDown, AddressOf BankNameCoTextBox_KeyDown
        AddHandler TxtTKNHCO.KeyDown, AddressOf TxtTKNHCO_KeyDown
    End Sub

End Class
