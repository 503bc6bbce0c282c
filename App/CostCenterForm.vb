Imports System.Data.SqlClient
Imports System.Windows.Forms
''' <summary>
''' The designer half supplies the XtraForm base, grid and disposal.
''' </summary>
Public NotInheritable Class CostCenterForm
    Private dt As DataTable
    Private sqlketnoi As SqlConnection
    Private da As SqlDataAdapter
    Private strma As String

    ''' <summary>The catalog (Khoan_muc_cp) in the grid: a new row adds, a cell edited changes, Delete removes.</summary>
    Private Sub CostCenterForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        dt = CatTable(sqlketnoi, da, "SELECT Ma_kmcp, Ten_kmcp FROM Khoan_muc_cp ORDER BY Ma_kmcp")
        CatGrid(GridControl, dt, "Ma_kmcp|Mã khoản mục", "Ten_kmcp|Tên khoản mục chi phí")
    End Sub

    ''' <summary>The changes are saved as the form closes; an empty or repeated code keeps it open.</summary>
    Private Sub CostCenterForm_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles MyBase.FormClosing
        CatEndEdit(GridControl)
        If dt IsNot Nothing AndAlso Not CatSave(da, dt, "Ma_kmcp") Then e.Cancel = True
    End Sub

    Private Sub GridView_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles GridView.KeyDown
        If e.KeyCode = Keys.Escape Then Close()
        If e.KeyCode <> Keys.Delete OrElse GridView.FocusedRowHandle < 0 Then Return
        strma = Convert.ToString(GridView.GetFocusedRowCellValue("Ma_kmcp"))
        If MsgBox("Xóa " & strma & "?", MsgBoxStyle.OkCancel Or MsgBoxStyle.Question) = MsgBoxResult.Ok Then GridView.DeleteSelectedRows()
    End Sub
End Class
