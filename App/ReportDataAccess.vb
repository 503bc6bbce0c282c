''' <summary>
''' Holds private fields for connection settings, SQL text, data adapters, data tables, counters and
''' a progress bar reference. The only shown behavior is the constructor, which gives strThang an
''' initial value.
''' </summary>
Public NotInheritable Class ReportDataAccess
    Private objconTrieuDung As System.Data.SqlClient.SqlConnection
    Private server As String
    Private database As String
    Private uid As String
    Private pwd As String

    Private conKetNoi As String
    Private cauTruyVan As String
    Private cauTruyVan_Hynh As String
    Private sqRow As Integer
    Private sqlCol As Integer
    Private NoiLuuVetNu As Integer
    Private html1 As Integer
    Private sqlCommand As System.Data.SqlClient.SqlCommand
    Private sqlAdapter_Model As System.Data.SqlClient.SqlDataAdapter
    Private sqladapter_Hynh As SqlClient.SqlDataAdapter
    Private sqlAdapter_Category As SqlClient.SqlDataAdapter
    Private sqladapter_Production As SqlClient.SqlDataAdapter
    Private masterTable As DataTable
    Private dtshynh As DataTable
    Private dts As DataTable
    Private dtd As DataTable
    Private dttm As DataTable
    Private dtt04 As DataTable
    Private dtcl As DataTable
    Private dthk As DataTable
    Private dtrl As DataTable
    Private NoiLuuVetKin As Integer
    Private NoiRim As Integer
    Private soLuong As Integer
    Private Prg As DevExpress.XtraEditors.ProgressBarControl
    Private strThang As String
    Private isLoadList As Boolean
    Private isDragDrop As Boolean

    ''' <summary>
    ''' strThang starts as an empty string rather than Nothing, so string operations on it before
    ''' any assignment do not meet a null reference.
    ''' </summary>
    Public Sub New()
        strThang = ""
    End Sub
End Class
