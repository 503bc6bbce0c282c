' A customer debt report form. The constructor attaches every event handler, and Load fills the
' lookups and sets the default options. The print button then turns the period, the accounts and
' the partner filters into one SQL condition and sends it to one of two report builders. The
' condition text w and the argument list a grow together, so each value added through AccArg lands
' in a instead of being pasted into the SQL.
Imports System.Data.SqlClient

Public NotInheritable Class CustomerReportForm

#Region "Khai bao bien"
    Dim vConnect_Main As SqlConnection 'sqlConnection chinh cho toan bo chuong trinh
    Dim vSqlCommand_Main As SqlCommand
    Dim vma_form As String
    Dim vMa_nguyen_te As String
    Dim vMa_parameter As String
    Dim vNNA As String
    Dim vLoaiTienLV As String
    Dim vMatkNo As String
    Dim vMatkCo As String
    Dim vMadtpn As String
    Dim vMa_tiep_thi As String
    Dim vSo_hd As String
    Dim vMa_nhom As String
    Dim vMa_tk As String
    Dim vDs_tk As String
    Dim vThang As String
    Dim vMau_in As String
    Dim vTu_ngay As DateTime
    Dim vDen_ngay As DateTime
    Dim vNgay_ct As DateTime
    Dim vMa_thue As String
    Dim vSo_ct As String
    Dim vNhom As String
    Dim vNgayyyymmdd As String
    Dim vTyGia As String
    Dim vSQLStyle As String
    Dim vdtMau As SqlDataAdapter
    Dim vData_Table_Mau As DataTable
    Dim vSoDong As Integer
    Dim vSoCot As Integer
    Dim vStt As Integer
    Dim appEx As Microsoft.Office.Interop.Excel.Application
