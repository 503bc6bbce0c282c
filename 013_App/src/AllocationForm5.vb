Partial Public NotInheritable Class AllocationForm5
    ''' <summary>
    ''' Dispose here releases only the designer component list, not this connection or command.
    ''' </summary>
    Private sqlCommand As SqlClient.SqlCommand
    Private sqlConnection As SqlClient.SqlConnection
    Private dataAdapter1 As SqlClient.SqlDataAdapter
    Private dataAdapter2 As SqlClient.SqlDataAdapter
    Private dataAdapter3 As SqlClient.SqlDataAdapter
    Private table1 As DataTable
    Private table2 As DataTable
    Private table3 As DataTable
    Private table4 As DataTable
    Private table5 As DataTable
    Private table6 As DataTable

    Private parameter1 As String
    Private parameter2 As String
    Private parameter3 As String
    Private parameter4 As String
    Private parameter5 As String
    Private parameter6 As String
    Private parameter7 As String
    Private parameter8 As String
    ''' <summary>
    ''' Until assigned, these dates hold DateTime.MinValue and intValue holds zero.
    ''' </summary>
    Private dateValue1 As DateTime
    Private dateValue2 As DateTime
    Private intValue As Integer

    Public Sub New()
        InitializeComponent()
    End Sub
End Class
