Imports System.Data.SqlClient
Imports System.Windows.Forms
''' <summary>
''' The designer half supplies the XtraForm base, grid and disposal.
''' </summary>
Public NotInheritable Class ProductGroupForm
    Private dt As DataTable
    Private sqlketnoi As SqlConnection
    Private da As SqlDataAdapter
    Private strma As String

End Class
