' Builds a debt ledger for one account and hands it to a report routine, for either one chosen
' partner or every partner the account names. Load registers the form in a shared weak-reference
' list, fills the option lists and bindings, and queues three lookup builds. Closing removes the
' form from that list again. On print, CmdIn_Click checks the input and settles the period, then
' picks the partners. DebtBook runs AccLedger per partner and merges the parts, and the first and
' last balances and a column spec go to AccReport. DebtVouchers, in the same module, lists voucher
' lines, drops those outside a voucher-number range and appends a total row.
Imports VB = Microsoft.VisualBasic
Imports System.Data.SqlClient


Public NotInheritable Class PrintReportForm

    Dim cnSQl As SqlConnection
    Dim CmdSQL As SqlCommand

    Dim sTen_Form As String

    Dim sTag_Name_Loai_Tien As String
    Dim sTag_Name_Ngon_Ngu As String
    Dim sTag_Name_Mau_In As String
    Dim sTag_Name_Ma_Tk As String

    Dim sTag_Name_Ma_Dt As String
    Dim sTag_Name_Ma_Ct As String
    Dim sTen_Db_Dang_Ket_Noi As String
    Dim sTen_Server_Dang_Ket_Noi As String
    Dim soTam As String
    Dim stb As String
    Dim dont As String
    Dim chon_In As Long


    Dim no11 As Double
    Dim no211 As Double
    Dim no212 As Double
    Dim no2111 As Double
    Dim no2112 As Double
    Dim ck11 As Double
    Dim ck211 As Double
    Dim ck212 As Double
    Dim ck2111 As Double
    Dim ck2112 As Double
    Dim duno_dauky As Double
    Dim duno_cuoiky As Double
    Dim denngay As Date
    Dim tungay As Date
    Dim tuthangnam As Date
    Dim psi As String
    Dim Pso As String
    Dim pso1 As String
    Dim xlapp1 As Microsoft.Office.Interop.Excel.Application


#Region "INIT FORM PROCESS"

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        ' Wired here, before Load runs, so setting TxtThang's index during Load already fires the
        ' month handler that fills the two date boxes.
        AddHandler TxtNgayIn.KeyDown, AddressOf TxtNgayIn_KeyDown
        AddHandler TxtDenNgay.KeyDown, AddressOf TxtDenNgay_KeyDown
        AddHandler TxtThang.SelectedIndexChanged, AddressOf TxtThang_SelectedIndexChanged
        AddHandler TxtThang.KeyDown, AddressOf TxtThang_KeyDown
        AddHandler TxtTuNgay.KeyDown, AddressOf TxtTuNgay_KeyDown
        AddHandler Cmd_Thoat.Click, AddressOf Cmd_Thoat_Click
        AddHandler CmdIn.Click, AddressOf CmdIn_Click
        AddHandler TxtMatk.KeyDown, AddressOf TxtMatk_KeyDown
        AddHandler TxtMadtpn.KeyDown, AddressOf TxtMadtpn_KeyDown
        AddHandler TxtMaCt.KeyDown, AddressOf TxtMaCt_KeyDown
    End Sub

    Private Sub Events_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Delete_Me(Me)
    End Sub 'Form_Closed


#End Region

#Region " Khai b?o bi?n"
    ''' <summary>
    ''' Shared by all instances and held weakly, so a closed form that was never removed does not
    ''' stay alive; both add and delete prune dead entries.
    ''' </summary>
    Private Shared oForm_List As New List(Of WeakReference)
#End Region

#Region " DELCARE COMMON-FUNCTION "
    Private Sub Delete_Me(ByVal Current_Form As Form)
        delete_Instance_Form(oForm_List, Current_Form)
    End Sub 'delete_Me

#End Region

