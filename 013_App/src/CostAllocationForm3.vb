Imports System.Data.DataSet
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
''' <summary>
''' Working data only; controls and Dispose live in the designer half.
''' </summary>
Public Class CostAllocationForm3
    Dim Strkythuatsc_line As String
    Dim v_Strma_vt As String
    Dim m_Strthang As String
    Dim m_Strnam As String
    Dim m_Strmact As String

    Dim data_adapter As SqlDataAdapter
    Dim data_adapter1 As SqlDataAdapter


    ''' <summary>
    ''' Declared without New, so it is Nothing until assigned.
    ''' </summary>
    Dim cnmaster As SqlConnection
    Dim dt_opbc As DataTable
    Dim dt_opbc_tontg As DataTable
    Dim comm As SqlCommand
    Dim commbd As SqlCommandBuilder
    Dim m_tongsc As Double
    Dim m_Thangmua As Integer
    Dim m_Namkh As Integer
    Dim dtlst_PB_CT_View As DataView
    Dim dtcphi_View As DataView
    Dim m_TLCK As Double
End Class
