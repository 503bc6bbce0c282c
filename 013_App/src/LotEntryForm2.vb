Imports System.Data.OleDb
Imports System.Data.SqlClient

Partial Public NotInheritable Class LotEntryForm2
    ''' <summary>
    ''' Dim fields in a class are Private, so only this form can reach them.
    ''' </summary>
    Dim Conn As SqlConnection
    Dim Da As SqlDataAdapter
    Dim Dtb_Grid_ktdmluutru As DataTable
    Dim Dtb_Grid_ktbphieunhap As DataTable
    Dim ma_nsd As Integer
    Dim Sel_Lang As Integer
    Dim Mact As String
    Dim Ltbl As String
    Dim Lfilenhap As String
    Dim Madm As String
    Dim Matk As String
    Dim Madtpn As String
    Dim Tendm As String
    Dim Tentk As String
    Dim Tendtpn As String
    Dim So_Lon_Tdn, So_BT_Tdn, So_Nho_Tdn As Double
    Dim Allow_SaveEditInvoices As Boolean
    Dim ngayin_chungtu, ngayin_hethong As Date

    ''' <summary>
    ''' With Just My Code on, the debugger steps over this constructor and does not stop inside it.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Sub New()
        InitializeComponent()

        ' Handlers are attached only after InitializeComponent, because the controls exist only
        ' once it has run; attaching earlier would throw on Nothing fields.
        AddHandler Me.FormClosing, AddressOf LotEntryForm2_FormClosing
        AddHandler Me.Load, AddressOf LotEntryForm2_Load
        AddHandler StockOnHandEdit.KeyDown, AddressOf StockOnHandEdit_KeyDown
        AddHandler StockOnHandEdit.Enter, AddressOf StockOnHandEdit_Enter
        AddHandler NextButton.Click, AddressOf NextButton_Click
        AddHandler SaveButton.Click, AddressOf SaveButton_Click
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
        AddHandler ItemGrid.KeyDown, AddressOf ItemGrid_KeyDown
        AddHandler ItemCodeLookup.KeyDown, AddressOf ItemCodeLookup_KeyDown
        AddHandler ProductLookup.KeyDown, AddressOf ProductLookup_KeyDown
        AddHandler VendorStockEdit.KeyDown, AddressOf VendorStockEdit_KeyDown
        AddHandler VendorStockEdit.Enter, AddressOf VendorStockEdit_Enter
        AddHandler AccountCodeLookup.KeyDown, AddressOf AccountCodeLookup_KeyDown
        AddHandler ExportPriceEdit.KeyDown, AddressOf ExportPriceEdit_KeyDown
        AddHandler ExportPriceEdit.Enter, AddressOf ExportPriceEdit_Enter
        AddHandler ExpiryDateEdit.KeyDown, AddressOf ExpiryDateEdit_KeyDown
        AddHandler LotDateEdit.KeyDown, AddressOf LotDateEdit_KeyDown
        AddHandler txt_Lo.KeyDown, AddressOf txt_Lo_KeyDown
        AddHandler txt_Lo.Enter, AddressOf txt_Lo_Enter
        AddHandler AddItemButton.Click, AddressOf AddItemButton_Click
    End Sub
End Class
