Imports System.Data.SqlClient
Partial NotInheritable Class TaxDeclarationPrintForm

    Private cnHT_KK As SqlConnection
    Private cmHT_KK As SqlCommand
    Private v_New_ID As String
    Private gv_ID_TinhGia As String, gv_BangTinhGia As String
    Private gv_FromD As Date, gv_ToD As Date, gv_RepD As Date
    Private gv_DBName As String, gv_TblName As String, gv_GroupName As String
    Private gv_Where As String, gv_Order As String, gv_Mau_Ngay_Son As String
    Private gv_Print_ID As String, gv_Print_ID2 As String, gv_Print_ID3 As String
    Private gv_TygiaHT As Boolean, gv_LoaiTien As Boolean
    Private dt_LoaiTien As DataTable
    Private vlpd_CapNhatHTKK As Integer
    Private vlpd_InLuyKe As Integer
    ''' <summary>
    ''' Nothing until assigned elsewhere, because the constructor creates no list.
    ''' </summary>
    Private ArraysTbl As List(Of DataTable)

    ''' <summary>
    ''' The debugger steps over this constructor by default, so stepping through it lands in the
    ''' wired handlers rather than here.
    ''' </summary>
    <DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        ' InitializeComponent must run first because it creates the controls, and AddHandler on a
        ' control that is still Nothing throws.
        AddHandler PrintDateEdit.KeyDown, AddressOf PrintDateEdit_KeyDown
        AddHandler ToDateEdit.KeyDown, AddressOf ToDateEdit_KeyDown
        AddHandler MonthComboBox.SelectedIndexChanged, AddressOf MonthComboBox_SelectedIndexChanged
        AddHandler MonthComboBox.KeyDown, AddressOf MonthComboBox_KeyDown
        AddHandler FromDateEdit.KeyDown, AddressOf FromDateEdit_KeyDown
        AddHandler Cmd_Thoat.Click, AddressOf Cmd_Thoat_Click
        AddHandler PrintButton.Click, AddressOf PrintButton_Click
        ' Each handler is attached exactly once here, so also adding a Handles clause for the same
        ' event would run it twice.
        AddHandler Me.FormClosing, AddressOf TaxDeclarationPrintForm_FormClosing
        AddHandler Me.Load, AddressOf TaxDeclarationPrintForm_Load
    End Sub

End Class
