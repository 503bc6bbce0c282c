Imports System.Data.SqlClient
Public NotInheritable Class CostAllocationForm2
    Dim cnSQL As New SqlConnection
    Private dtGrid As DataTable
    Private dtWork As DataTable
    Private da As SqlDataAdapter
    Private sThang, sNam As String
    Private dbl_GiaTriNghiemThu, dbl_GiaTriThucHienQuyetToan As Double
    Private cmd As New SqlCommand

    ''' <summary>
    ''' Handlers are attached here rather than through Handles clauses, so adding a Handles clause
    ''' to any of these methods would make it run twice per event.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        ' This must stay after InitializeComponent, because the WithEvents control fields hold
        ' Nothing until the controls are created, and AddHandler on Nothing throws.
        AddHandler Me.Load, AddressOf CostAllocationForm2_Load
        AddHandler RawMaterialCostEdit.KeyDown, AddressOf RawMaterialCostEdit_KeyDown
        AddHandler RawMaterialCostEdit.EditValueChanged, AddressOf RawMaterialCostEdit_EditValueChanged
        AddHandler RawMaterialCostEdit.Enter, AddressOf RawMaterialCostEdit_Enter
        AddHandler ContinueButton.Click, AddressOf ContinueButton_Click
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
        AddHandler VoucherNameEdit.TextChanged, AddressOf VoucherNameEdit_TextChanged
        AddHandler VoucherNameEdit.Enter, AddressOf VoucherNameEdit_Enter
        AddHandler CostGridControl.KeyDown, AddressOf CostGridControl_KeyDown
        AddHandler SaveButton.Click, AddressOf SaveButton_Click
        AddHandler ProcessingCostEdit.KeyDown, AddressOf ProcessingCostEdit_KeyDown
        AddHandler MtcCostEdit.KeyDown, AddressOf MtcCostEdit_KeyDown
        AddHandler LaborCostEdit.KeyDown, AddressOf LaborCostEdit_KeyDown
        AddHandler TotalCostEdit.KeyDown, AddressOf TotalCostEdit_KeyDown
        AddHandler CategoryEdit.KeyDown, AddressOf CategoryEdit_KeyDown
        AddHandler VoucherDateEdit.KeyDown, AddressOf VoucherDateEdit_KeyDown
        AddHandler VoucherNumberEdit.KeyDown, AddressOf VoucherNumberEdit_KeyDown
        AddHandler VoucherMonthEdit.KeyDown, AddressOf VoucherMonthEdit_KeyDown
        AddHandler LoadDataButton.Click, AddressOf LoadDataButton_Click
        AddHandler VoucherCodeLookUp.KeyDown, AddressOf VoucherCodeLookUp_KeyDown
        AddHandler VoucherCodeLookUp.TextChanged, AddressOf VoucherCodeLookUp_TextChanged
        AddHandler VoucherCodeLookUp.EditValueChanged, AddressOf VoucherCodeLookUp_EditValueChanged
        AddHandler VoucherCodeLookUp.Enter, AddressOf VoucherCodeLookUp_Enter
    End Sub

End Class
