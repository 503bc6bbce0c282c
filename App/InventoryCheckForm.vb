Imports System.Data.SqlClient
Imports System.Windows.Forms

''' <summary>
''' The designer half supplies the XtraForm base, grid and disposal.
''' </summary>
Public NotInheritable Class InventoryCheckForm
    Private sqlketnoi As SqlConnection
    Private da As SqlDataAdapter
    Private dt As DataTable
    Private strma As String
    ''' <summary>
    ''' The stock count: each item of each warehouse that the vouchers name, its book quantity up to the working date
    ''' (brought up to date as the form opens) and the quantity counted, typed in the grid; the difference beside it.
    ''' </summary>
    Private Sub InventoryCheckForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        AccExec("INSERT INTO Kiem_ke (Ma_kho, Ma_vt) SELECT DISTINCT s.ma_kho, s.ma_vt FROM v_so_cai s WHERE s.Tk LIKE '15%' AND s.ma_vt <> '' AND s.ma_kho <> '' " &
            "AND NOT EXISTS (SELECT 1 FROM Kiem_ke k WHERE k.Ma_kho = s.ma_kho AND k.Ma_vt = s.ma_vt)")
        AccExec("UPDATE Kiem_ke SET Sl_so_sach = (SELECT ISNULL(SUM(s.Sl_no - s.Sl_co), 0) FROM v_so_cai s WHERE s.Tk LIKE '15%' AND s.ma_kho = Kiem_ke.Ma_kho AND s.ma_vt = Kiem_ke.Ma_vt AND s.ngay_ct <= @p0)", G.Von_bang_ngay)
        sqlketnoi = NewConnection()
        da = New SqlDataAdapter("SELECT Ma_kho, Ma_vt, Sl_so_sach, Sl_thuc_te FROM Kiem_ke ORDER BY Ma_kho, Ma_vt", sqlketnoi)
        Call New SqlCommandBuilder(da).GetUpdateCommand()
        dt = New DataTable
        da.Fill(dt)
        dt.Columns("Sl_so_sach").ReadOnly = True
        dt.Columns.Add("Chenh_lech", GetType(Decimal), "ISNULL(Sl_thuc_te, Sl_so_sach) - Sl_so_sach")
        GridControl.DataSource = dt
        AccGridColumns(GridView, {"Ma_kho|Kho|", "Ma_vt|Vật tư|", "Sl_so_sach|Sổ sách|", "Sl_thuc_te|Thực tế|", "Chenh_lech|Chênh lệch|"})
    End Sub

    ''' <summary>The counted quantities (the row being typed in too) are saved as the form closes.</summary>
    Private Sub FrmKhuonvithoitian_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles MyBase.FormClosed
        If da Is Nothing Then Return
        For Each r As DataRow In dt.Rows : r.EndEdit() : Next
        da.Update(dt)
        sqlketnoi.Dispose()
    End Sub

End Class
