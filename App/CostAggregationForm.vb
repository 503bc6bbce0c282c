' Collects a chosen month's cost-account lines onto a costing account. Choosing a month fills the
' from and to date boxes and the stage text. OK checks the account and both dates, clears earlier
' lines for that period, and transfers each account from PbOrder in turn. It then re-reads the
' resulting lines into My_Dt_Ps and reports how many there are. Create_dt_Grid2 relies on xTk_154
' and the two dates that a run sets.
Imports System.Data.SqlClient
Imports System.String
Imports DevExpress.XtraGrid.Views.Grid


Public NotInheritable Class CostAggregationForm
    Dim sKHOA As String
    Dim sNAM As String
    Dim sDiaChi_CSDL As String
    Dim sQuy As String
    Dim sTenCongTy As String
    Dim xTk_154 As String
    Dim xDK As String
    Dim GT_Dau_Ky_154_TP As Integer
    Dim GT_Dau_Ky_154_VV As Integer
    Dim Gia_Tri_Luu_Kho_154_TP As Integer
    Dim Gia_Tri_Luu_Kho_154_VV As Integer
    Dim Gia_Tri_Th_Kho_154_TP As Integer


    Dim My_Sqlconnec As SqlConnection
    Dim My_Sqlcomm As New SqlCommand
    Dim My_Dataapter As SqlDataAdapter
    Dim My_DtSo_Ton, My_Dt_Ps As DataTable

    Dim XDateTu_Ngay As DateTime
    Dim XDateDen_Ngay As DateTime


    Dim sDKLoc_TK1, sDKLoc_TK2 As String


    Private Sub CostAggregationForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Call Create_dt_Grid2()
        Call Load_Lookup()
    End Sub

    Private Sub CostAggregationForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Load_Lookup()
        ' SelectedIndex is zero-based, so month 3 selects index 2. When the index changes, the
        ' change handler fills the date boxes.
        txt_thang.SelectedIndex = G.Von_bang_ngay.Month - 1
        Txt_TK_154.Focus()
    End Sub

    Private Sub Cmd_OK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Cmd_OK.Click
        Prg.Visible = True
        ' Exit stays disabled while the transfer runs and the progress bar is shown.
        Cmd_Thoat.Enabled = False
        Call fc_Insert_Nhat_Ky_Chung_Tu()
        Prg.Visible = False
        Cmd_Thoat.Enabled = True
    End Sub

    Private Sub Cmd_Thoat_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Cmd_Thoat.Click
        Close()
    End Sub

    ''' <summary>The month chosen gives the dates and the stage (MM/yyyy).</summary>
    Private Sub txt_thang_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txt_thang.SelectedIndexChanged
        AccSetMonth(txt_thang, txt_Tu_ngay, txt_Den_ngay)
        ' Index 2 gives "03", then a slash and the year of G.Von_bang_ngay.
        txt_GiaiDoan.Text = (txt_thang.SelectedIndex + 1).ToString("00") & "/" & G.Von_bang_ngay.Year
    End Sub

    ''' <summary>The accounts; the costing account (PbDebit) chosen.</summary>
    Private Sub Load_Lookup()
        AccFill(Txt_TK_154, SqlAccounts)
        Txt_TK_154.EditValue = PbDebit()
    End Sub

    ''' <summary>The lines carried to the costing account in the period (none before a run).</summary>
    Private Sub Create_dt_Grid2()
        ' An unset DateTime field equals Nothing. Before any valid run, the query is therefore
        ' skipped and My_Dt_Ps keeps its prior value.
        If XDateTu_Ngay = Nothing OrElse XDateDen_Ngay = Nothing Then Return
        ' Reads only lines with voucher code PbCode and the costing account as debit, with dates
        ' on or between the two bounds. Parameters bind in order @p0 to @p3.
        My_Dt_Ps = AccQuery("SELECT so_ct, ngay_ct, tk_no, tk_co, ma_dtgt, so_tien FROM Ct WHERE ma_ct = @p0 AND tk_no = @p1 AND ngay_ct >= @p2 AND ngay_ct <= @p3", {PbCode, xTk_154, XDateTu_Ngay, XDateDen_Ngay})
    End Sub

    ''' <summary>The period's cost accounts (PbOrder) to the costing account, per costing object or merged, under the transfer's description or (a line per source voucher) the vouchers' own, in place of its earlier lines; refuses bad dates.</summary>
    Private Sub fc_Insert_Nhat_Ky_Chung_Tu()
        xTk_154 = AccValue(Txt_TK_154)
        ' The run stops before anything is cleared if the account is empty or either date is not
        ' exactly two-digit day, two-digit month and four-digit year. A single-digit day without a
        ' leading zero fails.
        If xTk_154 = "" OrElse Not Date.TryParseExact(txt_Tu_ngay.Text.Trim(), "dd/MM/yyyy", Nothing, Globalization.DateTimeStyles.None, XDateTu_Ngay) OrElse Not Date.TryParseExact(txt_Den_ngay.Text.Trim(), "dd/MM/yyyy", Nothing, Globalization.DateTimeStyles.None, XDateDen_Ngay) Then
            MsgBox("Tài khoản hoặc ngày (dd/MM/yyyy) không hợp lệ.", MsgBoxStyle.Exclamation) : Return
        End If
        ' Clearing happens only after validation passes, so bad input leaves earlier lines
        ' untouched.
        PbClear(XDateTu_Ngay, XDateDen_Ngay, xTk_154)
        For Each a In PbOrder()
            ' Every account uses the same period and two flags. The first flag is true only when
            ' the first merge option is selected. The second is true only when the second
            ' description option is selected.
            PbTransfer(XDateTu_Ngay, XDateDen_Ngay, xTk_154, a, Opt_Gop_MaThanhPham.SelectedIndex = 0, Opt_Cot_Diengiai.SelectedIndex = 1)
        Next
        Create_dt_Grid2()
        ' The count is that of the rows just re-queried.
        MsgBox("Đã tập hợp: " & My_Dt_Ps.Rows.Count & " dòng.", MsgBoxStyle.Information)
    End Sub
End Class
