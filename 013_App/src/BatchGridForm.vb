Imports System.Data.SqlClient
Public NotInheritable Class BatchGridForm
#Region "VAR"

    Dim dt_truyxuat As DataTable
    Dim A1 As SqlDataAdapter
    Dim Cnn As SqlConnection

#End Region

    Public Sub New()
        InitializeComponent()
        ' This comes after InitializeComponent, since BatchGrid is Nothing before it runs.
        AddHandler BatchGrid.KeyDown, AddressOf BatchGrid_KeyDown
    End Sub

End Class
