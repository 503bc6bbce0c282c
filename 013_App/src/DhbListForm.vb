Imports System.Data.SqlClient
Public Class DhbListForm
    Dim Sqlconnect As SqlConnection
    Dim Sqlcommand As SqlCommand
    Dim Dataadapter As SqlDataAdapter
    Dim Datatable As DataTable

    ''' <summary>
    ''' InitializeComponent creates the grid and its view, so it must run before loading rows.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
