Option Explicit On

Imports System
Imports System.Data.Odbc
Imports System.Data.SqlClient

Public NotInheritable Class DataEditorForm
    Private SQLDataAdapter As System.Data.SqlClient.SqlDataAdapter
    Private table As New DataTable
    Private SqlConnection As SqlConnection
    Private SqlCommand As SqlCommand
    Private cmBuilder As New SqlCommandBuilder(SQLDataAdapter)
    ''' <summary>
    ''' InitializeComponent must run first, or the grid and buttons stay Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
