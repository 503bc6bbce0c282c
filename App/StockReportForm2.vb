Partial Public Class StockReportForm2
    Dim Cnn As SqlClient.SqlConnection
    Dim Cmd As SqlClient.SqlCommand
    Dim SQL As String
    Dim sTs As String
    Dim sTenTS As String
    Dim sLoai_Ts As String
    Dim sLoai_Rpt As String
    Dim sTaiKhoan As String
    Dim dLastUpdate As DateTime
    Dim dLast_DauKy As DateTime
    Dim dTo_date As DateTime
    Dim dTu_Ngay As String
    Dim dDen_Ngay As String
    Dim sUserId As String
    Dim sCheck_Cot As String
    Dim sdsMaKho As String
    Dim sdsMaNhom As String
    Dim sdsMaTaiKhoan As String
    Dim sdsAll As String
    Dim sdsAllKho As String
    Dim sdsAllTaiKhoan As String
    Dim Ma_kho, TenKho, Header2 As String
    Dim Makhos As String
    Dim sThang As String
    Dim sNam As String
    Dim sTuNgay As String
    Dim sDenNgay As String
    Dim sTienTS As String
    Dim sDenSoKyTu As String
    Dim iInSoLuong, iInSubTotal, iIn2DVT, iInTenKho As Integer
    Dim sTuSoKyTu As String
    Dim sKyHieu As String
    Dim MaLoc As String
    Dim sMaTaiKhoan, sTaiKhoan_Rpt As String
    Dim sTK_List, sNHomTK_List As List(Of String)
    Dim iSoThanhPhan As List(Of Integer)
    Dim sCheckListTK, sCheckListKho As Boolean

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub
    ' No constructor wires these: the form's WithEvents controls do, through Handles.
    Private Sub StockReportForm2_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        AccFill(AccountCodeEdit, SqlAccounts) : AccFill(WarehouseEdit, SqlWarehouses) : AccFill(ItemGroupEdit, "SELECT Ma_nhom, Ten_nhom FROM dmnhomvt ORDER BY Ma_nhom")
        TemplateRadio.SelectedIndex = 0 : CurrencyTypeEdit.SelectedIndex = 0 : SubtotalGroupEdit.SelectedIndex = 0 : QuantityEdit.SelectedIndex = 0
        CheckAllAccountsCheck.Checked = True
        AccInitPeriod(MonthEdit, FromDateEdit, ToDateEdit, PrintDateEdit)
    End Sub

    Private Sub MonthEdit_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles MonthEdit.SelectedIndexChanged
        AccSetMonth(MonthEdit, FromDateEdit, ToDateEdit)
    End Sub

    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ExitButton.Click
        Close()
    End Sub

    Private Sub ChooseAccountsButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ChooseAccountsButton.Click
        AccChoose(AccountListEdit)
        PrintByAccountsCheck.Checked = AccountListEdit.Text <> ""
    End Sub

    Private Sub ListWarehouseAccountsButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ListWarehouseAccountsButton.Click
        AccountListEdit.Text = StockAccountList()
        PrintByAccountsCheck.Checked = True
    End Sub

    Private Sub ChooseWarehouseButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ChooseWarehouseButton.Click
        If AccValue(WarehouseEdit) = "" Then Return
        WarehouseListEdit.Text = If(WarehouseListEdit.Text.Trim() = "", "", WarehouseListEdit.Text.Trim() & ",") & AccValue(WarehouseEdit)
        PrintByWarehousesCheck.Checked = True
    End Sub

    ''' <summary>Print: the stock card of the item, or of each item whose code fits the filter (characters from..to equal to the group, the symbol it starts with) one after another: each receipt and issue with the running quantity (and the amounts with the second template); the unit and the warehouse's name if asked.</summary>
    Private Sub Cmd_In_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Cmd_In.Click
        MaLoc = txt_Mahh.Text.Trim()
        Dim d1, d2 As Date, a As New List(Of Object), cut = AccCutCondition("s.ma_vt", TxtTuSoKyTu.Text, ToCharCountEdit.Text, AccValue(ItemGroupEdit), SymbolEdit.Text, a)
        If MaLoc = "" AndAlso cut = "" Then MsgBox("Chưa chọn vật tư.", MsgBoxStyle.Exclamation) : Return
        If Not BookPeriod(FromDateEdit, ToDateEdit, PrintDateEdit, d1, d2, Nothing) Then Return
        Makhos = If(CheckAllWarehousesCheck.Checked, "", If(PrintByWarehousesCheck.Checked, WarehouseListEdit.Text, AccValue(WarehouseEdit)))
        sMaTaiKhoan = If(CheckAllAccountsCheck.Checked, "", If(PrintByAccountsCheck.Checked, AccountListEdit.Text, AccValue(AccountCodeEdit)))
        Dim items = If(MaLoc <> "", {MaLoc}, AccQuery("SELECT DISTINCT s.ma_vt FROM v_so_cai s WHERE s.ngay_ct <= " & AccArg(a, d2) & cut & StockCondition(a, sMaTaiKhoan, Makhos) & " ORDER BY s.ma_vt", a).Rows.Cast(Of DataRow)().Select(Function(r) CStr(r(0))).ToArray())
        If items.Length = 0 Then MsgBox("Không có vật tư nào theo điều kiện đã chọn.", MsgBoxStyle.Exclamation) : Return
        Dim t As DataTable = Nothing
        For Each vt In items
            Dim b As New List(Of Object), one = StockLedger(d1, d2, StockCondition(b, sMaTaiKhoan, Makhos, vt), b, CurrencyTypeEdit.SelectedIndex = 1), dvt = VcText("SELECT Dvt FROM dmvt WHERE Ma_vt = @p0", vt)
            one.Columns.Add("Dvt") : one.Columns.Add("Ten_kho")
            For Each r As DataRow In one.Rows
                r("ma_vt") = vt : r("Dvt") = dvt : r("Ten_kho") = VcText("SELECT Ten_Kho FROM bDanhMucMaKhoHang WHERE MK_Kho = @p0", r("ma_kho"))
            Next
            If t Is Nothing Then t = one Else t.Merge(one)
        Next
        Dim cols = If(items.Length > 1, {"ma_vt|Vật tư|60"}, {}).Concat(StockCardColumns).Concat(If(PrintUnit2Check.Checked, {"Dvt|ĐVT|40"}, {})).Concat(If(PrintWarehouseNameCheck.Checked, {"ma_kho|Kho|40", "Ten_kho|Tên kho|100"}, {}))
        cols = cols.Concat(If(TemplateRadio.SelectedIndex = 1, {"Ps_no|Tiền nhập|80", "Ps_co|Tiền xuất|80", "Du|Tồn (tiền)|80"}, {}))
        AccReport("THẺ KHO", AccPeriod(d1, d2, AccDate(PrintDateEdit), If(items.Length = 1, " - " & items(0), "") & If(Makhos = "", "", " - Kho " & Makhos)), t, cols.ToArray())
    End Sub
End Class

''' <summary>
''' What the stock, warehouse and lot books share: the stock accounts (15x) and warehouses, the condition of a choice
''' on the ledger's stock rows (v_so_cai), the stock ledger with its running quantity, and the lots (ktdmlo, Ct.so_lo).
''' </summary>
Friend Module StockForms
    Friend Const SqlWarehouses As String = "SELECT MK_Kho, Ten_Kho FROM bDanhMucMaKhoHang ORDER BY MK_Kho"
    Friend Const SqlCustomers As String = "SELECT Ma_kh, ten_kh FROM dmkh ORDER BY Ma_kh"
    Friend ReadOnly StockCardColumns As String() = {"ngay_ct|Ngày|70", "so_ct|Số CT|80", "dien_giai|Diễn giải|170", "Tk_du|TK ĐƯ|50", "Sl_no|Nhập|60", "Sl_co|Xuất|60", "Sl_ton|Tồn|60"}

    ''' <summary>The stock accounts (15x) that the vouchers name with an item, comma separated.</summary>
    Friend Function StockAccountList() As String
        Return String.Join(",", AccQuery("SELECT DISTINCT Tk FROM v_so_cai WHERE Tk LIKE '15%' AND ma_vt <> '' ORDER BY Tk", {}).Rows.Cast(Of DataRow)().Select(Function(r) CStr(r(0))))
    End Function

    ''' <summary>The column IN the comma-separated codes given (none: no condition).</summary>
    Friend Function StockIn(ByVal column As String, ByVal list As String, ByVal args As List(Of Object)) As String
        Dim codes = list.Split(","c).Select(Function(c) c.Trim()).Where(Function(c) c <> "").ToList()
        If codes.Count = 0 Then Return ""
        Return " AND " & column & " IN (" & String.Join(", ", codes.Select(Function(c) AccArg(args, c))) & ")"
    End Function

    ''' <summary>The ledger's stock rows: an item on the accounts given (with their sub-accounts; none: every 15x account), in the warehouses given, of the item given.</summary>
    Friend Function StockCondition(ByVal args As List(Of Object), ByVal accounts As String, ByVal warehouses As String, Optional ByVal item As String = "") As String
        Dim w = AccCondition("s.Tk", "", accounts, True, True, args)
        If w = "" Then w = " AND s.Tk LIKE '15%'"
        w = " AND s.ma_vt <> ''" & w & StockIn("s.ma_kho", warehouses, args)
        If item <> "" Then w &= " AND s.ma_vt = " & AccArg(args, item)
        Return w
    End Function

    ''' <summary>The ledger (AccLedger: opening row first, total last) with the running quantity Sl_ton; the total row holds the quantities in and out.</summary>
    Friend Function StockLedger(ByVal d1 As Date, ByVal d2 As Date, ByVal where As String, ByVal args As List(Of Object), ByVal nt As Boolean, Optional ByVal order As String = "s.ngay_ct, s.so_ct") As DataTable
        Dim t = AccLedger(d1, d2, where, args, nt, True, order)
        ' AccLedger gave d1 the second last parameter.
        Dim q = CDec(AccQuery("SELECT ISNULL(SUM(s.Sl_no - s.Sl_co), 0) FROM v_so_cai s WHERE s.ngay_ct < @p" & (args.Count - 2) & where, args).Rows(0)(0))
        t.Columns.Add("Sl_ton", GetType(Decimal))
        For Each r As DataRow In t.Rows
            If Not IsDBNull(r("Sl_no")) Then q += CDec(r("Sl_no")) - CDec(r("Sl_co"))
            r("Sl_ton") = q
        Next
        Dim last = t.Rows(t.Rows.Count - 1)
        last("Sl_no") = t.Compute("SUM(Sl_no)", "") : last("Sl_co") = t.Compute("SUM(Sl_co)", "")
        Return t
    End Function
    ''' <summary>
    ''' The issues from stock (rows where the stock account is credited) from d1 to d2 under where: each line, or summed by
    ''' the columns of group, with the revenue (the revenue accounts' credits for the item and customer) when accounts are
    ''' given; a total row last. More columns of the lines (", s.ma_ct ...") go after the amount when given.
    ''' </summary>
    Friend Function StockIssues(ByVal d1 As Date, ByVal d2 As Date, ByVal where As String, ByVal args As List(Of Object), ByVal group As String, Optional ByVal revenue As String = "", Optional ByVal more As String = "") As DataTable
        Dim a1 = AccArg(args, d1), a2 = AccArg(args, d2), period = " ngay_ct >= " & a1 & " AND ngay_ct <= " & a2
        Dim cols = If(group = "", "s.ngay_ct, s.so_ct, s.dien_giai, s.Tk_du, s.ma_kh, s.ma_kho, s.ma_vt, v.Ten_vt, s.Sl_co, s.Ps_co" & more,
            group & ", MAX(v.Ten_vt) AS Ten_vt, SUM(s.Sl_co) AS Sl_co, SUM(s.Ps_co) AS Ps_co")
        If revenue <> "" Then cols &= ", (SELECT ISNULL(SUM(r.so_tien), 0) FROM Ct r WHERE r." & period & " AND r.ma_vt = s.ma_vt" & If(group.Split(","c).Select(Function(g) g.Trim()).Contains("s.ma_kh"), " AND r.ma_kh = s.ma_kh", "") & AccCondition("r.tk_co", "", revenue, True, True, args) & ") AS Doanh_thu"
        Dim t = AccQuery("SELECT " & cols & " FROM v_so_cai s LEFT JOIN dmvt v ON v.Ma_vt = s.ma_vt WHERE s." & period & " AND (s.Sl_co <> 0 OR s.Ps_co <> 0)" & where &
            If(group = "", " ORDER BY s.ngay_ct, s.so_ct", " GROUP BY " & group & " ORDER BY " & group), args)
        Dim total = t.NewRow()
        For Each c As DataColumn In t.Columns
            c.ReadOnly = False : c.AllowDBNull = True
            If {"Sl_co", "Ps_co", "Doanh_thu"}.Contains(c.ColumnName) Then total(c) = t.Compute("SUM(" & c.ColumnName & ")", "")
        Next
        total("Ten_vt") = "Cộng" : t.Rows.Add(total)
        Return t
    End Function

    Friend ReadOnly LotColumns As String() = {"ma_vt|Vật tư|60", "Ten_vt|Tên vật tư|130", "so_lo|Số lô|70", "Ngaylo|Ngày lô|70", "Hansudung|Hạn dùng|70", "ma_kho|Kho|50", "Tk|TK|40", "Sl_ton|Tồn|60", "Gia|Giá|70"}

    ''' <summary>
    ''' The lots in stock up to a day (the vouchers' lines with a lot, Ct.so_lo: received on a stock account, issued from it),
    ''' per item, lot, warehouse and account, with their dates (ktdmlo) and average cost; the oldest lot first.
    ''' </summary>
    Friend Function LotStock(ByVal asOf As Date, Optional ByVal item As String = "") As DataTable
        Dim a As New List(Of Object), d = AccArg(a, asOf), w = " AND so_lo <> '' AND ngay_ct <= " & d & If(item = "", "", " AND ma_vt = " & AccArg(a, item))
        Return AccQuery("SELECT y.*, v.Ten_vt, l.Ngaylo, l.Hansudung, y.Tien_ton / y.Sl_ton AS Gia FROM (SELECT x.ma_vt, x.so_lo, x.ma_kho, x.Tk, SUM(x.sl) AS Sl_ton, SUM(x.tien) AS Tien_ton FROM (" &
            "SELECT ma_vt, so_lo, ma_kho, tk_no AS Tk, so_luong AS sl, so_tien AS tien FROM Ct WHERE tk_no LIKE '15%'" & w & " UNION ALL " &
            "SELECT ma_vt, so_lo, ma_kho, tk_co, -so_luong, -so_tien FROM Ct WHERE tk_co LIKE '15%'" & w & ") x GROUP BY x.ma_vt, x.so_lo, x.ma_kho, x.Tk HAVING SUM(x.sl) > 0) y " &
            "LEFT JOIN ktdmlo l ON l.Madm = y.ma_vt AND l.Solo = y.so_lo LEFT JOIN dmvt v ON v.Ma_vt = y.ma_vt ORDER BY y.ma_vt, l.Ngaylo, y.so_lo", a)
    End Function
End Module