#Region " Event Form "


    Private Sub New_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        add_Instance_Form(oForm_List, Me)

        Me.Tag = sTen_Form

        'Lay du lieu len comno
        Ham.Get_Mau_Bao_Cao(Me.OptNgonNgu)
        Ham.Get_Mau_In(Me.OptMauIn)
        Ham.Get_Kieu_Mot_Nhieu(Me.OptKieuMotNhieu)

        DM.ccBase.SetDataBindingKhachHang(TxtMaCtView)
        DM.ccBase.SetDataBindingKhachHang(TxtMatkView)

        DM.ccBase.SetDataBindingThcp(TxtMadtpnView)


        TxtNgayIn.Text = Date.Now.ToString("dd/MM/yyyy")
        ' SelectedIndex is zero-based, so month 3 of G.Von_bang_ngay selects index 2; the change
        ' runs AccSetMonth and sets the date range.
        TxtThang.SelectedIndex = G.Von_bang_ngay.Month - 1


        Me.Cmd_Thoat.Select()

        ' Queued on pool threads so Load returns without waiting; the three lookups finish in no
        ' fixed order.
        System.Threading.ThreadPool.QueueUserWorkItem(Sub() Call DM.ccBase.ccCreateTableLookup("DON_VI", TxtMaCt, {}, {"TEN_DON_VI"}, 0, 0, 400))
        System.Threading.ThreadPool.QueueUserWorkItem(Sub() Call DM.ccBase.ccCreateTableLookup("DTPN", TxtMadtpn, {}, {"TEN_DTPN"}, 0, 0, 400))
        System.Threading.ThreadPool.QueueUserWorkItem(Sub() Call DM.ccBase.ccCreateTableLookup("TK", TxtMatk, {}, {"TEN_TK"}, 0, 0, 500))

        Dim PQ As New PhamQuyen
    End Sub

#End Region

#Region " Handlers "
    Private Sub TxtThang_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
        AccSetMonth(TxtThang, TxtTuNgay, TxtDenNgay)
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

    Private Sub TxtMatk_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub TxtMadtpn_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub TxtMaCt_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub Cmd_Thoat_Click(ByVal sender As Object, ByVal e As EventArgs)
        Close()
    End Sub

    ''' <summary>Print: the account's debt book for the partner chosen (one) or for each partner of the account (many), each with its balances.</summary>
    Private Sub CmdIn_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' An index of 0 prints one partner; any other index prints every partner found for the
        ' account.
        sTag_Name_Ma_Tk = AccValue(TxtMatk) : sTag_Name_Ma_Dt = AccValue(TxtMadtpn) : chon_In = OptKieuMotNhieu.SelectedIndex
        ' The account is needed in both modes, while a partner is needed only in the single mode.
        If sTag_Name_Ma_Tk = "" Then MsgBox("Chưa chọn tài khoản.", MsgBoxStyle.Exclamation) : Return
        If chon_In = 0 AndAlso sTag_Name_Ma_Dt = "" Then MsgBox("Chưa chọn đối tượng.", MsgBoxStyle.Exclamation) : Return
        ' Nothing else runs when BookPeriod returns False; the code after it uses tungay and
        ' denngay as the period.
        If Not BookPeriod(TxtTuNgay, TxtDenNgay, TxtNgayIn, tungay, denngay, Nothing) Then Return
        ' The single mode passes a one-element array such as {X}, and the other mode passes the
        ' partners named up to denngay; LoaiTien index 1 sets the nt flag.
        Dim t = DebtBook(tungay, denngay, sTag_Name_Ma_Tk, If(chon_In = 0, {sTag_Name_Ma_Dt}, DebtPartners(sTag_Name_Ma_Tk, denngay)), OptLoaiTien.SelectedIndex = 1, ProgressBar)
        ' DebtBook gives Nothing when the partner list is empty.
        If t Is Nothing Then MsgBox("Không có số liệu.", MsgBoxStyle.Information) : Return
        ' Balances come from row 0 and the last row of the merged table; with many partners these
        ' are the first partner's first row and the last partner's last row.
        duno_dauky = CDbl(t.Rows(0)("Du")) : duno_cuoiky = CDbl(t.Rows(t.Rows.Count - 1)("Du"))
        ' A unit name is shown only when a unit code was chosen, read from the row focused in its
        ' view.
        Dim unit = If(AccValue(TxtMaCt) = "", Nothing, TxtMaCtView.GetFocusedRowCellValue("TEN_DON_VI"))
        ' Each entry is "field|header|width"; template 1 narrows the description to 160 because it
        ' has no balance column, which template 0 adds below.
        Dim cols As New List(Of String) From {"Ma_dtpn|Đối tượng|70", "ngay_ct|Ngày|70", "so_ct|Số CT|80", "dien_giai|Diễn giải|" & If(OptMauIn.SelectedIndex = 1, 160, 200), "Tk_du|TK ĐƯ|50", "Ps_no|Phát sinh nợ|90", "Ps_co|Phát sinh có|90"}
        If OptMauIn.SelectedIndex = 0 Then cols.Add("Du|Số dư|90")
        ' Language index 1 gives the English title; the subtitle adds the account and, when
        ' chosen, the unit name.
        AccReport(If(OptNgonNgu.SelectedIndex = 1, "ACCOUNTS RECEIVABLE AND PAYABLE LEDGER", "SỔ CÔNG NỢ THEO TÀI KHOẢN"), AccPeriod(tungay, denngay, AccDate(TxtNgayIn), " - TK " & sTag_Name_Ma_Tk & If(unit Is Nothing, "", " - " & unit.ToString())), t, cols.ToArray())
    End Sub
#End Region

End Class

''' <summary>The user's rights on a form (phân quyền); PrintReportForm makes one as it opens and reads none of it.</summary>
Public NotInheritable Class PhamQuyen
End Class

