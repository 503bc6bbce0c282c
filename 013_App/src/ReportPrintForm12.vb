Imports DataTable = System.Data.DataTable
Imports Microsoft.Office.Interop
Imports System.Data.SqlClient
Imports System.Math

''' <summary>
''' The controls are declared in the designer half; this half holds the report settings plus the
''' Excel and SQL objects.
''' </summary>
Public NotInheritable Class ReportPrintForm12
    Private mv_TenKhoHang As String
    Private mv_MaKhoHang As String
    Private mv_TenKhoHang_Cu As String
    Private mv_ChonCacKyTu As String
    Private mv_LoaiTien As String
    Private mv_NgoaiTe As String
    Private mv_So_The_Tien_To_Tu_Ngay_Den_Ngay As String
    Private mv_DenNgay As String
    Private mv_TuNgay As String
    Private mv_Model As String
    Private mv_ListMadia As String
    Private mv_TenNhomVatTu As String
    Private mv_Manhom As String

    Private mv_DauKy As Date
    Private mv_CuoiKy As Date
    Private mv_NgayLamViec As Date

    Private mv_MaDTPN As String
    Private mv_Matk_th As String
    Private mv_KyHieu_SXE As String
    Private mv_DsTaiKhoan_In As String

    Private mv_Tu_So_Ky_Tu As Integer
    Private mv_Den_So_Ky_Tu As Integer
    Private mv_So_Dong_Trong_So_Chi_Tiet As Integer
    Private mv_So_Dong_Trong_So_Tong_Hop As Integer
    ' Khai bao bien 
    Dim m_ExcelApp As Excel.Application
    Dim mv_Duong_Dan_Template As String
    Dim mv_Template As String
    Dim m_ExcelBook As Excel.Workbook
    Dim mw_Sheet_Data As Excel.Worksheet
    Dim mw_Sheet_Temp As Excel.Worksheet
    Dim m_Sheet_Temp_1 As Excel.Worksheet
    Dim m_Connect As SqlClient.SqlConnection
    Dim m_Command As SqlClient.SqlCommand

    ''' <summary>
    ''' InitializeComponent must come first because the controls are Nothing until it creates them,
    ''' and AddHandler on them would throw.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        ' Handlers are attached here rather than with Handles clauses, so adding Handles for these
        ' events too would make each one run twice.
        AddHandler MadmLookUp.KeyDown, AddressOf MadmLookUp_KeyDown
        AddHandler PrintByListCheck.CheckedChanged, AddressOf PrintByListCheck_CheckedChanged
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
        AddHandler PrintButton.Click, AddressOf PrintButton_Click
        AddHandler MonthComboBox.SelectedIndexChanged, AddressOf MonthComboBox_SelectedIndexChanged
        AddHandler Prg.Enter, AddressOf Prg_Enter
    End Sub
End Class
