Imports System.Data.SqlClient

Partial Public NotInheritable Class VoucherSummaryForm
    ''' <summary>
    ''' InitializeComponent must run before any AddHandler below, because it creates the controls;
    ''' wiring an event on a control that is still Nothing would throw.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        ' Handlers are attached here, once per form instance. Attaching the same handler again
        ' would make it run twice for each event.
        AddHandler Me.FormClosed, AddressOf frmdobanhangchitiet_FormClosed
        AddHandler Me.KeyDown, AddressOf FORM_KY_KE_TOAN_KeyDown
        AddHandler Me.Load, AddressOf FORM_LOAD_DOANHTHUTONGHOP_Load
        ' Load sets CboThang's index, so this handler has to be attached before the form loads;
        ' the constructor makes sure of that, and Load then fills the date range and the
        ' voucher-number list.
        AddHandler CboThang.SelectedIndexChanged, AddressOf cboThang_SelectedIndexChanged
        AddHandler CmdThoat.Click, AddressOf Cmd_thoat_Click
        AddHandler CmdXemChiTiet.Click, AddressOf Cmd_XemChiTiet_Click
        AddHandler CmdListTongHop.Click, AddressOf cmd_so_Click
        AddHandler ListChungTu.KeyDown, AddressOf ListChungTu_KeyDown
        AddHandler CmdView.Click, AddressOf Cmd_View_Click
        AddHandler CmdIn.Click, AddressOf Cmd_In_Click
        AddHandler CmdCtuCuoi.Click, AddressOf Cmd_ctu_cuoi_Click
        AddHandler CmdCtuDau.Click, AddressOf Cmd_ctu_dau_Click
        AddHandler CmdCtuSau.Click, AddressOf Cmd_ctu_sau_Click
        AddHandler CmdCtuTruoc.Click, AddressOf Cmd_Ctu_truoc_Click
        AddHandler CmdSave.Click, AddressOf Cmd_save_Click
        AddHandler CmdNhapps.Click, AddressOf Cmd_Nhapps_Click
        AddHandler CmdMoBravalia.Click, AddressOf Cmd_Mo_bravalia_Click
        AddHandler CboLctgThView.KeyDown, AddressOf CboLCTG_TH_View_KeyDown
        AddHandler CmdQuayLai.Click, AddressOf Cmd_QuayLai_Click
    End Sub

    Private ma_dvcs As String
    Private ma_dvcs_diengiai As String
    Private ma_tk_ck_dvcs As String
    Private user_name As String
    Private tinh_trang_sd As String
    Private tinh_trang_sd_chitiet As String
    Private dsql As String
    Private ma_nv As String
    Private ma_kh As String
    Private ma_nha_cc As String
    Private ma_lhd As String
    Private strMaChungTu As String
    Private user As String
    Private DienGiai As String
    Private STT_REC As String
    Private ThongTinKhachHang As String
    Private ma_lct As String
    Private ma_nt As String
    Private ma_bp As String
    Private ma_vv As String
    Private ma_kho As String
    Private ma_tt As String
    Private ma_nx As String
    Private Adap_L_ListChungTu As SqlDataAdapter
    Private Adap_L_DoanhThu As SqlDataAdapter
    Private Adap_KiemTraTimKiem As SqlDataAdapter
    ''' <summary>
    ''' These tables exist from construction, so clearing or binding them before the first query
    ''' never meets Nothing. The adapters above stay Nothing until they are assigned.
    ''' </summary>
    Private L_DoanhThu_Data As DataTable = New DataTable
    Private L_ListChungTu_Data As DataTable = New DataTable
    Private L_KiemTraTimKiem_Data As DataTable = New DataTable
    ''' <summary>
    ''' Index in L_ListChungTu_Data of the voucher on the detail page. Go uses it as the starting
    ''' point for moving to the previous or next voucher, for viewing again and for reloading after
    ''' a save.
    ''' </summary>
    Private current_row_C_DoanhThu As Integer
    Private CommandSQL As SqlCommand
    Private CommandBuilder As SqlCommandBuilder
    Private _tiencl As Double
    Private _tienblk As Double
    Private stt_rec0_VNM As Integer
    Private stt_rec0_USD As Integer
    Private _in_tuy_bien_hd_ban As Integer
    Private _in_tuy_bien_hd_ban_usd As Integer
    Private CN As SqlConnection
    Private param_in As List(Of String)
    Private _Ngay As DateTime
    Private _Thang As DateTime
    Private _Nam As DateTime
    Private ma_hd As String
    Private sr_hd As String
    Private so_hd As String
    ''' <summary>
    ''' The voucher shown on the detail page. It is Nothing until ShowVoucher sets it, and VB
    ''' compares Nothing equal to "". So print, save and Cmd_Mo_bravalia_Click do nothing before a
    ''' voucher has been opened.
    ''' </summary>
    Private so_ct As String
    Private CheckView As Boolean


    Private Sub FORM_LOAD_DOANHTHUTONGHOP_Load(ByVal sender As Object, ByVal e As EventArgs)
        AccFill(CboLctgTh, "SELECT ma_ct, ten_ct FROM dmct ORDER BY ma_ct")
        ' The month index is zero-based, so month 3 gives index 2. The change of index raises
        ' SelectedIndexChanged, which sets the dates and the voucher numbers.
        CboThang.SelectedIndex = G.Von_bang_ngay.Month - 1
    End Sub

    Private Sub frmdobanhangchitiet_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs)
        ' CN is disposed only if it was assigned. Closing the form before that skips the call.
        If CN IsNot Nothing Then CN.Dispose()
    End Sub

    Private Sub FORM_KY_KE_TOAN_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        Key_F(Me, e)
    End Sub

    ''' <summary>The month's period, and the numbers of its revenue vouchers to choose from.</summary>
    Private Sub cboThang_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
        AccSetMonth(CboThang, TxtTuNgay, TxtDenNgay)
        ' Only voucher numbers with a credit account starting with 511 in the month's range are
        ' offered. The dates go in as @p0 and @p1 in array order, and the list is rebound each
        ' time the month changes.
        Dim t = AccQuery("SELECT DISTINCT so_ct FROM Ct WHERE tk_co LIKE '511%' AND ngay_ct >= @p0 AND ngay_ct <= @p1 ORDER BY so_ct", {AccDate(TxtTuNgay), AccDate(TxtDenNgay)})
        TxtSoctTongHop.Properties.ValueMember = "so_ct" : TxtSoctTongHop.Properties.DisplayMember = "so_ct" : TxtSoctTongHop.Properties.DataSource = t
    End Sub

    ''' <summary>List: the period's revenue vouchers (of the voucher type and number chosen), a row each with its customer and sums.</summary>
    Private Sub cmd_so_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' If BookPeriod returns False, nothing is queried and the grid keeps its earlier list.
        ' _Ngay and _Thang, passed here, are the values that the later RevGroup, RevLines and
        ' AccPeriod calls use.
        If Not BookPeriod(TxtTuNgay, TxtDenNgay, Nothing, _Ngay, _Thang, _Nam) Then Return
        Dim a As New List(Of Object)
        ' RevFilter adds its values to a, and RevGroup gets that same list, so each placeholder in
        ' the filter matches a value in a.
        L_ListChungTu_Data = RevGroup(_Ngay, _Thang, "", "s.so_ct", "k.ten_kh", RevFilter(a, "s.ma_ct", AccValue(CboLctgTh), "s.so_ct", AccValue(TxtSoctTongHop)), a)
        ' Each "column|caption" pair names a column of the result and its heading. "Ma" is
        ' s.so_ct, which ShowVoucher reads back.
        CatGrid(ListChungTu, L_ListChungTu_Data, "Ma|Số CT", "Ten|Khách hàng", "So_luong|Số lượng", "Doanh_thu|Doanh thu", "Chiet_khau|Chiết khấu", "Thue|Thuế GTGT", "Tong|Tổng cộng")
    End Sub

    Private Sub ListChungTu_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then CmdXemChiTiet.PerformClick()
    End Sub

    Private Sub Cmd_XemChiTiet_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' The list's last row is not taken as a voucher. With 5 rows, only indexes 0 to 3 open,
        ' which matches the limit Go sets.
        If ListChungTu.CurrentRow Is Nothing OrElse ListChungTu.CurrentRow.Index >= L_ListChungTu_Data.Rows.Count - 1 Then MsgBox("Chưa chọn chứng từ.", MsgBoxStyle.Exclamation) : Return
        ShowVoucher(ListChungTu.CurrentRow.Index)
    End Sub

    ''' <summary>The voucher of row i of the list on the detail page: its header, lines and sums in VND and foreign currency.</summary>
    Private Sub ShowVoucher(ByVal i As Integer)
        current_row_C_DoanhThu = i
        so_ct = CStr(L_ListChungTu_Data.Rows(i)("Ma"))
        Dim a As New List(Of Object)
        ' The voucher number is added to a through AccArg instead of being written into the SQL
        ' text.
        L_DoanhThu_Data = RevLines(_Ngay, _Thang, "", " AND s.so_ct = " & AccArg(a, so_ct), a)
        ' The caption is cut off at the last "|", so "abc|Caption" gives "abc". An entry with no
        ' "|" would make Substring throw.
        CatGrid(ListDoanhThu, L_DoanhThu_Data, RevLineColumns.Select(Function(c) c.Substring(0, c.LastIndexOf("|"c))).ToArray())
        ' Header fields come from the first line. The sums come from the last row, which RevLines
        ' is expected to return as totals. An empty result would make Rows(0) throw.
        Dim r = L_DoanhThu_Data.Rows(0), tot = L_DoanhThu_Data.Rows(L_DoanhThu_Data.Rows.Count - 1)
        ' s turns a DBNull into "" so that text boxes never show it. n formats a total with group
        ' separators and at most two decimals: 1234567.5 gives "1,234,567.5".
        Dim s = Function(c As String) If(IsDBNull(r(c)), "", r(c).ToString())
        Dim n = Function(c As String) CDec(tot(c)).ToString("#,##0.##")
        TxtLctgChitiet.Text = s("ma_ct") : TxtSoctChiTiet.Text = so_ct : TxtNgayctChitiet.Text = AccDateText(CDate(r("ngay_ct"))) : TxtNgayHd.Text = TxtNgayctChitiet.Text
        TxtDiengiai.Text = s("dien_giai") : TxtTenkh.Text = s("ten_kh") : TxtSoHd.Text = s("so_hoadon") : TxtSrHd.Text = s("serial_hd")
        TxtVndTienHang.Text = n("so_tien") : TxtVndChietkhau.Text = n("chiet_khau") : TxtVndTienThue.Text = n("tien_thue") : TxtVndTongTien.Text = n("tong")
        Dim tien = CDec(tot("so_tien")), ck = CDec(tot("chiet_khau")), goods = If(s("ma_ct") = "GT", tien - ck, tien) ' VoucherEntryForm2 (GT) reckons the VAT on the goods after the discount, the invoice form on the goods before it
        ' Example: goods 1,000,000 with discount 50,000 gives 5%. For GT with tax 95,000, the base
        ' is 950,000, which gives 10%. A zero base shows "0" instead of dividing by zero.
        TxtPtCk.Text = If(tien = 0, "0", (ck / tien * 100).ToString("0.##")) : TxtTsGtgt.Text = If(goods = 0, "0", (CDec(tot("tien_thue")) / goods * 100).ToString("0.##"))
        ' The foreign-currency sums are read from Ct by voucher number and 511 account, without
        ' the date range. If no rows match, the SUMs are DBNull, and un turns them into 0.
        Dim u = AccQuery("SELECT SUM(tien_nt), SUM(chiet_khau_nt), SUM(thue_nt) FROM Ct WHERE so_ct = @p0 AND tk_co LIKE '511%'", {so_ct}).Rows(0)
        Dim un = Function(k As Integer) If(IsDBNull(u(k)), 0D, CDec(u(k)))
        ' The foreign-currency total is worked out as goods minus discount plus tax, not read from
        ' the data.
        TxtUsdTienHang.Text = un(0).ToString("#,##0.##") : TxtUsdChietkhau.Text = un(1).ToString("#,##0.##") : TxtUsdTienThue.Text = un(2).ToString("#,##0.##") : TxtUsdTongTien.Text = (un(0) - un(1) + un(2)).ToString("#,##0.##")
        XtraTabControl1.SelectedTabPage = XtraTabPage2
    End Sub

    Private Sub Go(ByVal i As Integer)
        ' The target is clamped to the range 0 to Count-2, which leaves out the last row. With 6
        ' rows, Go(6) opens row 4 and Go(-1) opens row 0. A list with only one row opens nothing.
        If L_ListChungTu_Data.Rows.Count > 1 Then ShowVoucher(Math.Max(0, Math.Min(i, L_ListChungTu_Data.Rows.Count - 2)))
    End Sub

    Private Sub Cmd_ctu_dau_Click(ByVal sender As Object, ByVal e As EventArgs)
        Go(0)
    End Sub

    Private Sub Cmd_Ctu_truoc_Click(ByVal sender As Object, ByVal e As EventArgs)
        Go(current_row_C_DoanhThu - 1)
    End Sub

    Private Sub Cmd_ctu_sau_Click(ByVal sender As Object, ByVal e As EventArgs)
        Go(current_row_C_DoanhThu + 1)
    End Sub

    Private Sub Cmd_ctu_cuoi_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' Passing Count is enough, because the clamp in Go brings it down to the last voucher.
        Go(L_ListChungTu_Data.Rows.Count)
    End Sub

    ''' <summary>Reads the voucher shown again.</summary>
    Private Sub Cmd_View_Click(ByVal sender As Object, ByVal e As EventArgs)
        Go(current_row_C_DoanhThu)
    End Sub

    Private Sub Cmd_In_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' The print uses the lines and columns of the shown voucher, with the period built from
        ' _Ngay, _Thang and today.
        If so_ct <> "" Then BookShow("CHỨNG TỪ DOANH THU " & so_ct, AccPeriod(_Ngay, _Thang, Today), L_DoanhThu_Data, RevLineColumns, False)
    End Sub

    ''' <summary>Saves the description, invoice number and serial typed onto the voucher's lines; refused in a locked month.</summary>
    Private Sub Cmd_save_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' OrElse stops at the first failure: no voucher shown, then BookPeriod for the voucher's
        ' own date, then the date refusal from VcDateFault and VcRefused.
        If so_ct = "" OrElse Not BookPeriod(TxtNgayctChitiet, TxtNgayctChitiet, Nothing, Nothing, Nothing, Nothing) OrElse VcRefused(VcDateFault(AccDate(TxtNgayctChitiet))) Then Return
        ' Every Ct row with this voucher number is updated, not only the 511 lines. The values
        ' fill @p0 to @p3 in the order given.
        AccExec("UPDATE Ct SET dien_giai = @p0, so_hoadon = @p1, serial_hd = @p2 WHERE so_ct = @p3", TxtDiengiai.Text.Trim(), TxtSoHd.Text.Trim(), TxtSrHd.Text.Trim(), so_ct)
        ' Reloading shows the stored values again. The list on the first page is not queried
        ' again.
        Go(current_row_C_DoanhThu)
    End Sub

    ''' <summary>Enters a new sale in the invoice form.</summary>
    Private Sub Cmd_Nhapps_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' Each click opens a new, non-modal instance. This form stays open and does not refresh
        ' itself afterwards.
        Call New InvoiceEntryForm().Show()
    End Sub

    Private Sub Cmd_Mo_bravalia_Click(ByVal sender As Object, ByVal e As EventArgs)
        If so_ct <> "" Then Frm_Hoa_don_ban_hang.Chuyen_tu_phieu_bravalia(so_ct)
    End Sub

    Private Sub CboLCTG_TH_View_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub Cmd_QuayLai_Click(ByVal sender As Object, ByVal e As EventArgs)
        XtraTabControl1.SelectedTabPage = XtraTabPage1
    End Sub

    Private Sub Cmd_thoat_Click(ByVal sender As Object, ByVal e As EventArgs)
        Close()
    End Sub
End Class
