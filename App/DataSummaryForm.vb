Imports System.Data.SqlClient
Imports DevExpress.XtraPivotGrid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports ADODB

Public NotInheritable Class DataSummaryForm
    Dim Cnn As SqlConnection
    Dim Cmm As SqlCommand
    Dim Adp As SqlDataAdapter
    Dim Tb As DataTable
    Dim Str_tkn155, Str_tkc155 As String
    Dim g_TK, g_Thang, g_Nam As String
    Dim G_GD As Integer
    Dim Tb_CSLL As DataTable

    Public Sub New()
        InitializeComponent()
        ' Handlers are attached only after InitializeComponent, because that call creates the
        ' controls; attaching them earlier would throw on a control that is still Nothing.
        AddHandler GridNhapDd.KeyDown, AddressOf GridNhapDd_KeyDown
        AddHandler CmdTongHopSoLieu.Click, AddressOf CmdTongHopSoLieu_Click
        AddHandler CmdXlDdTudong.Click, AddressOf CmdXlDdTudong_Click
        AddHandler CmdTinhDdck.Click, AddressOf CmdTinhDdck_Click
    End Sub

    ''' <summary>The month of the working date is the stage (yyyyMM); the finished goods account 155 takes what leaves work in progress (154).</summary>
    Private Sub DataSummaryForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Str_tkn155 = "155" : Str_tkc155 = "154"
        CmdTongHopSoLieu_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Each costing object at the stage: its opening work in progress (Dk_), the month's costs (Cp_: 621, 622, 627 of PbCosts, the allocation's included), what went to
    ''' finished goods (155 from 154) and the closing work in progress (Ck_, kept as the next stage's opening), which alone is typed in.
    ''' </summary>
    Private Sub CmdTongHopSoLieu_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim d1 = New Date(G.Von_bang_ngay.Year, G.Von_bang_ngay.Month, 1)
        g_Thang = d1.ToString("MM") : g_Nam = d1.Year.ToString() : G_GD = CInt(d1.ToString("yyyyMM")) : g_TK = Str_tkn155
        TxtThang.Text = g_Thang : TxtGiaidoan.Text = G_GD.ToString() : TxtTk155.Text = g_TK
        Dim cp = Function(tk As String, col As String) "(SELECT ISNULL(SUM(so_tien), 0) FROM " & If(col = "Thanh_pham", "Ct WHERE tk_co LIKE '" & Str_tkc155 & "%' AND ngay_ct >= @p2 AND ngay_ct <= @p3 AND tk_no", PbCosts("ngay_ct >= @p2 AND ngay_ct <= @p3") & " WHERE tk") & " LIKE '" & tk & "%' AND ma_dtgt = g.Ma_dtgt) AS " & col
        Tb = AccQuery("SELECT g.Ma_dtgt, g.Ten_dtgt, ISNULL(d.Dd_nvl, 0) AS Dk_nvl, ISNULL(d.Dd_nc, 0) AS Dk_nc, ISNULL(d.Dd_sxc, 0) AS Dk_sxc, " & cp("621", "Cp_nvl") & ", " & cp("622", "Cp_nc") & ", " & cp("627", "Cp_sxc") & ", " & cp(Str_tkn155, "Thanh_pham") &
            ", ISNULL(k.Dd_nvl, 0) AS Ck_nvl, ISNULL(k.Dd_nc, 0) AS Ck_nc, ISNULL(k.Dd_sxc, 0) AS Ck_sxc FROM Dm_dtgt g LEFT JOIN Dd_dau_ky d ON d.Ma_dtgt = g.Ma_dtgt AND d.Giai_doan = @p0" &
            " LEFT JOIN Dd_dau_ky k ON k.Ma_dtgt = g.Ma_dtgt AND k.Giai_doan = @p1 ORDER BY g.Ma_dtgt", {G_GD.ToString(), d1.AddMonths(1).ToString("yyyyMM"), d1, d1.AddMonths(1).AddDays(-1)})
        For Each c As DataColumn In Tb.Columns : c.ReadOnly = Not c.ColumnName.StartsWith("Ck_") : Next
        GridNhapDd.DataSource = Tb
        AccGridColumns(GridNhapDdView, {"Ma_dtgt|Đối tượng|70", "Ten_dtgt|Tên|120", "Dk_nvl|ĐK NVL|75", "Dk_nc|ĐK NC|75", "Dk_sxc|ĐK SXC|75", "Cp_nvl|CP NVL|75", "Cp_nc|CP NC|75", "Cp_sxc|CP SXC|75", "Thanh_pham|Thành phẩm|80", "Ck_nvl|CK NVL|75", "Ck_nc|CK NC|75", "Ck_sxc|CK SXC|75"})
    End Sub

    ''' <summary>The closing work in progress of each object by itself: what has not gone to finished goods, shared among the elements as their costs are.</summary>
    Private Sub CmdXlDdTudong_Click(ByVal sender As Object, ByVal e As EventArgs)
        For Each r As DataRow In Tb.Rows
            Dim all = {"nvl", "nc", "sxc"}.Sum(Function(x) CDec(r("Dk_" & x)) + CDec(r("Cp_" & x))), rate = If(all = 0, 0D, Math.Max(0D, 1D - CDec(r("Thanh_pham")) / all))
            For Each x In {"nvl", "nc", "sxc"} : r("Ck_" & x) = Math.Round((CDec(r("Dk_" & x)) + CDec(r("Cp_" & x))) * rate) : Next
        Next
    End Sub

    ''' <summary>Keeps each object's closing work in progress as its opening at the next stage; refused where an element's closing is more than its opening and costs.</summary>
    Private Sub CmdTinhDdck_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim nextStage = New Date(CInt(g_Nam), CInt(g_Thang), 1).AddMonths(1).ToString("yyyyMM")
        For Each r As DataRow In Tb.Rows
            If {"nvl", "nc", "sxc"}.Any(Function(x) CDec(r("Ck_" & x)) > CDec(r("Dk_" & x)) + CDec(r("Cp_" & x))) Then VBMsg.Msg.Msg("Dở dang cuối kỳ lớn hơn chi phí của đối tượng " & r("Ma_dtgt").ToString(), "FF") : Return
        Next
        For Each r As DataRow In Tb.Rows
            AccExec("DELETE FROM Dd_dau_ky WHERE Giai_doan = @p0 AND Ma_dtgt = @p1", nextStage, r("Ma_dtgt"))
            AccExec("INSERT INTO Dd_dau_ky (Giai_doan, Ma_dtgt, Dd_nvl, Dd_nc, Dd_sxc, Dd_tong) VALUES (@p0, @p1, @p2, @p3, @p4, @p2 + @p3 + @p4)", nextStage, r("Ma_dtgt"), r("Ck_nvl"), r("Ck_nc"), r("Ck_sxc"))
            ProgressBar.Position = CInt(100 * (Tb.Rows.IndexOf(r) + 1) / Tb.Rows.Count)
        Next
    End Sub

    ''' <summary>Delete clears the focused object's closing work in progress.</summary>
    Private Sub GridNhapDd_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        Dim r = GridNhapDdView.GetFocusedDataRow()
        If e.KeyCode = Keys.Delete AndAlso r IsNot Nothing Then r("Ck_nvl") = 0 : r("Ck_nc") = 0 : r("Ck_sxc") = 0
    End Sub

End Class
