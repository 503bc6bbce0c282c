Public NotInheritable Class ReportPrintForm


    Private Conn As System.Data.SqlClient.SqlConnection
    Private Cmd As System.Data.SqlClient.SqlCommand
    Private tungay As String
    Private denngay As String
    Private thang As String
    Private nam_ns As String
    Private XauNoiMa As String
    Private duoc_sdbh As String
    Private check_XuLy_KhongBuTru As Boolean
    Private NgayCT As Date
    Private Tu_Ngay_CTu_No As Date
    Private Den_Ngay_CTU_No As Date
    Private ma_dvcq As String
    Private ma_dvqhns As String
    Private ma_dvsdns As String
    Private Lan As String
    Private Table_Donvi As DataTable
    Private Nguon_lua_chon As String
    Private MIdx As Integer

    ''' <summary>
    ''' DebuggerNonUserCode makes the debugger step over this constructor and its handler wiring, so
    ''' breakpoints belong in the handlers.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Public Sub New()
        InitializeComponent()
        ' Each event is attached once per form instance; adding a Handles clause for the same
        ' event would run that handler twice.
        AddHandler FormClosed, AddressOf ReportPrintForm_FormClosed
        AddHandler Load, AddressOf ReportPrintForm_Load
        AddHandler TxtNgayIn.KeyDown, AddressOf TxtNgayIn_KeyDown
        AddHandler TxtDenNgay.KeyDown, AddressOf TxtDenNgay_KeyDown
        AddHandler TxtThang.KeyDown, AddressOf TxtThang_KeyDown
        AddHandler TxtThang.SelectedIndexChanged, AddressOf TxtThang_SelectedIndexChanged
        AddHandler TxtTuNgay.KeyDown, AddressOf TxtTuNgay_KeyDown
        AddHandler Cmd_Thoat.Click, AddressOf Cmd_Thoat_Click
        AddHandler CmdIn.Click, AddressOf CmdIn_Click
    End Sub

    Private Sub ReportPrintForm_Load(ByVal sender As Object, ByVal e As EventArgs)
        OptLoaiTien.SelectedIndex = 0 : OptNgonNgu.SelectedIndex = 0 : OptMauIn.SelectedIndex = 0
        OptInTatCaCT.Checked = True
        AccInitPeriod(TxtThang, TxtTuNgay, TxtDenNgay, TxtNgayIn)
    End Sub

    Private Sub ReportPrintForm_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs)
        If Conn IsNot Nothing Then Conn.Dispose()
    End Sub

    Private Sub TxtNgayIn_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub TxtDenNgay_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub TxtThang_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub TxtTuNgay_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub TxtThang_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
        AccSetMonth(TxtThang, TxtTuNgay, TxtDenNgay)
    End Sub

    Private Sub Cmd_Thoat_Click(ByVal sender As Object, ByVal e As EventArgs)
        Close()
    End Sub

    ''' <summary>Print: the general journal of the period; without "all vouchers", the closing entries (KC) are left out; without "no offset", the lines on one account both sides.</summary>
    Private Sub CmdIn_Click(ByVal sender As Object, ByVal e As EventArgs)
        If Not BookPeriod(TxtTuNgay, TxtDenNgay, TxtNgayIn, Tu_Ngay_CTu_No, Den_Ngay_CTU_No, NgayCT) Then Return
        check_XuLy_KhongBuTru = OptXuLyKhongBuTru.Checked
        BookPrint("SỔ NHẬT KÝ CHUNG", "GENERAL JOURNAL", OptNgonNgu.SelectedIndex, OptLoaiTien.SelectedIndex = 1, OptMauIn.SelectedIndex,
                  If(OptInTatCaCT.Checked, "", " AND s.ma_ct <> 'KC'") & If(check_XuLy_KhongBuTru, "", If(OptMauIn.SelectedIndex = 1, " AND s.Tk <> s.Tk_du", " AND s.tk_no <> s.tk_co")),
                  New List(Of Object), Tu_Ngay_CTu_No, Den_Ngay_CTU_No, NgayCT)
    End Sub
End Class

