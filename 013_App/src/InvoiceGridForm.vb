Imports System.Data.SqlClient
Public NotInheritable Class InvoiceGridForm

    Private ConnectionString As SqlConnection
    Private DataAdapter1 As SqlDataAdapter
    Private DataTable1 As DataTable
    Private StrSQL As String
    Private StrSQL1 As String

    Public Sub New()
        InitializeComponent()
        ' This is attached after InitializeComponent creates InvoiceGrid; run earlier, AddHandler
        ' would throw NullReferenceException.
        AddHandler InvoiceGrid.KeyDown, AddressOf InvoiceGrid_KeyDown
    End Sub

End Class
