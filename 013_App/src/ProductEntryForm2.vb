Imports System.Data.SqlClient
Partial Public NotInheritable Class ProductEntryForm2
    ''' <summary>
    ''' Connection, adapter and both tables are form-level fields, so every handler wired below
    ''' shares the same instances for the life of the form.
    ''' </summary>
    Dim connection As SqlConnection
    Dim adapter As SqlDataAdapter
    Dim firstTable As DataTable
    Dim secondTable As DataTable

    Dim textValue1 As String
    Dim textValue2 As String
    Dim textValue3 As String
    Dim textValue4 As String
    Dim textValue5 As String
    Dim textValue6 As String
    Dim textValue7 As String
    Dim textValue8 As String

    Dim numberValue1 As Double
    Dim numberValue2 As Double
    Dim numberValue3 As Double

    Dim counter As Integer
    Dim dateValue As Date

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        ' Handlers are attached only after InitializeComponent, because that call creates the
        ' controls; attaching earlier would hit fields that are still Nothing and throw.
        AddHandler MyBase.Load, AddressOf ProductEntryForm2_Load
        AddHandler ProductDetailGrid.KeyDown, AddressOf ProductDetailGrid_KeyDown
        AddHandler QuantityEdit.EditValueChanged, AddressOf QuantityEdit_EditValueChanged
        AddHandler QuantityEdit.KeyDown, AddressOf QuantityEdit_KeyDown
        AddHandler NextButton.Click, AddressOf NextButton_Click
        AddHandler SaveButton.Click, AddressOf SaveButton_Click
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
        AddHandler AmountEdit.KeyDown, AddressOf AmountEdit_KeyDown
        AddHandler PriceEdit.KeyDown, AddressOf PriceEdit_KeyDown
        AddHandler ContractLookup.KeyDown, AddressOf ContractLookup_KeyDown
        AddHandler ProductLookup.Enter, AddressOf ProductLookup_Enter
        AddHandler ProductLookup.KeyDown, AddressOf ProductLookup_KeyDown
        AddHandler CustomerCodeEdit.KeyDown, AddressOf CustomerCodeEdit_KeyDown
        AddHandler ContractDateEdit.KeyDown, AddressOf ContractDateEdit_KeyDown
        AddHandler ContractNumberEdit.KeyDown, AddressOf ContractNumberEdit_KeyDown
    End Sub
End Class
