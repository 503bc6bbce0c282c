Imports System.Data
Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils
Imports System.Data.SqlClient

Public Class VoucherListForm
    Dim L_ChungTu_Connect As SqlConnection
    Dim L_ChungTu_Adapter As SqlDataAdapter
    Dim L_ChungTu_Data As DataTable
    Dim ssql As String
    ''' <summary>
    ''' Class-level Dim means private, so only ResultTable is visible outside the form.
    ''' </summary>
    Public ResultTable As DataTable
    Dim da As SqlDataAdapter


End Class