#End Region

    <DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        ' The handlers are attached here and not through Handles clauses, so adding a Handles
        ' clause to any of them would make that handler run twice per event.
        AddHandler Me.FormClosing, AddressOf CustomerReportForm_FormClosing
        AddHandler Me.KeyDown, AddressOf CustomerReportForm_KeyDown
        AddHandler Me.Load, AddressOf CustomerReportForm_Load
        AddHandler InterestByAccountCheck.CheckedChanged, AddressOf InterestByAccountCheck_CheckedChanged
        AddHandler ProgressBar.Enter, AddressOf ProgressBar_Enter
        AddHandler PrintButton.Click, AddressOf PrintButton_Click
        AddHandler CustomerCodeLookup.KeyDown, AddressOf CustomerCodeLookup_KeyDown
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
        AddHandler LoadAllComboButton.Click, AddressOf LoadAllComboButton_Click
        AddHandler MonthCombo.SelectedIndexChanged, AddressOf MonthCombo_SelectedIndexChanged
        AddHandler SelectAccountsButton.Click, AddressOf SelectAccountsButton_Click
    End Sub

    Private Sub CustomerReportForm_Load(ByVal sender As Object, ByVal e As EventArgs)
        ' The lookups are filled first by reusing the refill button's handler, and only then are
        ' the default selections applied.
        LoadAllComboButton_Click(sender, e)
        CurrencyRadio.SelectedIndex = 0 : LanguageRadio.SelectedIndex = 0 : PrintTemplateRadio.SelectedIndex = 0
        PrintSubAccountsCheck.Checked = True : Opt_XuLyBuTruKH.Checked = True : Opt_GopTheoMadtpn.Checked = True
        ' Load never changes InterestByAccountCheck, so its CheckedChanged event does not fire
        ' here; calling the handler directly sets the starting enabled state of the two account
        ' inputs.
        InterestByAccountCheck_CheckedChanged(sender, e)
        AccInitPeriod(MonthCombo, FromDateText, ToDateText, PrintDateText)
    End Sub

    Private Sub CustomerReportForm_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs)
        ' The connection is disposed only when one was created.
        If vConnect_Main IsNot Nothing Then vConnect_Main.Dispose()
    End Sub

    Private Sub CustomerReportForm_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        Key_F(Me, e)
    End Sub

    ''' <summary>Fills (again) every lookup from the catalogs and the vouchers.</summary>
    Private Sub LoadAllComboButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        AccFill(AccountCodeLookupEdit, SqlAccounts) : AccFill(CustomerCodeLookup, SqlPartners)
        AccFill(GroupCodeLookup, SqlPartnerGroups) : AccFill(GroupCodeMainLookup, SqlPartnerGroups1) : AccFill(SalesAgentLookup, SqlMarketing)
        AccFill(InvoiceNumberLookup, "SELECT DISTINCT so_hoadon FROM Ct WHERE so_hoadon <> '' ORDER BY so_hoadon")
    End Sub

    Private Sub InterestByAccountCheck_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' Exactly one of the single-account lookup and the account list text is enabled at a time,
        ' depending on the checkbox.
        AccountCodeLookupEdit.Enabled = Not InterestByAccountCheck.Checked
        AccountListText.Enabled = InterestByAccountCheck.Checked
    End Sub

    Private Sub SelectAccountsButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        AccChoose(AccountListText)
    End Sub

    Private Sub CustomerCodeLookup_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        ' Delete clears the customer filter back to no customer; any other key goes to
        ' AccEnterTab.
        If e.KeyCode = Keys.Delete Then CustomerCodeLookup.EditValue = Nothing Else AccEnterTab(e)
    End Sub

    Private Sub MonthCombo_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
        AccSetMonth(MonthCombo, FromDateText, ToDateText)
    End Sub

    Private Sub ProgressBar_Enter(ByVal sender As Object, ByVal e As EventArgs)
        ' The progress bar never keeps focus; entering it moves focus to the print button.
        PrintButton.Focus()
    End Sub

    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Close()
    End Sub

    ''' <summary>Print: the customers' debts on the account(s) chosen (every account with partners when asked): each customer's balances (netted over its accounts, or per account), or the customer's vouchers with the running balance.</summary>
    Private Sub PrintButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' When BookPeriod returns False, printing stops before any query is built.
        If Not BookPeriod(FromDateText, ToDateText, PrintDateText, vTu_ngay, vDen_ngay, vNgay_ct) Then Return
        vMadtpn = AccValue(CustomerCodeLookup) : vSo_hd = AccValue(InvoiceNumberLookup)
        ' With all accounts checked, the list comes from AccAll(True) and the text box is ignored.
        vDs_tk = If(PrintAllAccountsCheck.Checked, AccAll(True), AccountListText.Text)
        ' The list-based mode is passed as True whenever interest by account or all accounts is
        ' checked; a collects the query arguments.
        Dim a As New List(Of Object), w = AccCondition("s.Tk", AccValue(AccountCodeLookupEdit), vDs_tk, InterestByAccountCheck.Checked OrElse PrintAllAccountsCheck.Checked, PrintSubAccountsCheck.Checked, a)
        ' An empty condition means no account was given, so the user is warned and nothing is
        ' printed.
        If w = "" Then MsgBox("Chưa chọn tài khoản.", MsgBoxStyle.Exclamation) : Return
        w &= AccPartnerCondition(a, AccValue(GroupCodeLookup), vMadtpn, CustomerGroupText.Text.Trim(), AccValue(GroupCodeMainLookup), AccValue(SalesAgentLookup))
        ' The invoice filter is added only for a non-empty value.
        If vSo_hd <> "" Then w &= " AND s.so_hoadon = " & AccArg(a, vSo_hd)
        ' Language index 1 gives the English title; nt is True only for currency option 1.
        Dim title = If(LanguageRadio.SelectedIndex = 1, "DEBTS BY CUSTOMER", "CÔNG NỢ THEO KHÁCH HÀNG"), nt = CurrencyRadio.SelectedIndex = 1
        If PrintTemplateRadio.SelectedIndex = 0 Then
            ' Template 0 prints balances. Rows group by customer alone only when both the netting
            ' and merge options are checked; otherwise the key is customer plus account, e.g.
            ' customer KH01 on account 131 gives "KH01 / 131". The join to dmdtpn supplies the
            ' customer name.
            AccReport(title, AccPeriod(vTu_ngay, vDen_ngay, vNgay_ct), AccBalances(vTu_ngay, vDen_ngay, If(Opt_XuLyBuTruKH.Checked AndAlso Opt_GopTheoMadtpn.Checked, "s.Ma_dtpn", "s.Ma_dtpn + ' / ' + s.Tk"), "d.Ten_dtpn", " LEFT JOIN dmdtpn d ON d.Ma_dtpn = s.Ma_dtpn", w, a, nt, DeductReceivableCheck.Checked), BalanceColumns)
        Else
            ' Any other template prints the voucher ledger ordered by customer, date and voucher
            ' number; each column spec reads field|caption|width.
            AccReport(title, AccPeriod(vTu_ngay, vDen_ngay, vNgay_ct), AccLedger(vTu_ngay, vDen_ngay, w, a, nt, True, "s.Ma_dtpn, s.ngay_ct, s.so_ct"),
                      "Ma_dtpn|Khách hàng|70", "ngay_ct|Ngày|70", "so_ct|Số CT|80", "so_hoadon|Hoá đơn|60", "dien_giai|Diễn giải|170", "Tk|TK|45", "Tk_du|TK ĐƯ|45", "Ps_no|Phát sinh nợ|85", "Ps_co|Phát sinh có|85", "Du|Số dư|85")
        End If
    End Sub
End Class
