Imports System.Data.SqlClient
Public Class CtuPcTuListForm
    Dim Sqlconnect As SqlConnection
    Dim Dataadapter As SqlDataAdapter
    Dim Datatable As DataTable
    Dim Sqlcommand As SqlCommand

    ''' <summary>
    ''' InitializeComponent creates the grid and its view, so it must run before loading rows.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
