Imports System.Data.SqlClient
Public NotInheritable Class ReceiptGridForm

    'variable for form
    Dim ConnectionString As SqlConnection
    Dim DataAdapter1 As SqlDataAdapter
    Dim DataTable1 As DataTable
    Dim SelectCommand1 As SqlCommand
    Dim StrSQL As String

    Public Sub New()
        InitializeComponent()
        ' This is attached after InitializeComponent creates ReceiptGrid; run earlier, AddHandler
        ' would throw NullReferenceException.
        AddHandler ReceiptGrid.KeyDown, AddressOf ReceiptGrid_KeyDown
    End Sub

End Class
