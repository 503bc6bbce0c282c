Imports System
Imports ADODB
Imports System.Data.SqlClient

Public NotInheritable Class ExpenseReportDialog

#Region " Khai Bao Bien "
    Dim strSQL As String
    Dim c_dt, vT1, vT2, vT3 As String
    Dim c_SGThang As String

    Dim dt_table As DataTable

    Dim CnnMaster As SqlClient.SqlConnection
    Dim Cmm As New SqlClient.SqlCommand

#End Region

    ''' <summary>
    ''' InitializeComponent must run first; until then every designer control is Nothing.
    ''' </summary>
    Sub New()

        ' Bu?c g?i này là c?n thi?t cho Windows Form Designer.
        InitializeComponent()
        ' Thêm b?t k? mã kh?i t?o nào sau l?i g?i InitializeComponent().

    End Sub

End Class
