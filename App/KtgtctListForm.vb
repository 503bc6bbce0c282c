Imports System.Data.SqlClient
Public Class KtgtctListForm
    Dim Sqlconnect As SqlConnection
    Dim Dataadapter As SqlDataAdapter
    Dim Datatable As DataTable

    ''' <summary>
    ''' InitializeComponent creates the grid and its view, so it must run before loading rows.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>The projects (Ct.ma_vv) of the working year with their costs: materials (621), labour (622), overheads (627) and the total.</summary>
    Private Sub KtgtctListForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Sqlconnect = NewConnection()
        Dataadapter = New SqlDataAdapter("SELECT ma_vv, SUM(CASE WHEN tk_no LIKE '621%' THEN so_tien ELSE 0 END) AS Cp_nvl, SUM(CASE WHEN tk_no LIKE '622%' THEN so_tien ELSE 0 END) AS Cp_nc," &
            " SUM(CASE WHEN tk_no LIKE '627%' THEN so_tien ELSE 0 END) AS Cp_sxc, SUM(so_tien) AS Tong FROM Ct WHERE ma_vv <> '' AND (tk_no LIKE '621%' OR tk_no LIKE '622%' OR tk_no LIKE '627%')" &
            " AND YEAR(ngay_ct) = @p0 GROUP BY ma_vv ORDER BY ma_vv", Sqlconnect)
        Dataadapter.SelectCommand.Parameters.AddWithValue("@p0", G.Von_bang_ngay.Year)
        Datatable = New DataTable
        Dataadapter.Fill(Datatable)
        Grid_Ktgtct.DataSource = Datatable
        AccGridColumns(Grid_Ktgtct_View, {"ma_vv|Công trình|100", "Cp_nvl|CP nguyên vật liệu|120", "Cp_nc|CP nhân công|120", "Cp_sxc|CP sản xuất chung|120", "Tong|Tổng giá thành|120"})
    End Sub

    Private Sub KtgtctListForm_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles MyBase.FormClosed
        If Sqlconnect IsNot Nothing Then Sqlconnect.Dispose()
    End Sub

    Private Sub KtgtctListForm_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then Close()
    End Sub
End Class
