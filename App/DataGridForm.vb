Imports VB = Microsoft.VisualBasic

Imports System.Drawing.Printing
Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinGrid
''' <summary>
''' The grid control and its disposal are in the designer partial of this class.
''' </summary>
Public NotInheritable Class DataGridForm
    Dim cnr As SqlConnection
    Private data As SqlDataAdapter

    Dim da As System.Data.DataTable

    ''' <summary>The columns shown, as SourceListForm chose them ("*": all).</summary>
    Friend ColumnList As String = "*"

    ''' <summary>The rows of the table chosen in TableListForm (strActiveServerTable); none chosen leaves the grid empty.</summary>
    Private Sub DataGridForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        If ActiveTable() = "" Then Text = "Xem bảng dữ liệu: chọn bảng trong Danh sách bảng dữ liệu" : Return
        Text = "Xem bảng dữ liệu: " & ActiveTable()
        cnr = NewConnection()
        data = New SqlDataAdapter("SELECT " & ColumnList & " FROM [" & ActiveTable() & "]", cnr)
        da = New System.Data.DataTable(ActiveTable())
        data.Fill(da)
        cnr.Dispose()
        MainGrid.DataSource = da
    End Sub
End Class
