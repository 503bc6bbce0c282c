Imports System.Data.SqlClient
Imports Microsoft.Office.Interop
Imports Infragistics.Win.UltraWinGrid
''' <summary>
''' Designer half of this partial class declares the controls and Dispose; this half holds the
''' form-level report state.
''' </summary>
Public NotInheritable Class SalesReportForm3
    Dim cnnExcel As SqlConnection
    Dim cmdExcel As SqlCommand
    Dim xlapp As Excel.Application
    Dim xlworkbooks As Excel.Workbook
    Dim xlsheet As Excel.Worksheet
    Dim Ngay_ht As String
    Dim so_ct0 As String
    Dim so_ct0_unicode As String
    Dim so_ct As String
    Dim so_ct_unicode As String
    Dim t_tien_nt As String
    ''' <summary>
    ''' Value-type fields hold DateTime.MinValue until assigned, never Nothing, so a null check
    ''' cannot detect an unset date.
    ''' </summary>
    Dim ngay_in As DateTime
    Dim Ngay_ct1 As DateTime
    Dim Ngay_ct2 As DateTime
    Dim so_ct_tu As String
    Dim so_ct_den As String
    Dim phai_thu As String
    Dim t_tt_nt As String
    Dim STT_HD As Integer
    Dim Ma_Cty As String
    Dim Ma_Nvien As String
    Dim Dien_giai As String
    Dim Dien_giai_unicode As String
    Dim Ma_Vc As String

    Dim arrFieldHd As List(Of String)
    Dim arrFieldNotSum As List(Of String)
    Dim arrPostSum As List(Of Integer)
End Class
