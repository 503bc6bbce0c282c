Partial Public NotInheritable Class AllocationProcessForm2
    ''' <summary>
    ''' Form Dispose releases only designer components, not this connection or command.
    ''' </summary>
    Private sqlConnection As SqlClient.SqlConnection
    Private sqlCommand As SqlClient.SqlCommand

    Public Sub New()
        InitializeComponent()
    End Sub
End Class
