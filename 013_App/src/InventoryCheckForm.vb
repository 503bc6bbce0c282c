Imports System.Data.SqlClient
Imports System.Windows.Forms

''' <summary>
''' The designer half supplies the XtraForm base, grid and disposal.
''' </summary>
Public NotInheritable Class InventoryCheckForm
    Private sqlketnoi As SqlConnection
    Private da As SqlDataAdapter
    Private dt As DataTable
    Private strma As String
    Private Sub FrmKhuonvithoitian_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles MyBase.FormClosed

    End Sub

End Class
