' Builds a partner debt report for one account over a period: either each partner's ledger or each
' partner's balances. Every action first runs Choice, which checks the period, stores the dates
' and account in fields and returns a SQL condition. The parameter values for that condition go
' into the list it fills, so the condition and the list must always be passed on together. A
' double-click on a summary row opens that partner's ledger and reuses the account stored by the
' last Choice call. Printing builds the same tables and can reshape them before sending them to a
' report or to Excel.
#Region "Imports"
Imports System.Data.SqlClient
Imports Excel = Microsoft.Office.Interop.Excel
#End Region

Public Class ReportPrintForm3

#Region "Khai bao bien rieng"
    Dim CONNECTION As SqlConnection
    Dim COMMAND As SqlCommand

    Dim m_ngonngu As String
    Dim m_dvt_s1 As String
    Dim m_dvt_s2 As String
    Dim m_dvt_s3 As String
    Dim m_dvt_s4 As String
    Dim m_tu_ngay As String
    Dim m_den_ngay As String
    Dim m_name_bc As String
    Dim m_loai_bc As String
    Dim m_ma_ct As String

    Dim m_tu_ngay_dt As Date
    Dim m_den_ngay_dt As Date
    Dim m_ngay_lct_dt As Date

    ''' <summary>
    ''' Kept on the form and passed to AccExcel on every export.
    ''' </summary>
    Private exApp As Excel.Application

    Dim m_dtpn_in As String
    Dim m_List_Dtpn As String

    Dim m_chi_tiet_dtpn As String
    Dim m_co_dtpn_cho_phep As String
    Dim m_chi_ma_ngt_ps As String
    Dim m_chi_ps_no As String
    Dim m_trang_thai As String
    Dim m_matk As String

    Dim m_so_ct_base As String
    Dim m_bt_gop_bravalia As String

    Dim m_dong_bat_dau As Integer
    Dim m_cot_bat_dau As Integer
    Dim m_cot_tinh_gia_von As Integer
    Dim m_chi_in_ps_no_cua_ma_ngt_co_dtpn_cho_phep As Boolean
    Dim m_co_tong_hop As Boolean

#End Region

    ' No constructor wires these: the form's WithEvents controls do, through Handles.
    Private Sub ReportPrintForm3_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        AccFill(TxtMatk, SqlAccounts) : AccFill(TxtMadtpn, SqlPartners)
        ' Each option starts at its first choice, so a fresh form prints the detailed layout
        ' (CmdIn reads OptMau_In index 0 as detail) with sub-accounts merged.
        OptLoaiTien.SelectedIndex = 0 : OptNgonNgu.SelectedIndex = 0 : OptMau_In.SelectedIndex = 0 : OptInNhieu.SelectedIndex = 0 : OptChonBtGopBravalia.SelectedIndex = 0 : OptGopTuTkcon.Checked = True
        AccInitPeriod(txt_thang, TxtTuNgay, txt_den_ngay, TxtNgayIn)
    End Sub

    Private Sub txt_thang_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txt_thang.SelectedIndexChanged
        AccSetMonth(txt_thang, TxtTuNgay, txt_den_ngay)
    End Sub

    Private Sub CmdThoat_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdThoat.Click
        Close()
    End Sub

    ''' <summary>The condition of the choice (Nothing, with a message, when the period or the account is missing): the account with its sub-accounts, and the partner or the list of partners (none: all).</summary>
    Private Function Choice(ByVal a As List(Of Object)) As String
        ' BookPeriod fills the three date fields by reference, and a false result makes every
        ' caller return early.
        If Not BookPeriod(TxtTuNgay, txt_den_ngay, TxtNgayIn, m_tu_ngay_dt, m_den_ngay_dt, m_ngay_lct_dt) Then Return Nothing
        m_matk = AccValue(TxtMatk) : m_dtpn_in = AccValue(TxtMadtpn) : m_List_Dtpn = TxtDsDtpnIn.Text
        ' Without an account the LIKE pattern below would be only "%", which matches every
        ' account.
        If m_matk = "" Then VBMsg.Msg.Msg("Chưa chọn tài khoản", "FF") : Return Nothing
        ' For account 131 the pattern is "131%", which matches 131, 1311 and 1312, and rows with
        ' an empty partner code are dropped. List mode is chosen when OptInNhieu is on its second
        ' option.
        Return " AND s.Tk LIKE " & AccArg(a, m_matk & "%") & " AND s.Ma_dtpn <> ''" & AccCondition("s.Ma_dtpn", m_dtpn_in, m_List_Dtpn, OptInNhieu.SelectedIndex = 1, False, a)
    End Function

    ''' <summary>The partners' balances of the account (per sub-account unless merged; only those with turnover when asked), a total row last.</summary>
    Private Function Summary(ByVal a As List(Of Object), ByVal w As String) As DataTable
        ' When sub-accounts are merged the key is the partner code alone. Otherwise it is a key
        ' like "KH01 / 1311", which the double-click handler splits apart again.
        Dim t = AccBalances(m_tu_ngay_dt, m_den_ngay_dt, If(OptGopTuTkcon.Checked, "s.Ma_dtpn", "s.Ma_dtpn + ' / ' + s.Tk"), "d.Ten_dtpn", " LEFT JOIN dmdtpn d ON d.Ma_dtpn = s.Ma_dtpn", w, a, OptLoaiTien.SelectedIndex = 1)
        If OptChiInDtCoPs.Checked Then
            ' The Ma IS NOT NULL test keeps the total row, whose Ma the double-click handler
            ' treats as null. Select returns an array, so removing rows inside the loop is
            ' allowed.
            For Each r In t.Select("Ps_no = 0 AND Ps_co = 0 AND Ma IS NOT NULL") : t.Rows.Remove(r) : Next
        End If
        Return t
    End Function

    Private Sub CmdXemTongHop_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdXemTongHop.Click
        Dim a As New List(Of Object), w = Choice(a)
        If w Is Nothing Then Return
        GridKtcnTongHop.DataSource = Summary(a, w)
        AccGridColumns(GridKtcnTongHopView, BalanceColumns)
    End Sub

    ''' <summary>The partner of the summary's row: its balances and its ledger of the account.</summary>
    Private Sub GridKtcnTongHopView_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles GridKtcnTongHopView.DoubleClick
        Dim r = GridKtcnTongHopView.GetFocusedDataRow()
        If r Is Nothing OrElse IsDBNull(r("Ma")) Then Return
        ' "KH01 / 1311" splits into "KH01" and "1311", while a merged key gives a single element.
        Dim k = CStr(r("Ma")).Split({" / "}, StringSplitOptions.None)
        TxtMakh.Text = k(0) : TxtTenkh.Text = r("Ten").ToString()
        TxtVndduNo.Text = r("Dn_dau").ToString() : TxtVndduCo.Text = r("Dc_dau").ToString() : TxtVndpsNo.Text = r("Ps_no").ToString()
        TxtVndpsCo.Text = r("Ps_co").ToString() : TxtVndckNo.Text = r("Dn_cuoi").ToString() : txt_VndckCo.Text = r("Dc_cuoi").ToString()
        ' A split key gives an exact sub-account. Otherwise the prefix from the last Choice is
        ' used. The query gets a new parameter list because it is separate from the summary's
        ' query.
        Dim a As New List(Of Object), w = " AND s.Tk LIKE " & AccArg(a, If(k.Length > 1, k(1), m_matk & "%")) & " AND s.Ma_dtpn = " & AccArg(a, TxtMakh.Text)
        GridKtcnChiTiet.DataSource = AccLedger(m_tu_ngay_dt, m_den_ngay_dt, w, a, OptLoaiTien.SelectedIndex = 1, True)
        AccGridColumns(Grid_Ktcn_ChiTiet_View, BookColumns(LedgerColumns, 0, "ngay_ct", "so_ct", "dien_giai", "Tk_du", "Ps_no", "Ps_co", "Du"))
        XtraTabControl1.SelectedTabPage = XtraTabPage3
    End Sub

    ''' <summary>Chọn: the partner chosen joins the list of partners to print.</summary>
    Private Sub CmdChonDsDtpn_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdChonDsDtpn.Click
        ' Blank parts are left out, so joining "" and "KH02" gives "KH02", and joining "KH01" and
        ' "KH02" gives "KH01,KH02".
        TxtDsDtpnIn.Text = String.Join(",", {TxtDsDtpnIn.Text.Trim(), AccValue(TxtMadtpn)}.Where(Function(x) x <> ""))
    End Sub

    ''' <summary>
    ''' Print: the partners' ledger of the account (Chi tiết; when asked, with the credit-side partner, the partner's name as the
    ''' description and a subtotal after each voucher) or their balances (Tổng hợp), as a report or into Excel.
    ''' </summary>
    Private Sub CmdIn_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdIn.Click
        Dim a As New List(Of Object), w = Choice(a), detail = OptMau_In.SelectedIndex = 0, lang = OptNgonNgu.SelectedIndex, co = Opt_In_DTPNCO.Checked
        If w Is Nothing Then Return
        ' The ledger is ordered by partner, date and voucher. When asked, it adds the credit
        ' partner, read from Ct through the row's Id.
        Dim t = If(detail, AccLedger(m_tu_ngay_dt, m_den_ngay_dt, w, a, OptLoaiTien.SelectedIndex = 1, False, "s.Ma_dtpn, s.ngay_ct, s.so_ct", If(co, ", (SELECT c.ma_dtpn_co FROM Ct c WHERE c.Id = s.Id) AS ma_dtpn_co", "")), Summary(a, w))
        If detail AndAlso OptThayDiengiaiByTendm.Checked Then
            ' Only rows that have a partner name get their description overwritten.
            For Each r In t.Select("Ten_dtpn IS NOT NULL") : r("dien_giai") = r("Ten_dtpn") : Next
        End If
        If detail AndAlso OptSubtotalSoct.Checked Then
            ' Groups are keyed by partner and voucher. ToList finishes the grouping before any
            ' rows are inserted.
            For Each g In t.Select("so_ct IS NOT NULL").GroupBy(Function(r) r("Ma_dtpn") & "|" & r("so_ct")).ToList()
                ' For voucher PT01 with debits of 100 and 50, this adds a row "Cộng PT01" with
                ' Ps_no 150.
                Dim s = t.NewRow() : s("dien_giai") = "Cộng " & g.First()("so_ct") : s("Ps_no") = g.Sum(Function(r) CDec(r("Ps_no"))) : s("Ps_co") = g.Sum(Function(r) CDec(r("Ps_co")))
                ' The subtotal is placed just after the group's last row.
                t.Rows.InsertAt(s, t.Rows.IndexOf(g.Last()) + 1)
            Next
        End If
        If OptExportToExcel.Checked Then
            AccExcel(exApp, t, If(detail, "ChiTietCongNo", "TongHopCongNo"))
        Else
            ' The detailed layout puts a partner column first and adds the credit-partner column
            ' only when that option is checked.
            BookShow(If(detail, BookText("SỔ CHI TIẾT CÔNG NỢ", "PARTNER LEDGER", lang), BookText("THUYẾT MINH CÔNG NỢ", "RECEIVABLES AND PAYABLES", lang)), AccPeriod(m_tu_ngay_dt, m_den_ngay_dt, m_ngay_lct_dt, " - TK " & m_matk), t,
                     If(detail, {"Ma_dtpn|" & BookText("Đối tượng", "Partner", lang) & "|70"}.Concat(BookColumns(LedgerColumns, lang, "ngay_ct", "so_ct", "dien_giai", "Tk_du", "Ps_no", "Ps_co")).Concat(If(co, {"ma_dtpn_co|" & BookText("Đối tượng có", "Credit partner", lang) & "|85"}, New String() {})).ToArray(), BalanceColumns), False)
        End If
        ' The progress bar is set to full once the output has been produced.
        Prg.Position = Prg.Properties.Maximum
    End Sub

End Class
