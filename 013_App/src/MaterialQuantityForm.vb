Imports System.Data.SqlClient
''' <summary>
''' Joins the designer partial class, which declares the controls and the Dispose override.
''' </summary>
Public NotInheritable Class MaterialQuantityForm
    Inherits DevExpress.XtraEditors.XtraForm
#Region "Khai bao bien - bang tu"
    Dim connect As SqlConnection
    Dim com As SqlDataAdapter
    Dim dtb As DataTable
    Dim dtcbo_Matk As DataTable
    Dim Row_Selected As Integer
    Dim lngMa1 As Integer
    Dim strSql As String
    Dim code_Dg, name_dg, code_3, name_3 As String
    Dim ma_lenhsx, ma_bophan As String
    Dim Luongnguyenlieu As Double
#End Region
End Class
