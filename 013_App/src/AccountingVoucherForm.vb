Imports System.Data.OleDb
Imports System.Data.Sql
Imports System.Data.sqlclient
Imports DevExpress
Imports DevExpress.XtraEditors.Repository
Public NotInheritable Partial Class AccountingVoucherForm

    Private sSql As String
    Private sSql1 As String
    Private dtChung, dtCot As String

    Private header_text As String

    Private manhinh, ngonngu As String
    Private print_Header, ten_bang, ten_bang1 As String
    Private so_ct1, so_ct2, kieu_ct, ma_ct1, ma_ct2, so_hoadon, serial_hd As String
    Private manhom_hang, manhanvien, makhoasx, malo_sx, nguoigiao, lenhsx, ngay_dh As String
    Private ma_kh, ma_dtgt, ma_dtpn_no, ma_dtpn_co, tk_no, tk_co, dien_giai As String
    Private ngay_ct As DateTime

    Private da As SqlDataAdapter
    ''' <summary>
    ''' dt is the only table created up front; dtData, dtHeader, dtColumns, dtDetail and dtPrint
    ''' stay Nothing until assigned.
    ''' </summary>
    Private dt As New DataTable
    Private cn As SqlConnection
    Private iRow, iCol, iRowCount, iColCount, iStart, iEnd As Integer
    Private cmd As SqlCommand
    Private dtData, dtHeader, dtColumns, dtDetail As DataTable
    Private columnList As List(Of String)
    Private tyGia, tongTien As Double
    ''' <summary>
    ''' Until assigned, these flags are False, and ngay_ct holds DateTime.MinValue.
    ''' </summary>
    Private isLoaded, isEdited, isNew As Boolean
    Private dtPrint As DataTable
    Private currentRow As DataRow
    Public IsDiscountEnabled As Boolean
    Public IsPrintEnabled As Boolean
    Public DefaultVoucherCode As String
    Private ma_ngonngu, ten_form As String

    ''' <summary>
    ''' Controls exist only after InitializeComponent, so every AddHandler must follow it; moved
    ''' above, it would throw NullReferenceException. Each handler is attached once per instance, so
    ''' a Handles clause on the same event would make it run twice.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        AddHandler Me.KeyDown, AddressOf AccountingVoucherForm_KeyDown
        AddHandler Me.Load, AddressOf AccountingVoucherForm_Load
        AddHandler ViewOtherVoucherButton.Click, AddressOf ViewOtherVoucherButton_Click
        AddHandler DiscountButton.Click, AddressOf DiscountButton_Click
        AddHandler UpdateBatchButton.Click, AddressOf UpdateBatchButton_Click
        AddHandler ToBravaliaButton.Click, AddressOf ToBravaliaButton_Click
        AddHandler CloseWindowButton.Click, AddressOf CloseWindowButton_Click
        AddHandler ChooseColumnsButton.Click, AddressOf ChooseColumnsButton_Click
        AddHandler ExportButton.Click, AddressOf ExportButton_Click
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
        AddHandler PrintAlwaysButton.Click, AddressOf PrintAlwaysButton_Click
        AddHandler PrintPreviewButton.Click, AddressOf PrintPreviewButton_Click
        AddHandler MaxColumnButton.Click, AddressOf MaxColumnButton_Click
        AddHandler ClearRowsButton.Click, AddressOf ClearRowsButton_Click
        AddHandler SaveButton.Click, AddressOf SaveButton_Click
        AddHandler ShowAllColumnsButton.Click, AddressOf ShowAllColumnsButton_Click
        AddHandler AddNewRowButton.Click, AddressOf AddNewRowButton_Click
        AddHandler LedgerGrid.KeyDown, AddressOf LedgerGrid_KeyDown
    End Sub
End Class
