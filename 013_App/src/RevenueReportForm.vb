Imports System.Data.SqlClient
Imports Microsoft.Office.Interop
''' <summary>
''' Merges with the designer-generated partial class, which declares the controls and Dispose.
''' </summary>
Public Class RevenueReportForm

    Dim Cnn As SqlConnection
    Private CMD As SqlCommand
    ''' <summary>
    ''' Excel interop objects for the spreadsheet export.
    ''' </summary>
    Private xls As Excel.Application
    Private wb As Excel.Workbook
    Private sh As Excel.Worksheet
    ''' <summary>
    ''' One As clause types every name in the list, so all four are String.
    ''' </summary>
    Dim sDS_TK_DOANH_THU, NgayCt, NgayCt1, NgayCt2 As String
    Dim Mau_In, ReportType As String
    Dim tu_ngay_nx, den_ngay_nx, ngay_in As Date
    Dim ConfigPeriod, Period, PrevPeriod As String
    Dim StKH_Begin, StKH_End As String
    Dim CurFmt, CurDecimals As String
    Dim sReport_Name, LgCah, couter As String
    Dim so_hopdong_us, makh_us, ma_vung_us, nv_ban_us, ma_nt_us, ma_nhom_hh_us, ma_nhom_NH, check_nhom_NH As String
    Dim TU_NGAY, DEN_NGAY, THANG, ma_ct As String
    Dim dstkno, dstkdoanhthu, ma_tiep_thi As String
    '---------------------------------------
    Dim count As Integer
    Dim m_Report_name As List(Of String)
    Dim m_Report_title As List(Of String)
    Dim dic_salf As List(Of Integer)
    '---------------------------------
End Class
