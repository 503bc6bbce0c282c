' Collects a period, a print date, optional filters, a column list and a template choice, then
' builds the chosen book. Load fills four code editors from lookup queries and adds the template
' radio items with the values 1–6 and 8. Picking a month fills the date range. CmdOK_Click
' validates the input and copies it into the form's fields, and Book then reads only those fields,
' apart from the voucher code, which it reads from its editor. The form closes with OK only when
' Book returns a report.
Imports System.Data.SqlClient

Public NotInheritable Class frmLapSoKeToan
    ''' <summary>
    ''' Disposed in frm_FormClosed when it has been set.
    ''' </summary>
    Private mv_Connection As SqlConnection
    Private mv_Command As SqlCommand
    '
    Private ngay_tu_so As Date, ngay_den_so As Date, ngay_in_so As Date
    Private Matk As String, madmco As String, Maytcp As String, _
                Thang As String, dstk_chiphi As String, _
                dscot_gop As String
    ''' <summary>
    ''' Captions for the template radio group, read once when the form is constructed. frm_Load adds
    ''' them in this order.
    ''' </summary>
    Private ReadOnly My_lua_chon_1_Chung_tu As String = ResourceReader.GetText(AppResources.Strings, ConstantLookup.GetConstant(1116056))
    Private ReadOnly My_lua_chon_2_Bao_cao_cong_no As String = ResourceReader.GetText(AppResources.Strings, ConstantLookup.GetConstant(1116060))
    Private ReadOnly My_lua_chon_3_So_Chi_Tiet_Theo_Tai_Khoan_Cap_1 As String = ResourceReader.GetText(AppResources.Strings, ConstantLookup.GetConstant(1116064))
    Private ReadOnly My_lua_chon_4_So_Chu_Tai_Khoan As String = ResourceReader.GetText(AppResources.Strings, ConstantLookup.GetConstant(1116068))
    Private ReadOnly My_lua_chon_5_Bang_tong_hop_phat_sinh_tk As String = ResourceReader.GetText(AppResources.Strings, ConstantLookup.GetConstant(1116072))
    Private ReadOnly My_lua_chon_6_So_tk_theo_doi_chiphi As String = ResourceReader.GetText(AppResources.Strings, ConstantLookup.GetConstant(1116076))
    ''' <summary>
    ''' The selected radio value as text. It can only be "1" to "6" or "8", because frm_Load adds no
    ''' item with the value 7.
    ''' </summary>
    Private lua_chon_kieu_BC As String
    Private ReadOnly My_lua_chon_8_Tk As String = ResourceReader.GetText(AppResources.Strings, ConstantLookup.GetConstant(1116080))
    Private oExcel As Microsoft.Office.Interop.Excel.Application
    Private oBook As Microsoft.Office.Interop.Excel.Workbook

#Region "Form"
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Every handler is attached here, and no method below uses Handles, so deleting one of
        ' these lines silently disconnects that behaviour.
        AddHandler MyBase.KeyDown, AddressOf frm_KeyDown
        AddHandler MyBase.Load, AddressOf frm_Load
        AddHandler MyBase.FormClosed, AddressOf frm_FormClosed
        AddHandler CboThang.SelectedIndexChanged, AddressOf CboThang_SelectedIndexChanged
        AddHandler txt_ngay_in_so.KeyDown, AddressOf txt_ngay_in_so_KeyDown
        AddHandler txt_den_ngay.KeyDown, AddressOf txt_den_ngay_KeyDown
        AddHandler txt_tu_ngay.KeyDown, AddressOf txt_tu_ngay_KeyDown
        AddHandler CmdOK.Click, AddressOf CmdOK_Click
        AddHandler Cmd_Thoat.Click, AddressOf Cmd_Thoat_Click
        AddHandler Prg.Enter, AddressOf Prg_Enter
        AddHandler CheckEdit_Madmco.CheckedChanged, AddressOf CheckEdit_Madmco_CheckedChanged
        AddHandler CheckEdit_Maytcp.CheckedChanged, AddressOf CheckEdit_Maytcp_CheckedChanged
        AddHandler CheckEdit_Matk.CheckedChanged, AddressOf CheckEdit_Matk_CheckedChanged
        AddHandler CheckEdit_Ma_ct.CheckedChanged, AddressOf CheckEdit_Ma_ct_CheckedChanged
        AddHandler txt_Ma_ct.KeyDown, AddressOf txt_Ma_ct_KeyDown
        AddHandler txt_dsCot_gop.KeyDown, AddressOf txt_dsCot_gop_KeyDown
        AddHandler Cmd_ListAllCombo.Click, AddressOf Cmd_ListAllCombo_Click
        AddHandler txt_dsCot_In.KeyDown, AddressOf txt_dsCot_In_KeyDown
    End Sub
#End Region


#Region "Handlers"
    Private Sub frm_Load(ByVal sender As Object, ByVal e As EventArgs)
        ' One connection serves all four lookups and is closed before the radio group is built.
        Dim cn As New ketnoi : cn.moketnoi()
        ' Cmd_ListAllCombo_Click later reads the ma_tk column from this editor's DataTable source,
        ' so this query must keep that column.
        cn.fill_to_Combo("Select ma_tk, ten_tk from tb_tai_khoan order by ma_tk", "ma_tk", "ma_tk", Txt_Matk)
        cn.fill_to_Combo("Select ma_nh_thuong_mai, ten_nh_thuong_mai from tb_nh_thuong_mai where hang_muc = 'CO_QUAN' order by ma_nh_thuong_mai", "ma_nh_thuong_mai", "ma_nh_thuong_mai", txt_Madmco)
        cn.fill_to_Combo("Select ma_nh_thuong_mai, ten_nh_thuong_mai from tb_nh_thuong_mai where hang_muc = 'MAY_NH' order by ma_nh_thuong_mai", "ma_nh_thuong_mai", "ma_nh_thuong_mai", Txt_Maytcp)
        cn.fill_to_Combo("Select ma_ct, ten_ct from dmct order by ma_ct", "ma_ct", "ma_ct", txt_Ma_ct)
        cn.dongketnoi()
        ' The choices' captions come from the hidden string table (README), so they read "".
        Dim captions = {My_lua_chon_1_Chung_tu, My_lua_chon_2_Bao_cao_cong_no, My_lua_chon_3_So_Chi_Tiet_Theo_Tai_Khoan_Cap_1, My_lua_chon_4_So_Chu_Tai_Khoan, My_lua_chon_5_Bang_tong_hop_phat_sinh_tk, My_lua_chon_6_So_tk_theo_doi_chiphi, My_lua_chon_8_Tk}
        For i = 0 To captions.Length - 1
            ' The value is i + 1 except for the last caption, which gets 8, giving 1,2,3,4,5,6,8.
            ' Book matches these values as strings.
            Opt_chon_mau_in.Properties.Items.Add(New DevExpress.XtraEditors.Controls.RadioGroupItem(If(i = 6, 8, i + 1), captions(i)))
        Next
        Opt_chon_mau_in.SelectedIndex = 0
        ' Each CheckedChanged handler disables its editor, so every filter starts as "all" with
        ' its editor closed.
        CheckEdit_Matk.Checked = True : CheckEdit_Madmco.Checked = True : CheckEdit_Maytcp.Checked = True : CheckEdit_Ma_ct.Checked = True
        txt_ngay_in_so.EditValue = Today
        ' The index is the month minus one; March gives index 2. A change of index fires
        ' CboThang_SelectedIndexChanged, which fills the date range.
        CboThang.SelectedIndex = G.Von_bang_ngay.Month - 1
    End Sub

    Private Sub frm_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

    Private Sub frm_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs)
        If mv_Connection IsNot Nothing Then mv_Connection.Dispose()
    End Sub

    Private Sub CboThang_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
        If CboThang.SelectedIndex < 0 Then Exit Sub
        ' Passes the month number 1–12, so index 2 asks Dau_thang and Cuoi_thang for month 3.
        txt_tu_ngay.EditValue = Dau_thang(CboThang.SelectedIndex + 1)
        txt_den_ngay.EditValue = Cuoi_thang(CboThang.SelectedIndex + 1)
    End Sub

    Private Sub Field_KeyDown(ByVal e As KeyEventArgs)
        ' Enter moves focus forward as Tab would. Every text editor's KeyDown handler routes here.
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
    End Sub

    Private Sub txt_ngay_in_so_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        Field_KeyDown(e)
    End Sub

    Private Sub txt_tu_ngay_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        Field_KeyDown(e)
    End Sub

    Private Sub txt_den_ngay_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        Field_KeyDown(e)
    End Sub

    Private Sub txt_Ma_ct_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        Field_KeyDown(e)
    End Sub

    Private Sub txt_dsCot_gop_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        Field_KeyDown(e)
    End Sub

    Private Sub txt_dsCot_In_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        Field_KeyDown(e)
    End Sub

    Private Sub Prg_Enter(ByVal sender As Object, ByVal e As EventArgs)
        ' Passes focus straight on, so Prg is skipped when tabbing.
        SendKeys.Send("{TAB}")
    End Sub

    ''' <summary>"All" leaves the code's editor closed.</summary>
    Private Sub CheckEdit_Matk_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
        Txt_Matk.Enabled = Not CheckEdit_Matk.Checked
    End Sub

    Private Sub CheckEdit_Madmco_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
        txt_Madmco.Enabled = Not CheckEdit_Madmco.Checked
    End Sub

    Private Sub CheckEdit_Maytcp_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
        Txt_Maytcp.Enabled = Not CheckEdit_Maytcp.Checked
    End Sub

    Private Sub CheckEdit_Ma_ct_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
        txt_Ma_ct.Enabled = Not CheckEdit_Ma_ct.Checked
    End Sub

    ''' <summary>Lists every account of the account editor as the cost accounts, each followed by ";".</summary>
    Private Sub Cmd_ListAllCombo_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' If the editor's source is not a DataTable, t is Nothing and the next line throws. For
        ' rows 111 and 112 the text becomes "111;112;".
        Dim t As DataTable = Txt_Matk.Properties.DataSource
        txt_dstk_chiphi.Text = String.Concat(t.Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("ma_tk")) & ";"))
    End Sub

    ''' <summary>Takes the period, print date, codes ("" for all), columns and the ledger chosen and builds its book; a wrong period is refused.</summary>
    Private Sub CmdOK_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' All three must parse as dates and the start may not be after the end; equal dates pass.
        ' 01/05 to 30/04 is refused.
        If Not (IsDate(txt_tu_ngay.Text) AndAlso IsDate(txt_den_ngay.Text) AndAlso IsDate(txt_ngay_in_so.Text)) OrElse CDate(txt_tu_ngay.Text) > CDate(txt_den_ngay.Text) Then
            MessageBox.Show("Ngày không hợp lệ, xin nhập lại.", "Lập sổ kế toán", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        ngay_tu_so = CDate(txt_tu_ngay.Text) : ngay_den_so = CDate(txt_den_ngay.Text) : ngay_in_so = CDate(txt_ngay_in_so.Text)
        ' A checked "all" box stores "", which Book skips when it builds its conditions.
        Matk = If(CheckEdit_Matk.Checked, "", CStr(Txt_Matk.EditValue))
        madmco = If(CheckEdit_Madmco.Checked, "", CStr(txt_Madmco.EditValue))
        Maytcp = If(CheckEdit_Maytcp.Checked, "", CStr(Txt_Maytcp.EditValue))
        Thang = CboThang.Text : dstk_chiphi = txt_dstk_chiphi.Text : dscot_gop = txt_dsCot_gop.Text
        lua_chon_kieu_BC = CStr(Opt_chon_mau_in.EditValue)
        ' When Book returns Nothing the form stays open with its input intact.
        If Book() Is Nothing Then Return
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' The book of the template chosen over the period's postings under the filters chosen (account with its sub-accounts, partner, costing
    ''' object, voucher code), its columns those listed to print (all when none): 1 voucher list, 2 debt vouchers, 3 ledger by level-1
    ''' account, 4 account ledger, 5 account balances, 6 cost-account ledger of the typed list, 8 ledger by account; the ledgers (3, 4, 8) each with its opening balance.
    ''' </summary>
    Private Function Book() As DevExpress.XtraReports.UI.XtraReport
        ' The list a collects the arguments that AccCondition and AccArg add while w is built, and
        ' it is handed to every query builder with w, so the two must grow together. The voucher
        ' code is read from its editor here rather than copied in CmdOK_Click.
        Dim a As New List(Of Object), w = AccCondition("s.Tk", Matk, "", False, True, a), mact = If(CheckEdit_Ma_ct.Checked, "", AccValue(txt_Ma_ct))
        ' Each code filter adds an AND clause only when it is not empty.
        If madmco <> "" Then w &= " AND s.Ma_dtpn = " & AccArg(a, madmco)
        If Maytcp <> "" Then w &= " AND s.Id IN (SELECT Id FROM Ct WHERE ma_dtgt = " & AccArg(a, Maytcp) & ")"
        If mact <> "" Then w &= " AND s.ma_ct = " & AccArg(a, mact)
        ' Template 2 also keeps only postings that have a Ma_dtpn.
        If lua_chon_kieu_BC = "2" Then w &= " AND s.Ma_dtpn <> ''"
        ' The voucher lines (Ct) of a posting that meets the filters.
        Dim lines = " AND " & If(lua_chon_kieu_BC = "2", "c", "s") & ".Id IN (SELECT s.Id FROM v_so_cai s WHERE 1 = 1" & w & ")"
        ' The title is the selected item's caption. The period text also carries the print date.
        Dim title = Opt_chon_mau_in.Properties.Items(Opt_chon_mau_in.SelectedIndex).Description, period = AccPeriod(ngay_tu_so, ngay_den_so, ngay_in_so)
        ' Splits on ";" or ",", drops empties and trims; "A; B,,C" gives A, B, C.
        Dim cols = txt_dsCot_In.Text.Split({";"c, ","c}, StringSplitOptions.RemoveEmptyEntries).Select(Function(c) c.Trim()).ToArray()
        ' Templates 1, 2, 5 and 6 return here; 3, 4 and 8 fall through to the ledger below.
        Select Case lua_chon_kieu_BC
            Case "1" : Return BookShow(title, period, BookJournal(ngay_tu_so, ngay_den_so, lines, a, False), BookColumns(JournalColumns, 0, cols), False)
            ' Template 2 uses the voucher-line condition on alias c and adds the Ma_dtpn column
            ' after the journal columns.
            Case "2" : Return BookShow(title, period, DebtVouchers(ngay_tu_so, ngay_den_so, lines, a, 0, 0), BookColumns(JournalColumns, 0, cols).Concat({"Ma_dtpn|Đối tượng|70"}).ToArray(), False)
            ' Balances use the filter w directly rather than the Id subquery, joining dmtk for the
            ' account name.
            Case "5" : Return BookShow(title, period, AccBalances(ngay_tu_so, ngay_den_so, "s.Tk", "k.Ten_tk", " LEFT JOIN dmtk k ON k.Tk = s.Tk", w, a, False), BalanceColumns, False)
            ' Template 6 ignores w and the account filter. It takes the typed list with ";" turned
            ' into "," and the ends trimmed, so "111;112;" becomes "111,112", and it passes only
            ' Maytcp of the code filters.
            Case "6" : Return CostBook(title, ngay_tu_so, ngay_den_so, ngay_in_so, "", dstk_chiphi.Replace(";", ",").Trim(","c), True, Maytcp, 0)
        End Select
        ' Template 3 gives "SUBSTRING(s.Tk, 1, 3), s.ngay_ct, s.so_ct", grouping by the first
        ' three characters. Template 8 sorts by the full s.Tk first, and template 4 by date and
        ' number only.
        Dim order = If(lua_chon_kieu_BC = "3", "SUBSTRING(s.Tk, 1, 3), ", If(lua_chon_kieu_BC = "8", "s.Tk, ", "")) & "s.ngay_ct, s.so_ct"
        ' The ledger also takes w itself, not the Id subquery.
        Return BookShow(title, period, AccLedger(ngay_tu_so, ngay_den_so, w, a, False, True, order), BookColumns(LedgerColumns, 0, cols), False)
    End Function

    Private Sub Cmd_Thoat_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' Cancel tells the caller that no book was built.
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub
#End Region
End Class
