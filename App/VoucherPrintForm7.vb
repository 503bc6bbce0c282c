Public NotInheritable Class VoucherPrintForm7

#Region "Khai bao bien - Khoi tao form"
    ''' <summary>
    ''' Disposed in ExitForm when the form closes, if it has been set.
    ''' </summary>
    Private ketnoi As SqlClient.SqlConnection
    Private Cmd As SqlClient.SqlCommand

    ''' <summary>
    ''' BookPeriod is given these in PrintButton_Click, and CostBook then receives them as the
    ''' period and the print date.
    ''' </summary>
    Private ngay_bd, ngay_kt, Ngay_Ky As Date
    Private ma_nt, Ma_SP As String
    Private So_CT1, So_CT2 As String

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Sub New()
        InitializeComponent()
        ' ExitForm serves three events (Load-time close, Escape and Exit button) and tells them
        ' apart by the type of its EventArgs.
        AddHandler MyBase.Load, AddressOf Tao_form
        AddHandler MyBase.FormClosed, AddressOf ExitForm
        AddHandler MyBase.KeyDown, AddressOf ExitForm
        AddHandler ProgressBar.Enter, AddressOf ProgressBar_Enter
        AddHandler PrintButton.Click, AddressOf PrintButton_Click
        AddHandler SelectAccountButton.Click, AddressOf SelectAccountButton_Click
        AddHandler txt_thang.SelectedIndexChanged, AddressOf InputChanged
        AddHandler ExitButton.Click, AddressOf ExitForm
        AddHandler MachineLookUp.KeyDown, AddressOf InputChanged
        AddHandler PrintModeGroup.SelectedIndexChanged, AddressOf PrintModeGroup_SelectedIndexChanged
    End Sub
#End Region

    Private Sub Tao_form(ByVal sender As Object, ByVal e As EventArgs)
        AccFill(AccountLookUp, SqlAccounts)
        AccFill(MachineLookUp, SqlCostObjects)
        ' Index 1 is list mode, so a single account is disabled at start. The SelectedIndexChanged
        ' handler is wired in New, so it runs here if the index changes.
        PrintModeGroup.SelectedIndex = 1 : PrintTemplateGroup.SelectedIndex = 0
        AccInitPeriod(txt_thang, FromDateEdit, ToDateEdit, PrintDateEdit)
    End Sub

    Private Sub ExitForm(ByVal sender As Object, ByVal e As EventArgs)
        ' Escape closes the form and any other key moves on via AccEnterTab. Close raises
        ' FormClosed, which comes back here to dispose the connection.
        If TypeOf e Is KeyEventArgs Then
            If CType(e, KeyEventArgs).KeyCode = Keys.Escape Then Close() Else AccEnterTab(e)
        ElseIf TypeOf e Is FormClosedEventArgs Then
            If ketnoi IsNot Nothing Then ketnoi.Dispose()
        Else
            Close()
        End If
    End Sub

    ''' <summary>
    ''' Focus landing on the progress bar is passed on to PrintButton.
    ''' </summary>
    Private Sub ProgressBar_Enter(ByVal sender As Object, ByVal e As EventArgs)
        PrintButton.Focus()
    End Sub

    Private Sub SelectAccountButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        AccChoose(AccountListEdit)
    End Sub

    Private Sub InputChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' MachineLookUp key presses only move focus. A month chosen in txt_thang resets the from
        ' and to dates through AccSetMonth.
        If TypeOf e Is KeyEventArgs Then AccEnterTab(e) Else AccSetMonth(txt_thang, FromDateEdit, ToDateEdit)
    End Sub

    Private Sub PrintModeGroup_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' Mode 0 uses the single account in AccountLookUp and mode 1 uses the typed list, so only
        ' the matching input is enabled.
        AccountLookUp.Enabled = PrintModeGroup.SelectedIndex = 0
        AccountListEdit.Enabled = PrintModeGroup.SelectedIndex = 1 : SelectAccountButton.Enabled = AccountListEdit.Enabled
    End Sub

    ''' <summary>Print: the cost book of the accounts chosen (one, or the list), for one costing object or all, in detail or by account.</summary>
    Private Sub PrintButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' Nothing is printed when BookPeriod returns False.
        If Not BookPeriod(FromDateEdit, ToDateEdit, PrintDateEdit, ngay_bd, ngay_kt, Ngay_Ky) Then Return
        Ma_SP = AccValue(MachineLookUp)
        ' Mode index 1 means byList, and the template index (0 ledger, 1 by account) goes straight
        ' to CostBook.
        CostBook("SỔ CHI PHÍ SẢN XUẤT KINH DOANH", ngay_bd, ngay_kt, Ngay_Ky, AccValue(AccountLookUp), AccountListEdit.Text, PrintModeGroup.SelectedIndex = 1, Ma_SP, PrintTemplateGroup.SelectedIndex)
        ProgressBar.Position = ProgressBar.Properties.Maximum
    End Sub
End Class

''' <summary>The cost books (VoucherPrintForm7, VoucherPrintForm5, VoucherPrintForm4): the ledger of cost accounts, by costing object (Ct.ma_dtgt).</summary>
Friend Module CostBooks
    Friend Const SqlCostObjects As String = "SELECT Ma_dtgt, Ten_dtgt FROM Dm_dtgt ORDER BY Ma_dtgt"
    ''' <summary>
    ''' Each entry is "field|caption|width".
    ''' </summary>
    Friend ReadOnly CostColumns As String() = {"ngay_ct|Ngày|70", "so_ct|Số CT|80", "dien_giai|Diễn giải|200", "Tk|TK|50", "Tk_du|TK ĐƯ|50", "Ps_no|Phát sinh nợ|90", "Ps_co|Phát sinh có|90", "Du|Số dư|90"}

    ''' <summary>
    ''' The cost book from d1 to d2 of the account (or the list when byList, with their sub-accounts), for the costing
    ''' object when given: template 0 the ledger with its balance, 1 one line per account. Refused when no account is chosen.
    ''' </summary>
    Friend Function CostBook(ByVal title As String, ByVal d1 As Date, ByVal d2 As Date, ByVal printed As Date, ByVal tk As String, ByVal list As String, ByVal byList As Boolean, ByVal dtgt As String, ByVal template As Integer, Optional ByVal nt As Boolean = False, Optional ByVal colour As Boolean = False) As DevExpress.XtraReports.UI.XtraReport
        ' w is the SQL condition on the account, and a collects the query parameters that AccArg
        ' adds as the condition grows.
        Dim a As New List(Of Object), w = AccCondition("s.Tk", tk, list, byList, True, a)
        ' With no account chosen, BookAccount fails and the caller gets Nothing.
        If Not BookAccount(w) Then Return Nothing
        ' An empty dtgt keeps every costing object. Otherwise only voucher Ids whose Ct row has
        ' that ma_dtgt are kept, with the code passed as a parameter.
        If dtgt <> "" Then w &= " AND s.Id IN (SELECT Id FROM Ct WHERE ma_dtgt = " & AccArg(a, dtgt) & ")"
        ' For example, tk "154", not by list and dtgt "" gives the suffix " - TK 154".
        Dim subtitle = AccPeriod(d1, d2, printed, " - TK " & If(byList, list, tk) & If(dtgt = "", "", " - " & dtgt))
        ' Template 1 gives one balance row per account, with its name from dmtk.
        If template = 1 Then Return BookShow(title, subtitle, AccBalances(d1, d2, "s.Tk", "k.Ten_tk", " LEFT JOIN dmtk k ON k.Tk = s.Tk", w, a, nt), BalanceColumns, colour)
        ' Any other template gives the running ledger sorted by date, voucher number, then
        ' account.
        Return BookShow(title, subtitle, AccLedger(d1, d2, w, a, nt, True, "s.ngay_ct, s.so_ct, s.Tk"), CostColumns, colour)
    End Function

    Friend ReadOnly ElementColumns As String() = {"Ma|Mã|70", "Ten|Tên|150", "Cp_nvl|CP NVL TT|95", "Cp_nc|CP nhân công|95", "Cp_sxc|CP SX chung|95", "Tong|Tổng chi phí|100"}

    ''' <summary>The costs (debits of 621, 622 and 627 in Ct c, costing object g) from d1 to d2 under where, one row per key: materials, labour, overheads and their total (foreign currency when nt); a total row last.</summary>
    Friend Function CostElements(ByVal d1 As Date, ByVal d2 As Date, ByVal key As String, ByVal name As String, ByVal where As String, ByVal args As List(Of Object), Optional ByVal nt As Boolean = False) As DataTable
        ' e builds a SUM over the debit-account prefix it is given, and v picks the
        ' foreign-currency or local amount.
        Dim v = If(nt, "c.tien_nt", "c.so_tien"), e = Function(tk As String) "SUM(CASE WHEN c.tk_no LIKE '" & tk & "%' THEN " & v & " ELSE 0 END) AS "
        ' The WHERE keeps only debits to 621, 622 and 627, so Tong equals the three columns added
        ' together. For example, 100 on 6211 plus 50 on 6272 gives Cp_nvl 100, Cp_sxc 50 and Tong
        ' 150. The where argument is appended right after the date test.
        Dim t = AccQuery("SELECT " & key & " AS Ma, MAX(" & name & ") AS Ten, " & e("621") & "Cp_nvl, " & e("622") & "Cp_nc, " & e("627") & "Cp_sxc, SUM(" & v & ") AS Tong FROM Ct c LEFT JOIN Dm_dtgt g ON g.Ma_dtgt = c.ma_dtgt" &
            " WHERE (c.tk_no LIKE '621%' OR c.tk_no LIKE '622%' OR c.tk_no LIKE '627%') AND c.ngay_ct >= " & AccArg(args, d1) & " AND c.ngay_ct <= " & AccArg(args, d2) & where & " GROUP BY " & key & " ORDER BY " & key, args)
        ' The total row has Ten "Cộng" and no Ma.
        Dim tot = t.NewRow() : tot("Ten") = "Cộng"
        ' Sums are taken before the total row is added, so it does not count itself. An empty
        ' result gives zeros.
        For Each c In {"Cp_nvl", "Cp_nc", "Cp_sxc", "Tong"} : tot(c) = t.Rows.Cast(Of DataRow)().Sum(Function(r) CDec(r(c))) : Next
        t.Rows.Add(tot)
        Return t
    End Function
End Module
