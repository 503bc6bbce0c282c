#Region "Imports"

Imports System.Data.SqlClient
Imports Microsoft.Office.Interop

#End Region

Partial Public Class ReportPrintForm14

    Dim cnnstr As SqlConnection
    Dim cmd As SqlCommand
    Dim Sql, Sqlstring, MaCty, Madvcs, _soct_tu, _soct_den, Namhd, Thang As String
    ''' <summary>
    ''' These Date fields hold Date.MinValue, not Nothing, until assigned.
    ''' </summary>
    Dim _ngayct, Tu_ngay, Den_ngay As Date
    ''' <summary>
    ''' An assigned instance is Excel running in its own process.
    ''' </summary>
    Dim _app As Excel.Application
    Private strTenCty, strDiaChi, strDienThoai, strSoFax As String
    Dim Fs, FName, St As String
    Dim NamSua, LoaiKho As String
    Dim Diachi, madvcs_str, KytuNgay As String
    Dim RowIndex As Integer

End Class