''' <summary>
''' The account-book print forms (ReportPrintForm, DateRangePrintForm, LanguagePrintForm, SimplePrintForm, PrintOptionsForm..4,
''' VoucherPrintForm): the period read from the form, the general journal's rows, captions in Vietnamese, English or both.
''' </summary>
Friend Module BookPrints
    ''' <summary>Journal columns: field|Vietnamese|English|width.</summary>
    Friend ReadOnly JournalColumns As String() = {"ngay_ct|Ngày|Date|70", "so_ct|Số CT|Voucher|80", "dien_giai|Diễn giải|Description|220", "tk_no|TK nợ|Debit|60", "tk_co|TK có|Credit|60", "so_tien|Số tiền|Amount|100"}
    Friend ReadOnly LedgerColumns As String() = {"ngay_ct|Ngày|Date|70", "so_ct|Số CT|Voucher|80", "ma_ct|Loại CT|Type|45", "dien_giai|Diễn giải|Description|200", "Tk|TK|Account|50", "Tk_du|TK ĐƯ|Offset|50", "nguoi_lap|Người lập|Prepared by|80", "Ps_no|Phát sinh nợ|Debit|90", "Ps_co|Phát sinh có|Credit|90", "Du|Số dư|Balance|90"}

    ''' <summary>The from, to and print dates (dd/MM/yyyy; today without a print box); a date that does not read, or from after to, is refused with a message.</summary>
    Friend Function BookPeriod(ByVal fromBox As Control, ByVal toBox As Control, ByVal printBox As Control, ByRef d1 As Date, ByRef d2 As Date, ByRef printed As Date) As Boolean
        Dim ok = {fromBox, toBox, If(printBox, toBox)}.All(Function(b) Date.TryParseExact(b.Text.Trim(), "dd/MM/yyyy", Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, Nothing))
        If ok Then d1 = AccDate(fromBox) : d2 = AccDate(toBox) : printed = If(printBox Is Nothing, Today, AccDate(printBox))
        If ok AndAlso d1 <= d2 Then Return True
        VBMsg.Msg.Msg(If(ok, "Từ ngày phải trước đến ngày", "Ngày phải ghi dạng dd/MM/yyyy"), "FF")
        Return False
    End Function

    ''' <summary>The text in the language chosen: 0 Vietnamese, 1 English, 2 both.</summary>
    Friend Function BookText(ByVal vn As String, ByVal en As String, ByVal language As Integer) As String
        Return If(language = 1, en, If(language = 2, vn & " / " & en, vn))
    End Function

    ''' <summary>The columns named (all when none), captioned in the language chosen, as "field|caption|width".</summary>
    Friend Function BookColumns(ByVal columns As String(), ByVal language As Integer, ParamArray fields() As String) As String()
        Return columns.Select(Function(c) c.Split("|"c)).Where(Function(s) fields.Length = 0 OrElse fields.Contains(s(0))).Select(Function(s) s(0) & "|" & BookText(s(1), s(2), language) & "|" & s(3)).ToArray()
    End Function

    ''' <summary>The general journal: each voucher line (Ct s) from d1 to d2 under where, in VND or foreign currency; a total row last.</summary>
    Friend Function BookJournal(ByVal d1 As Date, ByVal d2 As Date, ByVal where As String, ByVal args As List(Of Object), ByVal nt As Boolean) As DataTable
        Dim t = AccQuery("SELECT s.ngay_ct, s.so_ct, s.ma_ct, s.dien_giai, s.tk_no, s.tk_co, s.ma_vv, s.so_hop_dong, s.nguoi_lap, s." & If(nt, "tien_nt", "so_tien") & " AS so_tien FROM Ct s WHERE s.ngay_ct >= " &
                         AccArg(args, d1) & " AND s.ngay_ct <= " & AccArg(args, d2) & where & " ORDER BY s.ngay_ct, s.so_ct, s.Id", args)
        For Each c As DataColumn In t.Columns : c.ReadOnly = False : c.AllowDBNull = True : Next
        Dim tot = t.NewRow() : tot("dien_giai") = "Cộng" : tot("so_tien") = t.Rows.Cast(Of DataRow)().Sum(Function(r) CDec(r("so_tien"))) : t.Rows.Add(tot)
        Return t
    End Function

    ''' <summary>
    ''' A journal shown as a report: style 0 one line per voucher line (debit and credit account), style 1 one line per account side
    ''' (the ledger's rows); the title in the language chosen, in colour unless black and white.
    ''' </summary>
    Friend Function BookPrint(ByVal vn As String, ByVal en As String, ByVal language As Integer, ByVal nt As Boolean, ByVal style As Integer, ByVal where As String, ByVal args As List(Of Object), ByVal d1 As Date, ByVal d2 As Date, ByVal printed As Date, Optional ByVal colour As Boolean = False) As DevExpress.XtraReports.UI.XtraReport
        Dim t = If(style = 1, AccLedger(d1, d2, where, args, nt, False, "s.ngay_ct, s.so_ct, s.Id, s.Ps_co"), BookJournal(d1, d2, where, args, nt))
        Dim cols = If(style = 1, BookColumns(LedgerColumns, language, "ngay_ct", "so_ct", "dien_giai", "Tk", "Tk_du", "Ps_no", "Ps_co"), BookColumns(JournalColumns, language))
        Return BookShow(BookText(vn, en, language), AccPeriod(d1, d2, printed), t, cols, colour)
    End Function

    ''' <summary>The rows as a report shown in preview, its title in colour unless black and white.</summary>
    Friend Function BookShow(ByVal title As String, ByVal subtitle As String, ByVal t As DataTable, ByVal cols As String(), ByVal colour As Boolean) As DevExpress.XtraReports.UI.XtraReport
        Dim rpt = AccBuildReport(title, subtitle, t, cols)
        If colour Then rpt.Bands(0).Controls(0).ForeColor = Color.DarkBlue
        rpt.ShowPreview()
        Return rpt
    End Function

    ''' <summary>Refuses, with a message, a print that needs an account when none is chosen.</summary>
    Friend Function BookAccount(ByVal tk As String) As Boolean
        If tk = "" Then VBMsg.Msg.Msg("Chưa chọn tài khoản", "FF")
        Return tk <> ""
    End Function
End Module
