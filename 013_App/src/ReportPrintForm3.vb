#Region "Imports"
Imports System.Data.SqlClient
Imports Excel = Microsoft.Office.Interop.Excel
#End Region

''' <summary>
''' This part merges with the designer part, so the class is sealed and inherits XtraForm even
''' though this declaration names neither.
''' </summary>
Public Class ReportPrintForm3

#Region "Khai bao bien rieng"
    Dim CONNECTION As SqlConnection
    Dim COMMAND As SqlCommand

    Dim m_ngonngu As String
    Dim m_dvt_s1 As String
    Dim m_dvt_s2 As String
    Dim m_dvt_s3 As String
    Dim m_dvt_s4 As String
    Dim m_tu_ngay As String
    Dim m_den_ngay As String
    Dim m_name_bc As String
    Dim m_loai_bc As String
    Dim m_ma_ct As String

    Dim m_tu_ngay_dt As Date
    Dim m_den_ngay_dt As Date
    Dim m_ngay_lct_dt As Date

    ''' <summary>
    ''' Holds a COM reference to Excel through Interop; the Excel process can stay running while
    ''' this reference is held.
    ''' </summary>
    Private exApp As Excel.Application

    Dim m_dtpn_in As String
    Dim m_List_Dtpn As String

    Dim m_chi_tiet_dtpn As String
    Dim m_co_dtpn_cho_phep As String
    Dim m_chi_ma_ngt_ps As String
    Dim m_chi_ps_no As String
    Dim m_trang_thai As String
    Dim m_matk As String

    Dim m_so_ct_base As String
    Dim m_bt_gop_bravalia As String

    Dim m_dong_bat_dau As Integer
    Dim m_cot_bat_dau As Integer
    Dim m_cot_tinh_gia_von As Integer
    Dim m_chi_in_ps_no_cua_ma_ngt_co_dtpn_cho_phep As Boolean
    Dim m_co_tong_hop As Boolean

#End Region

End Class
