Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports DevExpress.XtraEditors
''' <summary>
''' The designer half supplies the XtraForm base, grid and disposal.
''' </summary>
Public NotInheritable Class StockGroupForm
    Private sqlketnoi As SqlConnection
    Private da As SqlDataAdapter
    Private dt As DataTable
End Class
