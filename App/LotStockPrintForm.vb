Imports System.Data.SqlClient

Public Class LotStockPrintForm
    Dim cnn As SqlConnection
    Dim cmd As SqlCommand
    ''' <summary>
    ''' Period bounds shared by the summary, the F12 panel and the print. They are read after
    ''' BookPeriod has run on the date boxes.
    ''' </summary>
    Dim ScanTime, FronTime, ToiTime As Date
    Dim Mh_tu_ngay, Mh_den_ngay, Mh_Thang As String
    ''' <summary>
    ''' Mh_Matk is set by Choice and read again by the F12 panel, so the panel filters by the
    ''' accounts of the last view or print.
    ''' </summary>
    Dim Mh_KieuIn, Mh_AdvanceMadm, Mh_CoInHangLoat, Mh_Matk, Mh_Matk_Me, Mh_MaLoaiTien, Mh_DoanhthuNoVat As String
    ''' <summary>
    ''' Choice sets Mh_dsMadm, Mh_dsMalo and Mh_dsMakho. Each is empty when its "all" box is ticked,
    ''' and the F12 panel reuses Mh_dsMakho.
    ''' </summary>
    Dim Mh_Madm_To1Report, Mh_dsMadm, Mh_Tieu_De, Mh_dsMakho, Mh_dsMalo, Mh_MatkF12, mh_TieuDeInF12, m_MatkF12ChiTiet, Mh_ma_dvcs, Mh_Use_Tata As String
    Dim Mh_dsMadmIn, Mh_dsMaHdIn As String
    Dim ViewVi_Tri_Chung As Point
    Dim VIndexHang, VMacheckDmkhoF12, VMacheckDmvtF12, VLoaiTien As Integer
    Dim VCoInHanDung, VCoXuLyDiengiaiBTenkh As Boolean
    Dim VKieuIn As System.Windows.Forms.DialogResult

    ' No constructor wires these: the form's WithEvents controls do, through Handles.
    Private Sub LotStockPrintForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        AccFill(_txt_Matk, SqlAccounts) : AccFill(_txt_Madm, SqlMaterials) : AccFill(_txt_Makho, SqlWarehouses)
        AccFill(txt_lo, "SELECT Solo, Madm FROM ktdmlo ORDER BY Solo")
        OptMau_In.SelectedIndex = 0 : OptInHangLoat.SelectedIndex = 0 : _txt_LoaiTien.SelectedIndex = 0
        CheckAllMaKho.Checked = True
        AccInitPeriod(_txt_thang, _txt_tu_ngay, _txt_den_ngay, _txt_ngay_in)
    End Sub

    Private Sub _txt_thang_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles _txt_thang.SelectedIndexChanged
        AccSetMonth(_txt_thang, _txt_tu_ngay, _txt_den_ngay)
    End Sub

    Private Sub Cmd_Thoat_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Cmd_Thoat.Click
        Close()
    End Sub

    Private Sub CmdAnTTchung_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdAnTTchung.Click
        GroupTTchung.Visible = Not GroupTTchung.Visible
    End Sub

    ''' <summary>The lot list (BatchGridForm): the lot chosen there with Enter is the one printed.</summary>
    Private Sub CmdListLo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdListLo.Click
        Using f As New BatchGridForm()
            ' Unticking "all lots" makes Choice read the lot just placed in txt_lo.
            If f.ShowDialog() = DialogResult.OK AndAlso f.Tag IsNot Nothing Then txt_lo.EditValue = f.Tag.ToString() : CheckAllLo.Checked = False
        End Using
    End Sub

    ''' <summary>DS vật tư: the lot list (BatchGridForm) as for the lots; the item of the lot chosen there is the one printed.</summary>
    Private Sub CmdListHH_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdListHH.Click
        Using f As New BatchGridForm()
            ' Tag only has to be set; the item code is read from the ma_vt column of the grid's
            ' focused row.
            If f.ShowDialog() = DialogResult.OK AndAlso f.Tag IsNot Nothing Then _txt_Madm.EditValue = f.BatchGridView.GetFocusedDataRow()("ma_vt") : CheckAllMadm.Checked = False
        End Using
    End Sub

    ''' <summary>DS kho: the warehouses in the list (LookupListForm2); the one double-clicked is the one printed.</summary>
    Private Sub CmdListKho_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdListKho.Click
        Using f As New LookupListForm2()
            ' The list shows the first column of each warehouse row.
            f.ItemList.Items.AddRange(AccQuery(SqlWarehouses, {}).Rows.Cast(Of DataRow)().Select(Function(r) r(0)).ToArray())
            If f.ShowDialog() = DialogResult.OK Then _txt_Makho.EditValue = f.Tag : CheckAllMaKho.Checked = False
        End Using
    End Sub

    ''' <summary>The choice: accounts, item, lot and warehouse (each unless its "all" is ticked), on the lines that carry a lot.</summary>
    Private Function Choice(ByVal a As List(Of Object)) As String
        ' Item precedence: "all" ticked gives an empty list, then a non-blank typed list in
        ' _txt_dsMadmIn, then the single code from the lookup. For example, with "all" unticked
        ' and the typed list blank, the lookup value is used.
        Mh_Matk = AccValue(_txt_Matk) : Mh_dsMadm = If(CheckAllMadm.Checked, "", If(_txt_dsMadmIn.Text.Trim() <> "", _txt_dsMadmIn.Text, AccValue(_txt_Madm)))
        Mh_dsMalo = If(CheckAllLo.Checked, "", AccValue(txt_lo)) : Mh_dsMakho = If(CheckAllMaKho.Checked, "", AccValue(_txt_Makho))
        ' The condition text and the list a are built together, so they must be passed together to
        ' the same query. The last clause drops lines without a lot number.
        Return StockCondition(a, Mh_Matk, Mh_dsMakho) & StockIn("s.ma_vt", Mh_dsMadm, a) & StockIn("c.so_lo", Mh_dsMalo, a) & " AND c.so_lo <> ''"
    End Function

    ''' <summary>Each lot's opening stock, receipts, issues and closing stock in the period.</summary>
    Private Sub Cmd_XemTongHop_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Cmd_XemTongHop.Click
        ' Stops at once when BookPeriod returns False.
        If Not BookPeriod(_txt_tu_ngay, _txt_den_ngay, _txt_ngay_in, FronTime, ToiTime, ScanTime) Then Return
        ' Each query gets a new parameter list, so values from an earlier query never end up in
        ' this one.
        Dim a As New List(Of Object), w = Choice(a)
        Grid_Ktdmlo_TongHop.DataSource = LotSummary(w, a)
        AccGridColumns(Grid_Ktdmlo_TongHop_View, StockColumns)
        XtraTabControl1.SelectedTabPage = XtraTabPage2
    End Sub

    Private Function LotSummary(ByVal w As String, ByVal a As List(Of Object)) As DataTable
        ' Rows are keyed by item code and lot, for example "VT01 / L5". Currency index 1 passes
        ' True.
        Return AccBalances(FronTime, ToiTime, "s.ma_vt + ' / ' + c.so_lo", "v.Ten_vt", " JOIN Ct c ON c.Id = s.Id LEFT JOIN dmvt v ON v.Ma_vt = s.ma_vt", w, a, _txt_LoaiTien.SelectedIndex = 1)
    End Function

    ''' <summary>The F12 panel: the focused lot's opening, receipts, issues and closing stock (quantity and amount) from the summary, and its use-by date.</summary>
    Private Sub Grid_Ktdmlo_ChiTiet_View_FocusedRowChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles Grid_Ktdmlo_ChiTiet_View.FocusedRowChanged
        ' Cmd_In also calls this handler with Nothing arguments after binding, so it reads the
        ' focused row from the view, not from e.
        Dim r = Grid_Ktdmlo_ChiTiet_View.GetFocusedDataRow(), a As New List(Of Object)
        If r Is Nothing Then Return
        ' Rebuilds a condition for just this row's item and lot on top of the last account and
        ' warehouse choice, then takes the first summary row.
        Dim x = LotSummary(StockCondition(a, Mh_Matk, Mh_dsMakho) & " AND s.ma_vt = " & AccArg(a, r("ma_vt")) & " AND c.so_lo = " & AccArg(a, r("so_lo")), a).Rows(0)
        ' Amounts are net debit minus credit. For example, Dn_dau 500 and Dc_dau 200 give an
        ' opening value of 300.
        Dim v = {x("Sl_dau"), x("Dn_dau") - x("Dc_dau"), x("Sl_no"), x("Ps_no"), x("Sl_co"), x("Ps_co"), x("Sl_cuoi"), x("Dn_cuoi") - x("Dc_cuoi")}
        Dim boxes = {_txt_Ton_tF12, _txt_VndTon_tF12, Txt_Nhap_tF12, _txt_VndNhap_tF12, _txt_Xuat_TF12, _txt_VndXuat_tF12, _txt_Ton_CkF12, _txt_VndTon_CkF12}
        ' The boxes follow the order of v. Under a culture using comma grouping, 1234.5 shows as
        ' "1,234.5".
        For i = 0 To 7 : boxes(i).Text = CDec(v(i)).ToString("#,##0.##") : Next
        ' An empty use-by date shows as a blank box.
        _txt_HansudungF12.Text = If(IsDBNull(r("Hansudung")), "", AccDateText(CDate(r("Hansudung"))))
    End Sub

    ''' <summary>Print: the book of each lot chosen (opening, receipts and issues with the running stock), one lot after another; if asked, with the lot's date and use-by date (ktdmlo), the lot's unit price (its running value ÷ quantity) and the customer's name for the description; to Excel if asked.</summary>
    Private Sub Cmd_In_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Cmd_In.Click
        If Not BookPeriod(_txt_tu_ngay, _txt_den_ngay, _txt_ngay_in, FronTime, ToiTime, ScanTime) Then Return
        Dim a As New List(Of Object), w = Choice(a)
        ' Takes every lot with a line up to the end date, or, when _chb_NoInMaKoPs is ticked, only
        ' lots with a line inside the period. Ordering by item and then lot sets the order of the
        ' printed book.
        Dim lots = AccQuery("SELECT DISTINCT s.ma_vt, c.so_lo, l.Ngaylo, l.Hansudung FROM v_so_cai s JOIN Ct c ON c.Id = s.Id LEFT JOIN ktdmlo l ON l.Madm = s.ma_vt AND l.Solo = c.so_lo WHERE s.ngay_ct <= " & AccArg(a, ToiTime) & w &
            If(_chb_NoInMaKoPs.Checked, " AND s.ngay_ct >= " & AccArg(a, FronTime), "") & " ORDER BY s.ma_vt, c.so_lo", a)
        ' With no lot found, the user is warned and nothing is bound or printed.
        If lots.Rows.Count = 0 Then MsgBox("Không có lô hàng nào theo điều kiện đã chọn.", MsgBoxStyle.Exclamation) : Return
        Dim t As DataTable = Nothing
        For Each l As DataRow In lots.Rows
            Dim b As New List(Of Object)
            ' Each lot has its own parameter list b. The lot is matched through the Ct ids
            ' carrying that so_lo.
            Dim lw = StockCondition(b, Mh_Matk, Mh_dsMakho) & " AND s.ma_vt = " & AccArg(b, l(0)) & " AND s.Id IN (SELECT Id FROM Ct WHERE so_lo = " & AccArg(b, l(1)) & ")"
            Dim one = StockLedger(FronTime, ToiTime, lw, b, _txt_LoaiTien.SelectedIndex = 1)
            ' Copies the lot's item, lot, lot date and use-by date onto every ledger line of that
            ' lot, adding any column the ledger lacks.
            For Each c As DataColumn In lots.Columns
                If Not one.Columns.Contains(c.ColumnName) Then one.Columns.Add(c.ColumnName, c.DataType)
                For Each r As DataRow In one.Rows : r(c.ColumnName) = l(c) : Next
            Next
            one.Columns.Add("Gia", GetType(Decimal))
            For Each r As DataRow In one.Rows
                ' Unit price is the running value divided by the running quantity, to 2 places.
                ' For example, Du 1,000,000 over Sl_ton 3 gives 333333.33. Zero stock leaves Gia
                ' empty.
                If CDec(r("Sl_ton")) <> 0 Then r("Gia") = Math.Round(CDec(r("Du")) / CDec(r("Sl_ton")), 2)
                ' When ticked, this runs one customer lookup per line. A blank name keeps the
                ' original description.
                Dim kh = If(Chb_ThayDiengiaiBTenkh.Checked, VcText("SELECT ten_kh FROM dmkh WHERE Ma_kh = @p0", r("ma_kh")), "")
                If kh <> "" Then r("dien_giai") = kh
            Next
            ' The first lot's table becomes the result and later lots are merged into it, so the
            ' lots stay in query order.
            If t Is Nothing Then t = one Else t.Merge(one)
        Next
        ' Binding first lets the F12 panel show the newly focused lot.
        Grid_ktdmlo_ChiTiet.DataSource = t : Grid_Ktdmlo_ChiTiet_View_FocusedRowChanged(Nothing, Nothing)
        Dim cols = {"ma_vt|Vật tư|60", "so_lo|Số lô|60", "ngay_ct|Ngày|70", "so_ct|Số CT|70", "dien_giai|Diễn giải|150", "Tk_du|TK ĐƯ|45", "Sl_no|Nhập|55", "Sl_co|Xuất|55", "Sl_ton|Tồn|55", "Ps_no|Tiền nhập|80", "Ps_co|Tiền xuất|80", "Du|Tồn (tiền)|80"}
        ' The quantity-only option and template 1 both keep the first nine columns, ending at
        ' Sl_ton.
        If _chb_ChiInSoLuong.Checked OrElse OptMau_In.SelectedIndex = 1 Then cols = cols.Take(9).ToArray()
        Dim lotCols = {If(CheckEdit1.Checked, "Ngaylo", ""), If(chb_CoInHanDung.Checked, "Hansudung", ""), If(Chb_CoXuLyDgLo.Checked, "Gia", "")}
        ' Ticked lot columns are inserted after item and lot, in the order LotColumns lists them;
        ' unticked ones become "" in lotCols.
        cols = cols.Take(2).Concat(LotColumns.Where(Function(c) lotCols.Contains(c.Split("|"c)(0)))).Concat(cols.Skip(2)).ToArray()
        AccGridColumns(Grid_Ktdmlo_ChiTiet_View, cols)
        ' Excel export takes the whole table; the report uses the period text and the chosen
        ' columns.
        If _chb_ExToExcel.Checked Then AccExcel(Nothing, t, "SoChiTietLoHang") Else AccReport("SỔ CHI TIẾT LÔ HÀNG", AccPeriod(FronTime, ToiTime, ScanTime), t, cols)
    End Sub
End Class
