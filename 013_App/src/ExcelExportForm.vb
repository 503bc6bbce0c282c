Imports System
Imports ADODB
Imports System.Data.SqlClient

''' <summary>
''' The controls and Dispose live in the designer half of this partial class.
''' </summary>
Public NotInheritable Class ExcelExportForm

#Region " Khai Bao Bien "

    Dim Cnn As SqlClient.SqlConnection
    Dim Cmm As SqlClient.SqlCommand

    ''' <summary>
    ''' Excel Interop needs Excel installed on the machine running this form.
    ''' </summary>
    Dim xls As Microsoft.Office.Interop.Excel.Application
    Dim exb As Microsoft.Office.Interop.Excel.Workbook
    Dim exs As Microsoft.Office.Interop.Excel.Worksheet

    Dim s_Ma_ct As String
    Dim loai_ct_kho As String
    Dim loai_mau As String
    Dim s_view_ChungTu As String
    Dim s_view_ct_mat_hang As String
    Dim Ma_Ct_View As String
    Dim s_sql As String
    Dim ma_loai_ct_huy As String
    Dim Ma_Ctct_View As String
    Dim loai_chiTiet As String
    Dim s_MH_Ma As String
    Dim s_MH_ten As String

#End Region

End Class
