Imports System.Data.SqlClient
Public NotInheritable Class ItemDetailForm

    Private StrSQL As String
    Dim DataTable1 As DataTable
    Dim DataAdapter1 As SqlDataAdapter
    Dim ConnectionString As SqlConnection

    Public Sub New()
        InitializeComponent()
        ' This must follow InitializeComponent, because ItemGrid does not exist before that call.
        AddHandler ItemGrid.KeyDown, AddressOf ItemGrid_KeyDown
    End Sub

End Class
