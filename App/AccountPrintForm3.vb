Imports System.Data.SqlClient

Public Class AccountPrintForm3
    ''' <summary>
    ''' Disposed when the form closes if it has been set; nothing in this form creates it.
    ''' </summary>
    Dim Mdl_Con_sql As SqlConnection
    Dim Mdl_Com_sql As SqlCommand

    Dim Mstr_Sql As System.String
    Dim Mstr_Str_SqlKetNoi_Data As System.String
    Dim Ma_HTGL As System.String
    Dim Path_Dic_Temp As String
    Dim Path_AutoDeleteTemp As String
    Dim sSql As System.String
    Dim Mdl_Sql As System.String
    Dim CallDate As System.String

    ''' <summary>
    ''' CmdIn_Click passes this and vToDate to BookPeriod and then reads both as the report period,
    ''' so they are valid only after BookPeriod has returned True.
    ''' </summary>
    Dim vFromDate As System.DateTime
    Dim vToDate As System.DateTime
    Dim vFromDate_Compare As System.DateTime

    Dim xlApp1 As Microsoft.Office.Interop.Excel.Application

    Dim b_string_ngayHT As System.String
    Dim b_string_ngay_in As System.String
    Dim b_string_tien_chay As System.String
    Dim Ma_kh_TV As System.String
    Dim Ma_dt_TV As System.String
    Dim Ky_hop_dong_kh As System.String
    Dim ngay_in As String
    Dim ngay_hien_tai As String
    Dim ngay_in_truoc As String
    Dim ngay_in_sau As String
    Dim str_Phan_Du_Ky As String
    Dim str_Phan_Du_Ky_truoc As String
    Dim str_Phan_Head_Ky_truoc As String
    Dim str_Phan_Head_Ky As String

    Dim DateDiff_Du_Ky As Int32
    Dim DateDiff_Du_Ky_truoc As Int32

    Dim gh_sua_hang As Boolean

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Every handler here needs the controls that InitializeComponent creates. Moving any
        ' AddHandler above that call would throw NullReferenceException.
        AddHandler Me.FormClosed, AddressOf AccountPrintForm3_FormClosed
        ' Load is attached in the constructor so the handler is in place before the form is first
        ' shown.
        AddHandler Me.Load, AddressOf AccountPrintForm3_Load
        ' Events are wired only here, so these methods must not also declare Handles for the same
        ' event, or each would run twice per event.
        AddHandler TxtNgayIn.KeyDown, AddressOf TxtNgayIn_KeyDown
        AddHandler TxtDenNgay.KeyDown, AddressOf TxtDenNgay_KeyDown
        AddHandler TxtThang.SelectedIndexChanged, AddressOf TxtThang_SelectedIndexChanged
        AddHandler TxtThang.KeyDown, AddressOf TxtThang_KeyDown
        AddHandler TxtTuNgay.KeyDown, AddressOf TxtTuNgay_KeyDown
        AddHandler CmdThoat.Click, AddressOf CmdThoat_Click
        AddHandler CmdIn.Click, AddressOf CmdIn_Click
        AddHandler Prg.Enter, AddressOf Prg_Enter
        AddHandler TxtMatk.KeyDown, AddressOf TxtMatk_KeyDown
        AddHandler TxtManhom.KeyDown, AddressOf TxtManhom_KeyDown
        AddHandler CmdChonTkIn.Click, AddressOf CmdChonTkIn_Click
        AddHandler OptInCatkCon.CheckedChanged, AddressOf OptInCatkCon_CheckedChanged
        AddHandler OptIntatcatkcn.CheckedChanged, AddressOf OptIntatcatkcn_CheckedChanged
        AddHandler CmdListTk.Click, AddressOf CmdListTk_Click
        AddHandler OptIntheoDstk.CheckedChanged, AddressOf OptIntheoDstk_CheckedChanged
        AddHandler TxtMadtpn.KeyDown, AddressOf TxtMadtpn_KeyDown
    End Sub

    ''' <summary>
    ''' Loads the lookup lists and sets the default option choices before AccInitPeriod fills the
    ''' period fields.
    ''' </summary>
    Private Sub AccountPrintForm3_Load(ByVal sender As Object, ByVal e As EventArgs)
        AccFill(TxtMatk, SqlAccounts) : AccFill(TxtMadtpn, SqlPartners) : AccFill(TxtManhom, SqlPartnerGroups)
        AccFill(TxtManhom1, SqlPartnerGroups1) : AccFill(TxtMaTiepThi, SqlMarketing)
        OptLoaiTien.SelectedIndex = 0 : OptNgonNgu.SelectedIndex = 0 : OptMauIn.SelectedIndex = 0
        OptInCatkCon.Checked = True
        ' Called directly so the account and list fields start in the right enabled state, whether
        ' or not any CheckedChanged event fired while the defaults were being set.
        OptIntheoDstk_CheckedChanged(sender, e)
        AccInitPeriod(TxtThang, TxtTuNgay, TxtDenNgay, TxtNgayIn)
    End Sub

    Private Sub AccountPrintForm3_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs)
        ' The guard is needed because the connection may never have been assigned.
        If Mdl_Con_sql IsNot Nothing Then Mdl_Con_sql.Dispose()
    End Sub

    Private Sub TxtThang_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' Picking a month rewrites the from and to dates, so a month choice overrides any dates
        ' typed earlier.
        AccSetMonth(TxtThang, TxtTuNgay, TxtDenNgay)
    End Sub

    Private Sub TxtNgayIn_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        ' Each KeyDown handler passes its key to the same AccEnterTab, so all entry fields react
        ' alike.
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

    Private Sub TxtManhom_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub TxtMadtpn_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub Prg_Enter(ByVal sender As Object, ByVal e As EventArgs)
        ' Focus reaching Prg is passed on to CmdIn, so tabbing forward lands on the print button.
        CmdIn.Focus()
    End Sub

    Private Sub CmdThoat_Click(ByVal sender As Object, ByVal e As EventArgs)
        Close()
    End Sub

    Private Sub CmdChonTkIn_Click(ByVal sender As Object, ByVal e As EventArgs)
        AccChoose(TxtDsTaiKhoanIn)
        ' The list option follows what the chooser left behind: an empty list unchecks it, which
        ' turns the single-account field back on through OptIntheoDstk_CheckedChanged.
        OptIntheoDstk.Checked = TxtDsTaiKhoanIn.Text <> ""
    End Sub

    Private Sub CmdListTk_Click(ByVal sender As Object, ByVal e As EventArgs)
        TxtDsTaiKhoanIn.Text = AccAll(True)
        OptIntheoDstk.Checked = True
    End Sub

    Private Sub OptIntheoDstk_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' Worked states: with all accounts checked, both fields are off; with the list option
        ' checked, TxtMatk is off and the list is on; with neither, TxtMatk is on and the list is
        ' off.
        TxtMatk.Enabled = Not OptIntheoDstk.Checked AndAlso Not OptIntatcatkcn.Checked
        TxtDsTaiKhoanIn.Enabled = OptIntheoDstk.Checked AndAlso Not OptIntatcatkcn.Checked
    End Sub

    Private Sub OptIntatcatkcn_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' Choosing all accounts locks the list option, and the shared handler then recomputes the
        ' field states.
        OptIntheoDstk.Enabled = Not OptIntatcatkcn.Checked
        OptIntheoDstk_CheckedChanged(sender, e)
    End Sub

    Private Sub OptInCatkCon_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
        LblDstkIn.Text = If(OptInCatkCon.Checked, "TK in (cả TK con)", "Tài khoản in")
    End Sub

    ''' <summary>Print: partners' balances (per account, or offset across accounts), or their ledger rows.</summary>
    Private Sub CmdIn_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' Stops the print when BookPeriod returns False; otherwise vFromDate and vToDate hold the
        ' period.
        If Not BookPeriod(TxtTuNgay, TxtDenNgay, TxtNgayIn, vFromDate, vToDate, Nothing) Then Return
        ' Every condition builder receives the list a together with the text w, and both then go
        ' to the report query, so the filter text and its values are built side by side.
        Dim a As New List(Of Object), w = ""
        If Not OptIntatcatkcn.Checked Then
            w = AccCondition("s.Tk", AccValue(TxtMatk), TxtDsTaiKhoanIn.Text, OptIntheoDstk.Checked, OptInCatkCon.Checked, a)
            ' With all accounts chosen there is no account filter. Otherwise an empty condition
            ' means no account was given, so the print stops.
            If w = "" Then MsgBox("Chưa chọn tài khoản.", MsgBoxStyle.Exclamation) : Return
        End If
        ' Partner filters are added in both modes, so in all-accounts mode w holds only these.
        w &= AccPartnerCondition(a, AccValue(TxtManhom), AccValue(TxtMadtpn), TxtNhomMadtpn.Text.Trim(), AccValue(TxtManhom1), AccValue(TxtMaTiepThi))
        ' Currency option 1 sets nt, and language option 1 selects the English title.
        Dim nt = OptLoaiTien.SelectedIndex = 1, title = If(OptNgonNgu.SelectedIndex = 1, "SUMMARY OF RECEIVABLES AND PAYABLES", "BẢNG TỔNG HỢP CÔNG NỢ")
        ' Template 1 prints ledger rows ordered by partner, date and voucher number instead of
        ' balances. Each column spec reads field|header|width.
        If OptMauIn.SelectedIndex = 1 Then
            AccReport(title, AccPeriod(vFromDate, vToDate, AccDate(TxtNgayIn)), AccLedger(vFromDate, vToDate, w, a, nt, False, "s.Ma_dtpn, s.ngay_ct, s.so_ct"),
                      "Ma_dtpn|Đối tượng|70", "ngay_ct|Ngày|70", "so_ct|Số CT|80", "dien_giai|Diễn giải|200", "Tk|TK|50", "Ps_no|Phát sinh nợ|90", "Ps_co|Phát sinh có|90")
            Return
        End If
        ' The offset option groups by partner alone, merging a partner's balances across accounts.
        ' Without it, each partner and account pair gets its own row, keyed like "partner /
        ' account".
        Dim t = AccBalances(vFromDate, vToDate, If(OptXuLyButruKh.Checked, "s.Ma_dtpn", "s.Ma_dtpn + ' / ' + s.Tk"), "d.Ten_dtpn", " LEFT JOIN dmdtpn d ON d.Ma_dtpn = s.Ma_dtpn", w, a, nt, OptTruCkVaoPsNo.Checked)
        If OptIndongCongButru.Checked Then
            ' Reads the last row, so t needs at least one row. With Dn_cuoi 500 and Dc_cuoi 200,
            ' net is 300 and the added row shows 300 debit and 0 credit; a net of -300 shows 0
            ' debit and 300 credit.
            Dim last = t.Rows(t.Rows.Count - 1), net = CDec(last("Dn_cuoi")) - CDec(last("Dc_cuoi")), r = t.Rows.Add()
            r("Ten") = "Cộng bù trừ" : r("Dn_cuoi") = Math.Max(net, 0) : r("Dc_cuoi") = Math.Max(-net, 0)
        End If
        AccReport(title, AccPeriod(vFromDate, vToDate, AccDate(TxtNgayIn)), t, BalanceColumns)
    End Sub
End Class
