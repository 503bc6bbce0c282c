Imports System.Data.SqlClient
Imports DevExpress.XtraEditors

''' <summary>
''' Collects account, store, item, partner and code-cut filters, then prints the items' stock
''' summary or ledger, either as a report or to Excel.
''' </summary>
Public Class AccountReportForm3

#Region "Khai bao bien"


    Dim Cnn As SqlConnection
    Dim Cmd As SqlCommand
    Dim TU_NGAY As Date
    Dim DEN_NGAY As Date
    Dim lv_ngay As Date
    Dim loai_tien_te As String
    Dim tygia As String
    Dim ms_dv As String
    Dim Nam As String
    Dim Loai_CT As String
    Dim ma_nt As String
    Dim ma_ct As String
    Dim giai_trinh As String
    ''' <summary>
    ''' Rebuilt on each print as a chain of " AND …" clauses, starting from the item-code test in
    ''' Cmd_In_Click.
    ''' </summary>
    Dim sql As String
    Dim sqltemp As String
    Dim thang_nam_dc1 As String
    Dim thang_nam_dc2 As String
    Dim ngay_ct_dc1 As String
    Dim ngay_ct_dc2 As String
    Dim HieuCty As String
    Dim ChieuNgang As Integer
    Dim ChieuDoc As Integer
    Dim Vitrituong_X As Integer
    Dim Vitrituong_Y As Integer
    Dim lv_dem As Integer
    Dim loaitien As String
    Dim heso As String
    Dim ms_nt As String
    Dim sotien As String
    Dim lv_tk_cu As String
    Dim lv_tk_moi As String
    Dim lv_sobut As String
    Dim ms_ct As String
