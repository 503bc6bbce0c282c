Imports System.Data.SqlClient
Public NotInheritable Class ProductNormForm2
    Dim sqlConn As New SqlConnection
    Dim dtb As DataTable
    Dim dt3 As DataTable
    Dim com As SqlDataAdapter
    Dim code_xno, code_1nguyenlieu, code_1sp As String
    Dim dinhmuc_1_sp As Double

    ''' <summary>
    ''' Must run first; the designer-declared controls stay Nothing until this creates them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
