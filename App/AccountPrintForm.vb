Imports System.Data.SqlClient
''' <summary>
''' The controls are declared in the designer half of this partial class; this half keeps the query
''' state and attaches the event handlers.
''' </summary>
Public NotInheritable Class AccountPrintForm
    Private Cnh As System.Data.SqlClient.SqlConnection
    Private Cmh As System.Data.SqlClient.SqlCommand
    Dim Sql As String
    Dim Para_1 As String
    Dim Para_2 As String
    Dim Para_3 As String
    Dim Para_4 As String
    Dim Para_5 As String
    Dim Para_6 As Date
    Dim Para_7 As Date
    Dim Para_8 As Date
    Dim Para_9 As String
    Dim Para_10 As String
    Dim Para_11 As String
    Dim Para_12 As String
    Dim Para_13 As String
    Dim Para_14 As String
    Dim Para_15 As Integer
    Dim Para_16 As Integer

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        ' This must follow InitializeComponent, which creates the controls being hooked. Before it
        ' those fields are Nothing, so AddHandler would throw NullReferenceException.
        AddHandler Me.Load, AddressOf HandleMadtpnKeyDown
        AddHandler Me.FormClosed, AddressOf HandleFormClosed
        AddHandler TxtNgayIn.KeyDown, AddressOf HandleOptionChanged
        AddHandler TxtDenNgay.KeyDown, AddressOf HandleDenNgayKeyDown
        AddHandler TxtThang.SelectedIndexChanged, AddressOf HandleFormClosed
        AddHandler TxtThang.KeyDown, AddressOf HandleFormClosed
        AddHandler TxtTuNgay.KeyDown, AddressOf HandleTuNgayKeyDown
        AddHandler CmdThoat.Click, AddressOf HandleCommandClick
        AddHandler CmdIn.Click, AddressOf HandleTuNgayKeyDown
        AddHandler Prg.Enter, AddressOf HandleDenNgayKeyDown
        AddHandler TxtMatk.KeyDown, AddressOf HandleCommandClick
        AddHandler TxtMadtpn.KeyDown, AddressOf HandleMadtpnKeyDown
        AddHandler OptInNhieu.SelectedIndexChanged, AddressOf HandleOptionChanged
    End Sub

    ' Each handler below serves the events the constructor gives it: a key in a field moves on at
    ' Enter, the other event does the form's work.
    Private Sub HandleMadtpnKeyDown(ByVal sender As Object, ByVal e As EventArgs)
        If TypeOf e Is KeyEventArgs Then AccEnterTab(e) : Return
        AccFill(TxtMatk, SqlAccounts)
        AccFill(TxtMadtpn, SqlPartners)
        OptLoaiTien.SelectedIndex = 0 : OptNgonNgu.SelectedIndex = 0 : OptInNhieu.SelectedIndex = 0
        AccInitPeriod(TxtThang, TxtTuNgay, TxtDenNgay, TxtNgayIn)
    End Sub

    Private Sub HandleFormClosed(ByVal sender As Object, ByVal e As EventArgs)
        If sender IsNot TxtThang Then
            If Cnh IsNot Nothing Then Cnh.Dispose()
        ElseIf TypeOf e Is KeyEventArgs Then
            AccEnterTab(e)
        Else
            AccSetMonth(TxtThang, TxtTuNgay, TxtDenNgay)
        End If
    End Sub

    Private Sub HandleOptionChanged(ByVal sender As Object, ByVal e As EventArgs)
        If TypeOf e Is KeyEventArgs Then AccEnterTab(e) : Return
        TxtMadtpn.Enabled = OptInNhieu.SelectedIndex = 0
    End Sub

    Private Sub HandleDenNgayKeyDown(ByVal sender As Object, ByVal e As EventArgs)
        If TypeOf e Is KeyEventArgs Then AccEnterTab(e) Else CmdIn.Focus()
    End Sub

    Private Sub HandleCommandClick(ByVal sender As Object, ByVal e As EventArgs)
        If TypeOf e Is KeyEventArgs Then AccEnterTab(e) Else Close()
    End Sub

    ''' <summary>Print: the account's ledger for one partner or for every partner, each with its opening and running balance.</summary>
    Private Sub HandleTuNgayKeyDown(ByVal sender As Object, ByVal e As EventArgs)
        If TypeOf e Is KeyEventArgs Then AccEnterTab(e) : Return
        Para_1 = AccValue(TxtMatk) : Para_2 = AccValue(TxtMadtpn)
        If Not BookPeriod(TxtTuNgay, TxtDenNgay, TxtNgayIn, Para_6, Para_7, Para_8) Then Return
        Para_15 = OptInNhieu.SelectedIndex
        If Para_1 = "" OrElse (Para_15 = 0 AndAlso Para_2 = "") Then
            MsgBox("Chưa chọn tài khoản hoặc đối tượng.", MsgBoxStyle.Exclamation) : Return
        End If
        Dim a As New List(Of Object), w = " AND s.Tk LIKE " & AccArg(a, Para_1 & "%")
        If Para_15 = 0 Then w &= " AND s.Ma_dtpn = " & AccArg(a, Para_2)
        If OptChiInhdNo.Checked Then w &= " AND s.Ma_dtpn IN (SELECT Ma_dtpn FROM v_so_cai WHERE Tk LIKE " & AccArg(a, Para_1 & "%") & " AND ngay_ct <= " & AccArg(a, Para_7) & " GROUP BY Ma_dtpn HAVING SUM(Ps_no - Ps_co) > 0)"
        Dim t = AccLedger(Para_6, Para_7, w, a, OptLoaiTien.SelectedIndex = 1, True, If(Para_15 = 0, "s.ngay_ct, s.so_ct", "s.Ma_dtpn, s.ngay_ct, s.so_ct"))
        AccReport(If(OptNgonNgu.SelectedIndex = 1, "PAYABLES/RECEIVABLES LEDGER", "SỔ CHI TIẾT CÔNG NỢ"), AccPeriod(Para_6, Para_7, Para_8, " - TK " & Para_1 & If(Para_15 = 0, " - " & Para_2, "")), t,
            "ngay_ct|Ngày|70", "so_ct|Số CT|80", "Ma_dtpn|Đối tượng|70", "dien_giai|Diễn giải|200", "Tk_du|TK ĐƯ|50", "Ps_no|Phát sinh nợ|90", "Ps_co|Phát sinh có|90", "Du|Số dư|90")
    End Sub
End Class

''' <summary>
''' What the account forms share: period fields (dd/MM/yyyy, the month of the working year), Enter as
''' Tab, lookups filled from the database, the ledger's rows (v_so_cai) for a choice, and the report
''' (XtraReport) that shows them.
''' </summary>
Friend Module AccountForms
    Friend Const SqlAccounts As String = "SELECT Tk, Ten_tk FROM dmtk ORDER BY Tk"
    Friend Const SqlPartners As String = "SELECT Ma_dtpn, Ten_dtpn FROM dmdtpn ORDER BY Ma_dtpn"
    Friend Const SqlMaterials As String = "SELECT Ma_vt, Ten_vt FROM dmvt ORDER BY Ma_vt"
    Friend Const SqlPartnerGroups As String = "SELECT DISTINCT Ma_nhom FROM dmdtpn WHERE Ma_nhom <> '' ORDER BY Ma_nhom"
    Friend Const SqlPartnerGroups1 As String = "SELECT DISTINCT Ma_nhom1 FROM dmdtpn WHERE Ma_nhom1 <> '' ORDER BY Ma_nhom1"
    Friend Const SqlMarketing As String = "SELECT Ma_tt, Ma_tt_Ten FROM dmbp ORDER BY Ma_tt"
    Friend ReadOnly BalanceColumns As String() = {"Ma|Mã|70", "Ten|Tên|150", "Dn_dau|Dư nợ đầu kỳ|85", "Dc_dau|Dư có đầu kỳ|85", "Ps_no|Phát sinh nợ|85", "Ps_co|Phát sinh có|85", "Dn_cuoi|Dư nợ cuối kỳ|85", "Dc_cuoi|Dư có cuối kỳ|85"}
    Friend ReadOnly StockColumns As String() = {"Ma|Mã vật tư|70", "Ten|Tên vật tư|140", "Sl_dau|SL đầu|55", "Dn_dau|Tiền đầu kỳ|80", "Sl_no|SL nhập|55", "Ps_no|Tiền nhập|80", "Sl_co|SL xuất|55", "Ps_co|Tiền xuất|80", "Sl_cuoi|SL cuối|55", "Dn_cuoi|Tiền cuối kỳ|80"}
    Friend ReadOnly StockLedgerColumns As String() = {"ngay_ct|Ngày|70", "so_ct|Số CT|80", "ma_vt|Vật tư|60", "dien_giai|Diễn giải|160", "Tk_du|TK ĐƯ|50", "Sl_no|SL nhập|55", "Ps_no|Tiền nhập|80", "Sl_co|SL xuất|55", "Ps_co|Tiền xuất|80", "Du|Tồn (tiền)|80"}
    ''' <summary>The report last shown by a print form.</summary>
    Friend AccLastReport As DevExpress.XtraReports.UI.XtraReport

    Friend Function AccDate(ByVal box As Control) As Date
        Return Date.ParseExact(box.Text.Trim(), "dd/MM/yyyy", Globalization.CultureInfo.InvariantCulture)
    End Function

    Friend Function AccDateText(ByVal d As Date) As String
        Return d.ToString("dd/MM/yyyy", Globalization.CultureInfo.InvariantCulture)
    End Function

    ''' <summary>From and to: the first and last day of the month chosen (items 01..12) in the working year.</summary>
    Friend Sub AccSetMonth(ByVal month As ComboBox, ByVal fromBox As Control, ByVal toBox As Control)
        If month.SelectedIndex < 0 Then Return
        Dim d As New Date(G.Von_bang_ngay.Year, month.SelectedIndex + 1, 1)
        fromBox.Text = AccDateText(d)
        toBox.Text = AccDateText(d.AddMonths(1).AddDays(-1))
    End Sub

    Friend Sub AccInitPeriod(ByVal month As ComboBox, ByVal fromBox As Control, ByVal toBox As Control, ByVal printBox As Control)
        month.SelectedIndex = G.Von_bang_ngay.Month - 1
        AccSetMonth(month, fromBox, toBox)
        printBox.Text = AccDateText(Today)
    End Sub

    Friend Sub AccEnterTab(ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
    End Sub

    ''' <summary>Adds value to the parameters and gives its name (@p0, @p1, ...).</summary>
    Friend Function AccArg(ByVal args As List(Of Object), ByVal value As Object) As String
        args.Add(value)
        Return "@p" & (args.Count - 1)
    End Function

    Friend Function AccQuery(ByVal sql As String, ByVal args As IEnumerable(Of Object)) As DataTable
        Dim t As New DataTable
        Using cn = NewConnection(), cmd As New SqlClient.SqlCommand(sql, cn)
            For Each v In args
                cmd.Parameters.AddWithValue("@p" & cmd.Parameters.Count, If(v, DBNull.Value))
            Next
            Call New SqlClient.SqlDataAdapter(cmd).Fill(t)
        End Using
        Return t
    End Function

    Friend Function AccExec(ByVal sql As String, ParamArray args() As Object) As Integer
        Using cn = NewConnection(), cmd As New SqlClient.SqlCommand(sql, cn)
            For Each v In args
                cmd.Parameters.AddWithValue("@p" & cmd.Parameters.Count, If(v, DBNull.Value))
            Next
            Return cmd.ExecuteNonQuery()
        End Using
    End Function

    ''' <summary>Fills a lookup with the rows of sql: its first column is the value, the second is shown.</summary>
    Friend Sub AccFill(ByVal lookup As DevExpress.XtraEditors.GridLookUpEdit, ByVal sql As String)
        Dim t = AccQuery(sql, {})
        lookup.Properties.ValueMember = t.Columns(0).ColumnName
        lookup.Properties.DisplayMember = t.Columns(0).ColumnName
        lookup.Properties.DataSource = t
    End Sub

    Friend Function AccValue(ByVal editor As Object) As String
        Return If(editor.EditValue, "").ToString().Trim()
    End Function

    ''' <summary>Opens the account lookup; the account chosen there is added to the list box.</summary>
    Friend Sub AccChoose(ByVal list As Control)
        Using f As New AccountLookupForm()
            If f.ShowDialog() = DialogResult.OK AndAlso f.Tag IsNot Nothing Then
                list.Text = If(list.Text.Trim() = "", "", list.Text.Trim() & ",") & f.Tag.ToString()
            End If
        End Using
    End Sub

    ''' <summary>Every account that the ledger's rows name, comma separated.</summary>
    Friend Function AccAll(Optional ByVal withPartners As Boolean = False) As String
        Return String.Join(",", AccQuery("SELECT DISTINCT Tk FROM v_so_cai" & If(withPartners, " WHERE Ma_dtpn IS NOT NULL AND Ma_dtpn <> ''", "") & " ORDER BY Tk", {}).Rows.Cast(Of DataRow)().Select(Function(r) CStr(r(0))))
    End Function

    ''' <summary>Condition on column for the accounts chosen: the list (comma separated) when byList, else the one account; with their sub-accounts when subs. Nothing chosen: no condition.</summary>
    Friend Function AccCondition(ByVal column As String, ByVal tk As String, ByVal list As String, ByVal byList As Boolean, ByVal subs As Boolean, ByVal args As List(Of Object)) As String
        Dim codes = If(byList, list, tk).Split(","c).Select(Function(c) c.Trim()).Where(Function(c) c <> "").ToList()
        If codes.Count = 0 Then Return ""
        Return " AND (" & String.Join(" OR ", codes.Select(Function(c) column & If(subs, " LIKE ", " = ") & AccArg(args, If(subs, c & "%", c)))) & ")"
    End Function

    ''' <summary>Conditions on the partner (s.Ma_dtpn; d is dmdtpn) for the values given; an empty value sets none.</summary>
    Friend Function AccPartnerCondition(ByVal args As List(Of Object), ByVal group As String, ByVal partner As String, ByVal prefix As String, ByVal group1 As String, ByVal marketing As String) As String
        Dim w = " AND s.Ma_dtpn <> ''"
        If group <> "" Then w &= " AND d.Ma_nhom = " & AccArg(args, group)
        If partner <> "" Then w &= " AND s.Ma_dtpn = " & AccArg(args, partner)
        If prefix <> "" Then w &= " AND s.Ma_dtpn LIKE " & AccArg(args, prefix & "%")
        If group1 <> "" Then w &= " AND d.Ma_nhom1 = " & AccArg(args, group1)
        If marketing <> "" Then w &= " AND d.Ma_tiep_thi = " & AccArg(args, marketing)
        Return w
    End Function

    ''' <summary>Condition on a code column: its characters from..to equal group (when given), and it starts with symbol (when given).</summary>
    Friend Function AccCutCondition(ByVal column As String, ByVal fromText As String, ByVal toText As String, ByVal group As String, ByVal symbol As String, ByVal args As List(Of Object)) As String
        Dim w = "", i = CInt(Val(fromText)), j = CInt(Val(toText))
        If group.Trim() <> "" AndAlso i > 0 AndAlso j >= i Then w &= " AND SUBSTRING(" & column & ", " & i & ", " & (j - i + 1) & ") = " & AccArg(args, group.Trim())
        If symbol.Trim() <> "" Then w &= " AND " & column & " LIKE " & AccArg(args, symbol.Trim() & "%")
        Return w
    End Function

    ''' <summary>A grid shows only the columns given ("field|caption|width"), with their captions.</summary>
    Friend Sub AccGridColumns(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView, ByVal columns As String())
        For Each c As DevExpress.XtraGrid.Columns.GridColumn In view.Columns
            Dim spec = columns.FirstOrDefault(Function(x) x.Split("|"c)(0) = c.FieldName)
            c.Visible = spec IsNot Nothing
            If spec IsNot Nothing Then c.Caption = spec.Split("|"c)(1)
        Next
    End Sub

    ''' <summary>The columns without the quantities (Sl_) unless asked.</summary>
    Friend Function AccColumns(ByVal columns As String(), ByVal quantity As Boolean) As String()
        Return columns.Where(Function(c) quantity OrElse Not c.StartsWith("Sl_")).ToArray()
    End Function

    ''' <summary>The rows into a new Excel workbook named as given (UiExcel), instead of the report.</summary>
    Friend Sub AccExcel(ByRef xl As Microsoft.Office.Interop.Excel.Application, ByVal t As DataTable, ByVal name As String)
        t.TableName = name
        Sd_xls_with_format_through_datatable(xl, t, t.Rows.Count + 1, t.Columns.Count, 1)
    End Sub

    ''' <summary>
    ''' The ledger's rows (v_so_cai s, partner d) from d1 to d2 under the condition where (values in args), ordered as
    ''' asked; with opening, the balance before d1 first and the running balance Du; a total row last (Du typed as the amounts, so that the books of several partners merge). more: further columns (", expr AS name").
    ''' Ordered by an account, partner, item or contract before the date (not the voucher number), each of them runs its own balance, headed by its own opening balance.
    ''' </summary>
    Friend Function AccLedger(ByVal d1 As Date, ByVal d2 As Date, ByVal where As String, ByVal args As List(Of Object), ByVal nt As Boolean, ByVal opening As Boolean, Optional ByVal order As String = "s.ngay_ct, s.so_ct", Optional ByVal more As String = "") As DataTable
        Dim sfx = If(nt, "_nt", ""), a1 = AccArg(args, d1), a2 = AccArg(args, d2), g = order.IndexOf(", s.ngay_ct"), grp = If(g > 0 AndAlso Not order.StartsWith("s.so_ct"), order.Substring(0, g), "")
        Dim t = AccQuery("SELECT s.ngay_ct, s.so_ct, s.ma_ct, s.dien_giai, s.Tk, s.Tk_du, s.Ma_dtpn, d.Ten_dtpn, s.ma_kh, s.so_hop_dong, s.so_hoadon, s.nguoigiao, s.nguoi_lap, s.ma_vt, s.ma_kho, s.Sl_no, s.Sl_co, s.Ps_no" & sfx & " AS Ps_no, s.Ps_co" & sfx & " AS Ps_co, s.Ps_no" & sfx & " AS Du" & more & ", " & If(grp = "", "''", grp) & " AS Grp" &
            " FROM v_so_cai s LEFT JOIN dmdtpn d ON d.Ma_dtpn = s.Ma_dtpn WHERE s.ngay_ct >= " & a1 & " AND s.ngay_ct <= " & a2 & where & " ORDER BY " & order, args)
        For Each c As DataColumn In t.Columns
            c.ReadOnly = False : c.AllowDBNull = True
        Next
        Dim du As Decimal = 0, no As Decimal = 0, co As Decimal = 0, total As Decimal = 0, starts As New Dictionary(Of String, Decimal)
        If opening Then
            For Each r As DataRow In AccQuery("SELECT " & If(grp = "", "''", grp) & ", ISNULL(SUM(s.Ps_no" & sfx & " - s.Ps_co" & sfx & "), 0) FROM v_so_cai s LEFT JOIN dmdtpn d ON d.Ma_dtpn = s.Ma_dtpn WHERE s.ngay_ct < " & a1 & where & If(grp = "", "", " GROUP BY " & grp), args).Rows
                Dim k = r(0).ToString() : starts(k) = If(starts.ContainsKey(k), starts(k), 0D) + CDec(r(1))
            Next
        End If
        ' Each group's lines (one group when not grouped) after its opening row, the groups in the order of their codes.
        Dim gi = t.Columns("Grp").Ordinal, lines = t.Rows.Cast(Of DataRow)().Select(Function(r) r.ItemArray).ToList(), col = Text.RegularExpressions.Regex.Match(grp, "s\.(\w+)").Groups(1).Value
        t.Rows.Clear()
        For Each k In lines.Select(Function(v) v(gi).ToString()).Union(starts.Keys).OrderBy(Function(x) x, StringComparer.Ordinal).ToList()
            du = If(starts.ContainsKey(k), starts(k), 0D)
            If opening Then
                Dim r = t.Rows.Add() : r("dien_giai") = "Số dư đầu kỳ" : r("Du") = du
                If col <> "" Then r(col) = k
            End If
            For Each v In lines.Where(Function(x) x(gi).ToString() = k)
                Dim r = t.Rows.Add(v)
                If IsDBNull(r("Ps_no")) Then Continue For
                no += CDec(r("Ps_no")) : co += CDec(r("Ps_co")) : du += CDec(r("Ps_no")) - CDec(r("Ps_co"))
                r("Du") = du
            Next
            total += du
        Next
        t.Columns.Remove("Grp")
        Dim tr = t.NewRow() : tr("dien_giai") = "Cộng phát sinh" : tr("Ps_no") = no : tr("Ps_co") = co : tr("Du") = total : t.Rows.Add(tr)
        Return t
    End Function

    ''' <summary>
    ''' Balances grouped by key (v_so_cai s, joined as asked) up to d2 under the condition where: opening (before d1),
    ''' debit (less the discount if asked) and credit from d1, closing, split into debit (Dn_) and credit (Dc_) sides;
    ''' quantities likewise. A total row last. apart (", column"): the balances split per that column within each key, their sides summed.
    ''' </summary>
    Friend Function AccBalances(ByVal d1 As Date, ByVal d2 As Date, ByVal key As String, ByVal name As String, ByVal join As String, ByVal where As String, ByVal args As List(Of Object), ByVal nt As Boolean, Optional ByVal lessDiscount As Boolean = False, Optional ByVal apart As String = "") As DataTable
        Dim sfx = If(nt, "_nt", ""), a1 = AccArg(args, d1), a2 = AccArg(args, d2)
        Dim sums = Function(no As String, co As String) "SUM(CASE WHEN s.ngay_ct < " & a1 & " THEN s." & no & " - s." & co & " ELSE 0 END), SUM(CASE WHEN s.ngay_ct >= " & a1 & " THEN s." & no & " ELSE 0 END), SUM(CASE WHEN s.ngay_ct >= " & a1 & " THEN s." & co & " ELSE 0 END)"
        Dim t = AccQuery("SELECT " & key & " AS Ma, MAX(" & name & ") AS Ten, " & sums("Ps_no" & sfx & If(lessDiscount, " - s.chiet_khau", ""), "Ps_co" & sfx) & ", " & sums("Sl_no", "Sl_co") &
            " FROM v_so_cai s" & join & " WHERE s.ngay_ct <= " & a2 & where & " GROUP BY " & key & apart & " ORDER BY " & key, args)
        Dim r As New DataTable
        For Each c In "Ma Ten Dn_dau Dc_dau Ps_no Ps_co Dn_cuoi Dc_cuoi Sl_dau Sl_no Sl_co Sl_cuoi".Split(" "c)
            r.Columns.Add(c, If(c.StartsWith("Ma") OrElse c.StartsWith("Ten"), GetType(String), GetType(Decimal)))
        Next
        Dim tot(11) As Decimal
        For Each x As DataRow In t.Rows
            Dim v = Enumerable.Range(2, 6).Select(Function(i) If(IsDBNull(x(i)), 0D, CDec(x(i)))).ToArray(), du = v(0) + v(1) - v(2)
            Dim row = New Object() {x(0), x(1), Math.Max(v(0), 0), Math.Max(-v(0), 0), v(1), v(2), Math.Max(du, 0), Math.Max(-du, 0), v(3), v(4), v(5), v(3) + v(4) - v(5)}
            For i = 2 To 11 : tot(i) += CDec(row(i)) : Next
            Dim last = If(apart <> "" AndAlso r.Rows.Count > 0, r.Rows(r.Rows.Count - 1), Nothing)
            If last IsNot Nothing AndAlso Equals(last(0), x(0)) Then
                For i = 2 To 11 : last(i) = CDec(last(i)) + CDec(row(i)) : Next
            Else
                r.Rows.Add(row)
            End If
        Next
        Dim total = r.Rows.Add() : total("Ten") = "Cộng"
        For i = 2 To 11 : total(i) = tot(i) : Next
        Return r
    End Function

    ''' <summary>Shows rows as a report (AccBuildReport makes it): title and subtitle, a header, then one line per row with the columns given as "field|caption|width".</summary>
    Friend Function AccReport(ByVal title As String, ByVal subtitle As String, ByVal rows As DataTable, ParamArray columns() As String) As DevExpress.XtraReports.UI.XtraReport
        Dim rpt = AccBuildReport(title, subtitle, rows, columns)
        rpt.ShowPreview()
        Return rpt
    End Function

    Friend Function AccBuildReport(ByVal title As String, ByVal subtitle As String, ByVal rows As DataTable, ByVal columns() As String) As DevExpress.XtraReports.UI.XtraReport
        Dim rpt As New DevExpress.XtraReports.UI.XtraReport With {.DataSource = rows, .Landscape = columns.Sum(Function(c) CInt(c.Split("|"c)(2))) > 760}
        Dim head As New DevExpress.XtraReports.UI.ReportHeaderBand With {.HeightF = 70}, page As New DevExpress.XtraReports.UI.PageHeaderBand With {.HeightF = 24}
        Dim detail As New DevExpress.XtraReports.UI.DetailBand With {.HeightF = 20}
        Dim lbl = Function(text As String, lx As Single, ly As Single, lw As Single, f As Font) New DevExpress.XtraReports.UI.XRLabel With {.Text = text, .LocationF = New PointF(lx, ly), .SizeF = New SizeF(lw, 20), .Font = f}
        head.Controls.Add(lbl(title, 40, 10, 700, New Font("Tahoma", 12, FontStyle.Bold)))
        head.Controls.Add(lbl(subtitle, 40, 38, 700, Nothing))
        Dim x As Single = 40
        For Each c In columns
            Dim s = c.Split("|"c), w = CSng(s(2)), col = rows.Columns(s(0))
            ' Numbers (#,##0.##) and dates (dd/MM/yyyy) are shown from a text column beside theirs.
            If col IsNot Nothing AndAlso col.DataType IsNot GetType(String) AndAlso Not rows.Columns.Contains(s(0) & "_s") Then
                rows.Columns.Add(s(0) & "_s", GetType(String))
                For Each r As DataRow In rows.Rows
                    If Not IsDBNull(r(col)) Then r(s(0) & "_s") = If(TypeOf r(col) Is Date, AccDateText(CDate(r(col))), CDec(r(col)).ToString("#,##0.##", Globalization.CultureInfo.InvariantCulture))
                Next
            End If
            If col IsNot Nothing AndAlso col.DataType IsNot GetType(String) Then s(0) &= "_s"
            page.Controls.Add(lbl(s(1), x, 2, w, New Font("Tahoma", 8, FontStyle.Bold)))
            Dim cell = lbl("", x, 0, w, New Font("Tahoma", 8))
            cell.DataBindings.Add("Text", Nothing, s(0))
            detail.Controls.Add(cell)
            x += w
        Next
        rpt.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {head, page, detail})
        AccLastReport = rpt
        Return rpt
    End Function

    ''' <summary>The period and the print date as the reports' subtitle.</summary>
    Friend Function AccPeriod(ByVal d1 As Date, ByVal d2 As Date, ByVal printed As Date, Optional ByVal more As String = "") As String
        Return "Từ ngày " & AccDateText(d1) & " đến ngày " & AccDateText(d2) & more & "   (in ngày " & AccDateText(printed) & ")"
    End Function
End Module