#End Region

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        ' These lines must stay after InitializeComponent, which creates the controls. Attaching
        ' to txt_Madm or the buttons before then throws NullReferenceException. Each AddHandler
        ' wires its handler once per form instance.
        AddHandler Me.Load, AddressOf AccountReportForm3_Load
        AddHandler Me.FormClosing, AddressOf AccountReportForm3_FormClosing
        ' The form's own KeyDown sees keys typed into child controls only when KeyPreview is set.
        AddHandler Me.KeyDown, AddressOf AccountReportForm3_KeyDown
        AddHandler txt_Madm.KeyDown, AddressOf txt_Madm_KeyDown
        AddHandler Opt_Intheo_dstk.CheckedChanged, AddressOf Opt_Intheo_dstk_CheckedChanged
        AddHandler Cmd_Thoat.Click, AddressOf Cmd_Thoat_Click
        AddHandler Cmd_In.Click, AddressOf Cmd_In_Click
        AddHandler Opt_IntatCatkHH.CheckedChanged, AddressOf Opt_IntatCatkHH_CheckedChanged
        AddHandler Cmd_Chon_tk_In.Click, AddressOf Cmd_Chon_tk_In_Click
        AddHandler txt_thang.SelectedIndexChanged, AddressOf txt_thang_SelectedIndexChanged
        AddHandler Prg.Enter, AddressOf Prg_Enter
    End Sub
    ''' <summary>
    ''' Fills the four lookups and picks the first entry of each option list before the period is
    ''' set up.
    ''' </summary>
    Private Sub AccountReportForm3_Load(ByVal sender As Object, ByVal e As EventArgs)
        AccFill(txt_Matk, SqlAccounts) : AccFill(txt_Madm, SqlMaterials) : AccFill(txt_Madtpn, SqlPartners)
        ' The "group" lookup lists the distinct non-empty store codes in Ct, and Cmd_In_Click
        ' filters s.ma_kho by it.
        AccFill(txt_MaNhom, "SELECT DISTINCT ma_kho FROM Ct WHERE ma_kho <> '' ORDER BY ma_kho")
        Opt_Mau_In.SelectedIndex = 0 : Opt_InExcelReport.SelectedIndex = 0 : txt_loai_tien.SelectedIndex = 0 : txt_Model.SelectedIndex = 0
        Opt_InSoLuong.Checked = True
        ' Called directly because CheckedChanged does not fire for the starting state, so the
        ' account controls would otherwise keep their designer Enabled values.
        Opt_Intheo_dstk_CheckedChanged(sender, e)
        AccInitPeriod(txt_thang, txt_tu_ngay, txt_den_ngay, txt_ngay_in)
    End Sub

    Private Sub AccountReportForm3_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs)
        ' Cnn is disposed only when it has been set.
        If Cnn IsNot Nothing Then Cnn.Dispose()
    End Sub

    Private Sub AccountReportForm3_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        Key_F(Me, e)
    End Sub

    ''' <summary>Delete clears the item chosen.</summary>
    Private Sub txt_Madm_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Delete Then txt_Madm.EditValue = Nothing
    End Sub

    Private Sub txt_thang_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
        AccSetMonth(txt_thang, txt_tu_ngay, txt_den_ngay)
    End Sub

    Private Sub Prg_Enter(ByVal sender As Object, ByVal e As EventArgs)
        ' The Prg control passes focus straight on, so keyboard entry lands on the print button.
        Cmd_In.Focus()
    End Sub

    Private Sub Cmd_Thoat_Click(ByVal sender As Object, ByVal e As EventArgs)
        Close()
    End Sub

    Private Sub Cmd_Chon_tk_In_Click(ByVal sender As Object, ByVal e As EventArgs)
        AccChoose(txt_dsTaiKhoan_In)
        ' An empty choice unchecks the list option, and its CheckedChanged handler then re-enables
        ' the single-account box.
        Opt_Intheo_dstk.Checked = txt_dsTaiKhoan_In.Text <> ""
    End Sub

    Private Sub Cmd_List_TK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Cmd_List_TK.Click
        ' Puts every debit account used on item lines into the list, comma-joined, and switches to
        ' list mode even when no rows come back.
        txt_dsTaiKhoan_In.Text = String.Join(",", AccQuery("SELECT DISTINCT tk_no FROM Ct WHERE ma_vt <> '' ORDER BY tk_no", {}).Rows.Cast(Of DataRow)().Select(Function(r) CStr(r(0))))
        Opt_Intheo_dstk.Checked = True
    End Sub

    Private Sub Opt_Intheo_dstk_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' With all accounts checked, both boxes are disabled. Otherwise the list option decides
        ' which one of the two is enabled.
        txt_Matk.Enabled = Not Opt_Intheo_dstk.Checked AndAlso Not Opt_IntatCatkHH.Checked
        txt_dsTaiKhoan_In.Enabled = Opt_Intheo_dstk.Checked AndAlso Not Opt_IntatCatkHH.Checked
    End Sub

    Private Sub Opt_IntatCatkHH_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
        Opt_Intheo_dstk.Enabled = Not Opt_IntatCatkHH.Checked
        ' Reuses the list handler so both account boxes follow the new state.
        Opt_Intheo_dstk_CheckedChanged(sender, e)
    End Sub

    ''' <summary>Print: the items' stock summary (or ledger) for the accounts, store, item, partner and code cut chosen; totals per account, group or parent item if asked.</summary>
    Private Sub Cmd_In_Click(ByVal sender As Object, ByVal e As EventArgs)
        If Not BookPeriod(txt_tu_ngay, txt_den_ngay, txt_ngay_in, TU_NGAY, DEN_NGAY, lv_ngay) Then Return
        ' Holds the query's argument values in the order AccCondition, AccArg and AccCutCondition
        ' add them, so the clauses and values stay aligned.
        Dim a As New List(Of Object)
        sql = " AND s.ma_vt <> ''"
        If Not Opt_IntatCatkHH.Checked Then
            sqltemp = AccCondition("s.Tk", AccValue(txt_Matk), txt_dsTaiKhoan_In.Text, Opt_Intheo_dstk.Checked, True, a)
            ' An empty account condition stops the print before any query runs.
            If sqltemp = "" Then MsgBox("Chưa chọn tài khoản.", MsgBoxStyle.Exclamation) : Return
            sql &= sqltemp
        End If
        If AccValue(txt_MaNhom) <> "" Then sql &= " AND s.ma_kho = " & AccArg(a, AccValue(txt_MaNhom))
        If AccValue(txt_Madm) <> "" Then sql &= " AND s.ma_vt = " & AccArg(a, AccValue(txt_Madm))
        If AccValue(txt_Madtpn) <> "" Then sql &= " AND s.Ma_dtpn = " & AccArg(a, AccValue(txt_Madtpn))
        ' Unless the transfer option is checked, this drops moves between two 15x accounts, for
        ' example Tk 152 against Tk_du 156.
        If Not Opt_InChuyenKho.Checked Then sql &= " AND NOT (s.Tk_du LIKE '15%' AND s.Tk LIKE '15%')"
        sql &= AccCutCondition("s.ma_vt", TxtTuSoKyTu.Text, TxtDenSoKyTu.Text, TxtNhomMa.Text, txt_KyHieu.Text, a)
        ' nt is true only for the second currency entry.
        Dim nt = txt_loai_tien.SelectedIndex = 1, t As DataTable
        If Opt_Mau_In.SelectedIndex = 1 Then
            ' Ledger rows are sorted by item, then date, then document number.
            t = AccLedger(TU_NGAY, DEN_NGAY, sql, a, nt, True, "s.ma_vt, s.ngay_ct, s.so_ct")
        Else
            ' Totals per account, store group (the code's characters) or parent item: the key puts them first.
            Dim key = If(Opt_ToTal_Matk.Checked, "s.Tk + ' / ' + ", "") & If(Opt_ToTal_Nhom.Checked AndAlso Val(TxtDenSoKyTu.Text) > 0, "LEFT(s.ma_vt, " & CInt(Val(TxtDenSoKyTu.Text)) & ") + ' / ' + ", "") & If(Opt_ToTal_MadmMe.Checked, "LEFT(s.ma_vt, 2) + ' / ' + ", "") & "s.ma_vt"
            ' Example key: with Tk 1561, TxtDenSoKyTu "3", item ABC01 and all three totals
            ' checked, the key is "1561 / ABC / AB / ABC01". Val returns 0 for non-numeric text,
            ' so that part is left out.
            t = AccBalances(TU_NGAY, DEN_NGAY, key, "v.Ten_vt", " LEFT JOIN dmvt v ON v.Ma_vt = s.ma_vt", sql, a, nt)
        End If
        If Opt_TinhLaiGiaTri.Checked Then
            ' Out at the average cost of the period: (opening + in) / quantity, for each item row.
            For Each r As DataRow In t.Rows
                ' Skips ledger tables that have no Sl_dau, rows whose Ma is null, and items with
                ' no quantity, so the next line never divides by zero.
                If Not t.Columns.Contains("Sl_dau") OrElse IsDBNull(r("Ma")) OrElse CDec(r("Sl_dau")) + CDec(r("Sl_no")) = 0 Then Continue For
                ' Example: Dn_dau 1000, Dc_dau 0, Ps_no 500, Sl_dau 10, Sl_no 5, Sl_co 4 gives
                ' 1500 / 15 × 4 = 400.
                r("Ps_co") = Math.Round((CDec(r("Dn_dau")) - CDec(r("Dc_dau")) + CDec(r("Ps_no"))) / (CDec(r("Sl_dau")) + CDec(r("Sl_no"))) * CDec(r("Sl_co")), 0)
                Dim du = CDec(r("Dn_dau")) - CDec(r("Dc_dau")) + CDec(r("Ps_no")) - CDec(r("Ps_co"))
                ' Continuing the example, du = 1100, so Dn_cuoi is 1100 and Dc_cuoi is 0. A
                ' negative du goes to Dc_cuoi instead.
                r("Dn_cuoi") = Math.Max(du, 0) : r("Dc_cuoi") = Math.Max(-du, 0)
            Next
        End If
        If Opt_InExcelReport.SelectedIndex = 1 Then
            AccExcel(Nothing, t, "TongHopNhapXuatTon")
        Else
            ' The column set follows the template choice, and the quantity option is passed on to
            ' AccColumns.
            AccReport("BẢNG TỔNG HỢP NHẬP XUẤT TỒN", AccPeriod(TU_NGAY, DEN_NGAY, lv_ngay), t, AccColumns(If(Opt_Mau_In.SelectedIndex = 1, StockLedgerColumns, StockColumns), Opt_InSoLuong.Checked))
        End If
    End Sub
End Class
