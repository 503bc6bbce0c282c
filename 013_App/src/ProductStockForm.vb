Imports System.Data.SqlTypes
Imports System.Math
Imports System.Data.SqlClient


''' <summary>
''' Dialog for adding one product line to a price quotation. It is NotInheritable, so it cannot be
''' used as a base class.
''' </summary>
Public NotInheritable Class ProductStockForm
    Private ket_noi As SqlConnection
    Private da_HH As SqlDataAdapter, tbl_HH As DataTable
    Private tbl_Grid_HH As DataTable
    Private ViTri As Integer, ViTri_Grid As Integer
    Private Kho As String, Macn As String, Mahangban As String
    Private Ma_Tk_No As String, Ma_Tk_Co As String, Ma_Tk_Thue As String
    Private property_access As Double, sl_baogia As Double, dg_xuat As Double
    Private thoat_form As Boolean

    ''' <summary>
    ''' With Just My Code on, the debugger treats this constructor as non-user code and steps over
    ''' it.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        ' Handlers are attached only after InitializeComponent, because the controls are created
        ' there. Attaching them earlier would throw NullReferenceException.
        AddHandler Me.FormClosing, AddressOf ProductStockForm_FormClosing
        AddHandler Me.Load, AddressOf ProductStockForm_Load
        AddHandler StockEdit.KeyDown, AddressOf StockEdit_KeyDown
        AddHandler StockEdit.Enter, AddressOf StockEdit_Enter
        AddHandler NextButton.Click, AddressOf NextButton_Click
        AddHandler SaveButton.Click, AddressOf SaveButton_Click
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
        AddHandler StockGrid.KeyDown, AddressOf StockGrid_KeyDown
        AddHandler CategoryLookUp.KeyDown, AddressOf CategoryLookUp_KeyDown
        AddHandler TpnLookUp.KeyDown, AddressOf TpnLookUp_KeyDown
        AddHandler VendorStockEdit.KeyDown, AddressOf VendorStockEdit_KeyDown
        AddHandler VendorStockEdit.Enter, AddressOf VendorStockEdit_Enter
        AddHandler AccountLookUp.KeyDown, AddressOf AccountLookUp_KeyDown
        AddHandler ExportPriceEdit.KeyDown, AddressOf ExportPriceEdit_KeyDown
        AddHandler ExportPriceEdit.Enter, AddressOf ExportPriceEdit_Enter
        AddHandler AddItemButton.Click, AddressOf AddItemButton_Click
    End Sub
End Class
