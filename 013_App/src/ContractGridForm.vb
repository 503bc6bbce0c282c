Imports System.Data.SqlClient
Public NotInheritable Class ContractGridForm

    Dim ConnectionString As SqlConnection
    Dim DataAdapter1 As SqlDataAdapter
    Dim DataTable1 As DataTable
    Dim SelectCommand1 As SqlCommand
    Dim StrSQL As String

    Public Sub New()
        InitializeComponent()
        ' This is attached after InitializeComponent creates ContractGrid; run earlier, AddHandler
        ' would throw NullReferenceException.
        AddHandler ContractGrid.KeyDown, AddressOf ContractGrid_KeyDown
    End Sub

End Class