''' <summary>What the debt books and voucher lists (PrintReportForm ... LedgerPrintForm2) share.</summary>
Friend Module DebtForms
    ''' <summary>A form's open instances: the form joins the list (dead references leave it).</summary>
    Friend Sub add_Instance_Form(ByVal list As List(Of WeakReference), ByVal f As Form)
        ' Dead entries go first, so collected forms do not pile up across openings.
        list.RemoveAll(Function(w) Not w.IsAlive)
        list.Add(New WeakReference(f))
    End Sub

    Friend Sub delete_Instance_Form(ByVal list As List(Of WeakReference), ByVal f As Form)
        ' Removes this form's entry together with any dead ones.
        list.RemoveAll(Function(w) Not w.IsAlive OrElse w.Target Is f)
    End Sub

    ''' <summary>The partners that the account (with its sub-accounts) names up to the date.</summary>
    Friend Function DebtPartners(ByVal tk As String, ByVal d2 As Date) As String()
        ' LIKE with tk & "%" also matches sub-accounts, so "131" finds "1311"; empty partner codes
        ' are skipped, and the date has no lower bound.
        Return AccQuery("SELECT DISTINCT Ma_dtpn FROM v_so_cai WHERE Tk LIKE @p0 AND Ma_dtpn <> '' AND ngay_ct <= @p1 ORDER BY Ma_dtpn", {tk & "%", d2}).Rows.Cast(Of DataRow)().Select(Function(r) CStr(r(0))).ToArray()
    End Function

    ''' <summary>Each partner's ledger on the account (all accounts when none), one after the other, its opening and total rows named by the partner; Nothing for no partner.</summary>
    Friend Function DebtBook(ByVal d1 As Date, ByVal d2 As Date, ByVal tk As String, ByVal partners As IEnumerable(Of String), ByVal nt As Boolean, ByVal progress As DevExpress.XtraEditors.ProgressBarControl, Optional ByVal order As String = "s.ngay_ct, s.so_ct") As DataTable
        Dim t As DataTable = Nothing
        ' The maximum is at least 1, so an empty list still gives a valid bar; the bar then moves
        ' one step per partner.
        progress.Properties.Maximum = Math.Max(partners.Count(), 1) : progress.Position = 0
        For Each p In partners
            Dim a As New List(Of Object)
            ' A fresh argument list for each partner collects the values added by the AccArg calls
            ' in this condition; an empty tk adds no account filter.
            Dim part = AccLedger(d1, d2, If(tk = "", "", " AND s.Tk LIKE " & AccArg(a, tk & "%")) & " AND s.Ma_dtpn = " & AccArg(a, p), a, nt, True, order)
            ' Labels the part's first and last rows with the partner code, which assumes the part
            ' has at least one row.
            part.Rows(0)("Ma_dtpn") = p : part.Rows(part.Rows.Count - 1)("Ma_dtpn") = p
            ' The first partner's table becomes the result, and each later part is merged into it.
            If t Is Nothing Then t = part Else t.Merge(part)
            progress.Position += 1
        Next
        Return t
    End Function

    ''' <summary>The number in a voucher number (its digits).</summary>
    Friend Function DebtVoucherNo(ByVal soCt As String) As Double
        ' Keeps only the digits in order, so "PT12A5" gives "125" and then 125.
        Return Val(New String(soCt.Where(AddressOf Char.IsDigit).ToArray()))
    End Function

    ''' <summary>
    ''' The voucher lines (Ct c) from d1 to d2 under the condition where (values in args), numbers from..to (0: no bound),
    ''' with the partner of either side and its name, ordered as asked; a total row last.
    ''' </summary>
    Friend Function DebtVouchers(ByVal d1 As Date, ByVal d2 As Date, ByVal where As String, ByVal args As List(Of Object), ByVal fromNo As Double, ByVal toNo As Double, Optional ByVal order As String = "c.ngay_ct, c.so_ct") As DataTable
        ' The partner is the debit side's code unless that is empty, else the credit side's, and
        ' the join repeats the same expression. Both date bounds are inclusive, and where is
        ' appended as given, so it must begin with " AND".
        Dim t = AccQuery("SELECT c.ngay_ct, c.so_ct, c.ma_ct, c.dien_giai, c.tk_no, c.tk_co, COALESCE(NULLIF(c.ma_dtpn_no, ''), c.ma_dtpn_co) AS Ma_dtpn, d.Ten_dtpn, c.ma_kho, c.nguoi_lap, c.so_tien" &
            " FROM Ct c LEFT JOIN dmdtpn d ON d.Ma_dtpn = COALESCE(NULLIF(c.ma_dtpn_no, ''), c.ma_dtpn_co) WHERE c.ngay_ct >= " & AccArg(args, d1) & " AND c.ngay_ct <= " & AccArg(args, d2) & where & " ORDER BY " & order, args)
        For Each c As DataColumn In t.Columns
            ' Makes the columns writable and nullable so rows can be removed and a total row with
            ' only two fields can be added.
            c.ReadOnly = False : c.AllowDBNull = True
        Next
        ' Filtering happens in memory, and 0 means no bound; with 10..20, "HD25" gives 25 and is
        ' removed. ToList fixes the set before any removal.
        For Each r In t.Rows.Cast(Of DataRow)().Where(Function(x) (fromNo > 0 AndAlso DebtVoucherNo(CStr(x("so_ct"))) < fromNo) OrElse (toNo > 0 AndAlso DebtVoucherNo(CStr(x("so_ct"))) > toNo)).ToList()
            t.Rows.Remove(r)
        Next
        ' The total sums so_tien over the rows left after filtering.
        Dim tr = t.NewRow() : tr("dien_giai") = "Cộng" : tr("so_tien") = t.Rows.Cast(Of DataRow)().Sum(Function(r) CDec(r("so_tien"))) : t.Rows.Add(tr)
        Return t
    End Function
End Module
