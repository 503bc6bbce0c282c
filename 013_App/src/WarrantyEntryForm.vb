''' <summary>
''' The designer half declares this class NotInheritable and derived from XtraForm; both modifiers
''' apply to this declaration too, so the form cannot be subclassed.
''' </summary>
Public Class WarrantyEntryForm

    Private cnDataManager As SqlClient.SqlConnection
    Private DataAdapter As SqlClient.SqlDataAdapter
    Private DataTable As DataTable
    Private dtHH As DataTable
    Private max_du_lieu As Integer
    Private intRowHandle As Integer
    Private strUserName As String
    Private strUserid As String
    Private strBusinessDate As String
    Private strBusinessDateName As String
    Private strSqlCmd As String
    Private strNam_ghi_so As String
    Private strThang_ghi_so As String
    Private strMaLoaiChungTu As String
    Private strMaChungTu As String
    Private strGhiChu As String
    Private Mact As String

    Private TenDM As String
    Private SoLuong As String
    Private SoHD As String
    Private NgayNhap As String
    Private NgayBan As String
    Private NgayHH As String

    Private GiaNhap As Double
    Private Baohanh As Boolean
    Private Ngaykho As DateTime
    Private ngaybanhh As DateTime
    Private NgayHienTai As DateTime
    Private NgayBH As DateTime

    ''' <summary>
    ''' With Just My Code enabled, the debugger steps over this constructor, including the handler
    ''' wiring.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        ' Handlers must be attached after InitializeComponent, because the controls are Nothing
        ' until it runs; moving these lines above it would throw a NullReferenceException.
        AddHandler Me.FormClosing, AddressOf WarrantyEntryForm_FormClosing
        AddHandler Me.Load, AddressOf WarrantyEntryForm_Load
        ' AddHandler does not check for duplicates, so attaching the same handler again would run
        ' it twice for each event.
        AddHandler EntryDateEdit.EditValueChanged, AddressOf EntryDateEdit_EditValueChanged
        AddHandler EntryDateEdit.KeyDown, AddressOf EntryDateEdit_KeyDown
        AddHandler NextItemButton.Click, AddressOf NextItemButton_Click
        AddHandler SaveButton.Click, AddressOf SaveButton_Click
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
        AddHandler WarrantyGrid.KeyDown, AddressOf WarrantyGrid_KeyDown
        AddHandler CatalogCodeLookup.KeyDown, AddressOf CatalogCodeLookup_KeyDown
        AddHandler BranchCodeLookup.KeyDown, AddressOf BranchCodeLookup_KeyDown
        AddHandler OpeningStockEdit.EditValueChanged, AddressOf OpeningStockEdit_EditValueChanged
        AddHandler OpeningStockEdit.KeyDown, AddressOf OpeningStockEdit_KeyDown
        AddHandler AccountCodeLookup.KeyDown, AddressOf AccountCodeLookup_KeyDown
        AddHandler ExportDateEdit.EditValueChanged, AddressOf ExportDateEdit_EditValueChanged
        AddHandler ExportDateEdit.KeyDown, AddressOf ExportDateEdit_KeyDown
        AddHandler WarrantyExpiryEdit.KeyDown, AddressOf WarrantyExpiryEdit_KeyDown
        AddHandler SaleDateEdit.KeyDown, AddressOf SaleDateEdit_KeyDown
        AddHandler InvoiceNumberEdit.KeyDown, AddressOf InvoiceNumberEdit_KeyDown
        AddHandler InvoiceNumberEdit.EditValueChanged, AddressOf InvoiceNumberEdit_EditValueChanged
        AddHandler AddItemCodeButton.Click, AddressOf AddItemCodeButton_Click
        AddHandler ImeiEdit.KeyDown, AddressOf ImeiEdit_KeyDown
        AddHandler ImeiEdit.EditValueChanged, AddressOf ImeiEdit_EditValueChanged
        AddHandler CustomerCodeLookup.KeyDown, AddressOf CustomerCodeLookup_KeyDown
        AddHandler WarrantyContentMemo.KeyDown, AddressOf WarrantyContentMemo_KeyDown
        AddHandler NoteEdit.KeyDown, AddressOf NoteEdit_KeyDown
    End Sub

End Class
