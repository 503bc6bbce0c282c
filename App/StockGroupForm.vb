Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports DevExpress.XtraEditors
''' <summary>
''' The designer half supplies the XtraForm base, grid and disposal.
''' </summary>
Public NotInheritable Class StockGroupForm
    Private sqlketnoi As SqlConnection
    Private da As SqlDataAdapter
    Private dt As DataTable

    ''' <summary>The catalog (bDanhMucMaKhoHang) in the grid: a new row adds, a cell edited changes, Delete removes.</summary>
    Private Sub StockGroupForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        dt = CatTable(sqlketnoi, da, "SELECT MK_Kho, Ten_Kho FROM bDanhMucMaKhoHang ORDER BY MK_Kho")
        CatGrid(GridControl, dt, "MK_Kho|Mã kho", "Ten_Kho|Tên kho")
    End Sub

    ''' <summary>The changes are saved as the form closes; an empty or repeated code keeps it open.</summary>
    Private Sub StockGroupForm_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles MyBase.FormClosing
        CatEndEdit(GridControl)
        If dt IsNot Nothing AndAlso Not CatSave(da, dt, "MK_Kho") Then e.Cancel = True
    End Sub

    Private Sub GridView_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles GridView.KeyDown
        If e.KeyCode = Keys.Escape Then Close()
        If e.KeyCode <> Keys.Delete OrElse GridView.FocusedRowHandle < 0 Then Return
        If MsgBox("Xóa " & Convert.ToString(GridView.GetFocusedRowCellValue("MK_Kho")) & "?", MsgBoxStyle.OkCancel Or MsgBoxStyle.Question) = MsgBoxResult.Ok Then GridView.DeleteSelectedRows()
    End Sub
End Class
