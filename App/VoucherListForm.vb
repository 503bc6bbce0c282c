' Shows the voucher lines (Ct rows) dated in the month of G.Von_bang_ngay in a grid and writes
' back only their edited descriptions. Load builds one adapter whose select takes the month's
' first day and the next month's first day, and whose update writes dien_giai by Id. The same
' table is also exposed as ResultTable. Save commits open grid edits, undoes those in months
' MonthLocked reports, then sends the rest. The connection is disposed when the form closes.
Imports System.Data
Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils
Imports System.Data.SqlClient

Public Class VoucherListForm
    Dim L_ChungTu_Connect As SqlConnection
    Dim L_ChungTu_Adapter As SqlDataAdapter
    Dim L_ChungTu_Data As DataTable
    Dim ssql As String
    Public ResultTable As DataTable
    Dim da As SqlDataAdapter



    ''' <summary>The working month's voucher lines; their descriptions may be edited.</summary>
    Private Sub VoucherListForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        ' Half-open range: a working date of 15 March yields 1 March up to, but not including, 1
        ' April.
        Dim d1 = New Date(G.Von_bang_ngay.Year, G.Von_bang_ngay.Month, 1)
        ssql = "SELECT Id, ma_ct, so_ct, ngay_ct, dien_giai, tk_no, tk_co, so_tien FROM Ct WHERE ngay_ct >= @p0 AND ngay_ct < @p1 ORDER BY ngay_ct, so_ct"
        L_ChungTu_Connect = NewConnection()
        L_ChungTu_Adapter = New SqlDataAdapter(ssql, L_ChungTu_Connect)
        L_ChungTu_Adapter.SelectCommand.Parameters.AddWithValue("@p0", d1) : L_ChungTu_Adapter.SelectCommand.Parameters.AddWithValue("@p1", d1.AddMonths(1))
        ' Only dien_giai is written, so edits to any other grid column never reach the database.
        L_ChungTu_Adapter.UpdateCommand = New SqlCommand("UPDATE Ct SET dien_giai = @dien_giai WHERE Id = @Id", L_ChungTu_Connect)
        L_ChungTu_Adapter.UpdateCommand.Parameters.Add("@dien_giai", SqlDbType.NVarChar, 255, "dien_giai") : L_ChungTu_Adapter.UpdateCommand.Parameters.Add("@Id", SqlDbType.Int, 0, "Id")
        L_ChungTu_Data = New DataTable("Ct")
        L_ChungTu_Adapter.Fill(L_ChungTu_Data)
        ' This is the same DataTable instance, so callers see the edits and rejections made here.
        ResultTable = L_ChungTu_Data
        VoucherGrid.DataSource = L_ChungTu_Data
    End Sub

    ''' <summary>Writes the descriptions edited; a line of a month locked for the user is refused and left as it was.</summary>
    Private Sub SaveButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SaveButton.Click
        ' Ends any edit still open so its value counts as a row change.
        VoucherGrid.EndEdit()
        For i = 0 To VoucherGridView.RowCount - 1
            VoucherGridView.GetDataRow(i).EndEdit()
        Next
        Dim changed = L_ChungTu_Data.Select("", "", DataViewRowState.ModifiedCurrent)
        ' ToList fixes the list before RejectChanges alters row states.
        Dim locked = changed.Where(Function(r) MonthLocked(CDate(r("ngay_ct")))).ToList()
        For Each r In locked
            ' The row returns to its loaded values and Unchanged state, so Update skips it.
            r.RejectChanges()
        Next
        If locked.Count > 0 Then MsgBox("Tháng đã khóa, không sửa được chứng từ " & String.Join(", ", locked.Select(Function(r) CStr(r("so_ct")))), MsgBoxStyle.Exclamation)
        ' On success the rows are accepted, so a second save sends nothing again.
        L_ChungTu_Adapter.Update(L_ChungTu_Data)
    End Sub

    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ExitButton.Click
        Close()
    End Sub

    Private Sub VoucherListForm_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        L_ChungTu_Connect.Dispose()
    End Sub
End Class
