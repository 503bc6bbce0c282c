Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' The designer half supplies the XtraForm base, grid and disposal.
''' </summary>
Public NotInheritable Class CommandListForm
    Private dt As DataTable
    Private da As SqlDataAdapter
    Private sqlketnoi As SqlConnection

End Class
