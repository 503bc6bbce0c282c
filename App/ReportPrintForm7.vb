' Builds a partners' foreign-currency debt report, either a voucher-by-voucher book or a
' per-partner list, from SQL rows filtered by period, account(s) and partner. Condition is the
' shared first step of both buttons: it reads the period into mTu_ngay, mDen_ngay and mNgay, reads
' the account and partner, and returns a WHERE fragment whose values it appends to an argument
' list. An empty fragment means stop. ShowRows then sends the rows to Excel or to the report, and
' it reads the period fields, so Condition must run before it.
Imports System.Data.SqlClient
Public NotInheritable Class ReportPrintForm7
    Dim mCnn As SqlConnection                   'Ket noi SqlSever
    Dim mSqlCommand As SqlCommand               'Khai bao doi tuong COMMAND dung de cap nhat du lieu
    Dim mSQL As String
    Dim mSQL_tmp As String
    Dim mSQl_Gop_Tmp As String
    Dim mSQL_chon_bt_gop_tmp As String
    Dim mSQl_Chon_Dk_USD As String
    Dim mTk As String                           'Tai khoan
    ''' <summary>
    ''' Partner code taken by Condition; it stays "" when every partner is wanted, and the partner
    ''' test then becomes "&lt;&gt; ''".
    ''' </summary>
    Dim mDtpn As String
    Dim mTu_ngay As Date
    Dim mDen_ngay As Date
    Dim mNgay As Date
    Dim mNguyen_te As String
    Dim ml_sql As String
    Dim mLop_hd As String
    Dim m_chuoi_sql_Cty As String
    Dim MS_Ngoai_ngu As String
    Dim Ma_Ct As String
    Dim Ma_Cty As String
    Dim Mma_Ct As Integer
    Dim Mma_Cty As Integer
    Dim dt_mau_in As DataTable
    Dim mSqlAdapter As SqlDataAdapter

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        ' Every control's handler is attached here with AddHandler, and only Load uses a Handles
        ' clause, so a new control event must also be wired here to fire.
        AddHandler PrintDateEdit.KeyDown, AddressOf PrintDateEdit_KeyDown
        AddHandler ToDateEdit.KeyDown, AddressOf ToDateEdit_KeyDown
        AddHandler MonthCombo.SelectedIndexChanged, AddressOf MonthCombo_SelectedIndexChanged
        AddHandler MonthCombo.KeyDown, AddressOf MonthCombo_KeyDown
        AddHandler FromDateEdit.KeyDown, AddressOf FromDateEdit_KeyDown
        AddHandler ListButton.Click, AddressOf ListButton_Click
        AddHandler PrintButton.Click, AddressOf PrintButton_Click
        AddHandler ProgressBar.Enter, AddressOf ProgressBar_Enter
        AddHandler AccountLookup.KeyDown, AddressOf AccountLookup_KeyDown
        AddHandler PartnerLookup.KeyDown, AddressOf PartnerLookup_KeyDown
        AddHandler MultiPrintOptions.SelectedIndexChanged, AddressOf MultiPrintOptions_SelectedIndexChanged
        AddHandler OpenTemplateButton.Click, AddressOf OpenTemplateButton_Click
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
        AddHandler MarkButton.Click, AddressOf MarkButton_Click
        AddHandler ChooseMergeColumnsButton.Click, AddressOf ChooseMergeColumnsButton_Click
        AddHandler MergeOptions.SelectedIndexChanged, AddressOf MergeOptions_SelectedIndexChanged
    End Sub

    Private Sub ReportPrintForm7_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        AccFill(AccountLookup, SqlAccounts) : AccFill(PartnerLookup, SqlPartners)
        CurrencyOptions.SelectedIndex = 0 : LanguageOptions.SelectedIndex = 0 : MultiPrintOptions.SelectedIndex = 0 : opt_chon_mau_in.SelectedIndex = 0 : MergeOptions.SelectedIndex = 0
        ' Called directly because setting SelectedIndex to the value it already holds raises no
        ' change event, so the Enabled state of the account and merge controls is set either way.
        MergeOptions_SelectedIndexChanged(sender, e)
        AccInitPeriod(MonthCombo, FromDateEdit, ToDateEdit, PrintDateEdit)
    End Sub

    Private Sub PrintDateEdit_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub ToDateEdit_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub MonthCombo_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub FromDateEdit_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub AccountLookup_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub PartnerLookup_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        ' Delete clears the partner, which makes Condition cover every partner; any other key goes
        ' to AccEnterTab.
        If e.KeyCode = Keys.Delete Then PartnerLookup.EditValue = Nothing Else AccEnterTab(e)
    End Sub

    Private Sub MonthCombo_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
        AccSetMonth(MonthCombo, FromDateEdit, ToDateEdit)
    End Sub

    Private Sub ProgressBar_Enter(ByVal sender As Object, ByVal e As EventArgs)
        ' Focus reaching the progress bar moves on to the Print button.
        PrintButton.Focus()
    End Sub

    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Close()
    End Sub

    ''' <summary>One partner: it may be chosen; many: every partner of the account.</summary>
    Private Sub MultiPrintOptions_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' With index 1, Condition sets mDtpn to "" whatever the lookup still holds.
        PartnerLookup.Enabled = MultiPrintOptions.SelectedIndex = 0
    End Sub

    ''' <summary>Merged: the accounts of the list go into one book, in place of the one account.</summary>
    Private Sub MergeOptions_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' Indexes 0 and 1 enable exactly one of the single-account lookup and the merged list,
        ' matching the flag Condition passes to AccCondition.
        AccountLookup.Enabled = MergeOptions.SelectedIndex = 0
        MergeColumnsEdit.Enabled = MergeOptions.SelectedIndex = 1
    End Sub

    Private Sub ChooseMergeColumnsButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        AccChoose(MergeColumnsEdit)
        ' Switches to merged so Condition uses the list just chosen.
        MergeOptions.SelectedIndex = 1
    End Sub

    ''' <summary>Every account that has partners' vouchers goes into the merged list.</summary>
    Private Sub MarkButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        MergeColumnsEdit.Text = AccAll(True)
        MergeOptions.SelectedIndex = 1
    End Sub

    ''' <summary>Tells the folder the Excel books are written to.</summary>
    Private Sub OpenTemplateButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        MsgBox("Sổ Excel ghi tại: " & ExcelFolder, MsgBoxStyle.Information)
    End Sub

    ''' <summary>The condition for the account(s) and partner chosen, its values in args; "" with a message when no account is chosen.</summary>
    Private Function Condition(ByVal args As List(Of Object)) As String
        ' A failed period check returns "", which both buttons take as a signal to stop; on
        ' success the dates are kept in fields for ShowRows.
        If Not BookPeriod(FromDateEdit, ToDateEdit, PrintDateEdit, mTu_ngay, mDen_ngay, mNgay) Then Return ""
        mTk = AccValue(AccountLookup) : mDtpn = If(MultiPrintOptions.SelectedIndex = 0, AccValue(PartnerLookup), "")
        ' The merged flag decides whether the single account or the list text is used; the values
        ' go into args.
        Dim w = AccCondition("s.Tk", mTk, MergeColumnsEdit.Text, MergeOptions.SelectedIndex = 1, True, args)
        If w = "" Then MsgBox("Chưa chọn tài khoản.", MsgBoxStyle.Exclamation) : Return ""
        ' Example: mDtpn "" gives " AND s.Ma_dtpn <> ''", keeping only rows that carry a partner;
        ' a chosen partner is compared with what AccArg returns after taking mDtpn with args.
        Return w & " AND s.Ma_dtpn " & If(mDtpn = "", "<> ''", "= " & AccArg(args, mDtpn))
    End Function

    ''' <summary>The rows to Excel when asked, else the report.</summary>
    Private Sub ShowRows(ByVal title As String, ByVal t As DataTable, ByVal cols As String())
        Dim xl As Microsoft.Office.Interop.Excel.Application = Nothing
        ' The Excel path returns early, so the title and language choice apply only to the report.
        If ExportExcelCheck.Checked Then AccExcel(xl, t, "cong_no_ngoai_te") : Return
        AccReport(If(LanguageOptions.SelectedIndex = 1, "FOREIGN CURRENCY DEBTS", title), AccPeriod(mTu_ngay, mDen_ngay, mNgay), t, cols)
    End Sub

    ''' <summary>Print: the partners' foreign-currency book: each voucher's movements and the running balance in the original currency and, beside them, in VND.</summary>
    Private Sub PrintButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' Index 1 sorts by partner first, grouping each partner's vouchers; otherwise vouchers of
        ' all partners are interleaved by date and number.
        Dim a As New List(Of Object), w = Condition(a), order = If(opt_chon_mau_in.SelectedIndex = 1, "s.Ma_dtpn, s.ngay_ct, s.so_ct", "s.ngay_ct, s.so_ct")
        If w = "" Then Return
        ' A fresh copy of a is passed, so the list given to the second call below holds the values
        ' exactly as Condition left them.
        Dim t = AccLedger(mTu_ngay, mDen_ngay, w, New List(Of Object)(a), True, True, order)
        ' Each entry is "field|header|width".
        Dim cols As New List(Of String) From {"ngay_ct|Ngày|70", "so_ct|Số CT|80", "Ma_dtpn|Đối tượng|70", "dien_giai|Diễn giải|150", "Tk_du|TK ĐƯ|45", "Ps_no|PS nợ NT|75", "Ps_co|PS có NT|75", "Du|Dư NT|75"}
        If CurrencyOptions.SelectedIndex = 0 Then
            ' The same condition, period and order, with the flag False, give the VND amounts; the
            ' rows are paired with t by index, so both calls must return the same rows in the same
            ' order.
            Dim v = AccLedger(mTu_ngay, mDen_ngay, w, a, False, True, order)
            t.Columns.Add("No_vnd", GetType(Decimal)) : t.Columns.Add("Co_vnd", GetType(Decimal)) : t.Columns.Add("Du_vnd", GetType(Decimal))
            For i = 0 To t.Rows.Count - 1
                ' Example: row 3 of v gives Ps_no, Ps_co and Du to row 3 of t as No_vnd, Co_vnd
                ' and Du_vnd.
                t.Rows(i)("No_vnd") = v.Rows(i)("Ps_no") : t.Rows(i)("Co_vnd") = v.Rows(i)("Ps_co") : t.Rows(i)("Du_vnd") = v.Rows(i)("Du")
            Next
            ' The VND columns are shown only for currency option 0; otherwise the book holds
            ' original-currency amounts only.
            cols.AddRange({"No_vnd|PS nợ VNĐ|85", "Co_vnd|PS có VNĐ|85", "Du_vnd|Dư VNĐ|85"})
        End If
        ShowRows("SỔ CHI TIẾT CÔNG NỢ NGOẠI TỆ", t, cols.ToArray())
    End Sub

    ''' <summary>List: each partner's foreign-currency balances and movements.</summary>
    Private Sub ListButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim a As New List(Of Object), w = Condition(a)
        ' Balances are grouped by partner code, with the name taken from dmdtpn; the LEFT JOIN
        ' keeps partners that have no row there, with an empty name.
        If w <> "" Then ShowRows("BẢNG KÊ CÔNG NỢ NGOẠI TỆ", AccBalances(mTu_ngay, mDen_ngay, "s.Ma_dtpn", "d.Ten_dtpn", " LEFT JOIN dmdtpn d ON d.Ma_dtpn = s.Ma_dtpn", w, a, True), BalanceColumns)
    End Sub
End Class
