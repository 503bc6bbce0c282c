' Records a cash receipt against a partner's open invoices on one account. Choosing an account and
' partner loads their balance to the working date and lists the invoices still owed. The user puts
' an amount taken against each invoice in the grid's thu column, and saving writes one voucher
' line per invoice. The working date, the partner code DM and the invoice table dtDm are set by
' the selection handlers and read by listing, saving and moving to the next partner.
Imports DevExpress.XtraGrid.Views

Public NotInheritable Class DebtPaymentForm
    Dim Conn As SqlClient.SqlConnection
    Dim daDm As SqlClient.SqlDataAdapter
    ''' <summary>
    ''' Invoice table shown in the grid. CmdListFres_Click rebuilds it, so any amounts already
    ''' entered in thu are lost when the list is refreshed.
    ''' </summary>
    Dim dtDm As DataTable
    Dim vitri_usd As Integer
    Dim vitri_vnd As Integer
    Dim Usd_vnd As String
    Dim usdtienao As String
    Dim Usd_vnd_ao As String
    Dim DM_ao As String
    ''' <summary>
    ''' Partner code set by Choice_Changed. It stays Nothing until a partner is chosen.
    ''' </summary>
    Dim DM As String
    Dim CACH_AN_CKU As String
    Dim Loaisr As String
    ''' <summary>
    ''' These four mirror the balance boxes and are refreshed through VcNum whenever a box changes.
    ''' </summary>
    Dim dbldunousd As Double
    Dim dbldunovnd As Double
    Dim dblducosvnd As Double
    Dim dblducosusd As Double
    Dim An_Usd_vnd_ao As Boolean
    ''' <summary>
    ''' Working date taken once on Load. It bounds the balances and dates every saved line.
    ''' </summary>
    Dim ngaylam As Date
    Dim ngaythang As Date

    Public Sub New()
        InitializeComponent()
        ' Choice_Changed and the focused-row handler are bound with Handles, so they are not added
        ' here; adding them as well would make them fire twice.
        AddHandler MyBase.FormClosing, AddressOf DebtPaymentForm_FormClosing
        AddHandler MyBase.Load, AddressOf DebtPaymentForm_Load
        AddHandler UsdDuNoEdit.KeyDown, AddressOf UsdDuNoEdit_KeyDown
        AddHandler UsdDuNoEdit.EditValueChanged, AddressOf UsdDuNoEdit_EditValueChanged
        AddHandler NextDtButton.Click, AddressOf NextDtButton_Click
        AddHandler SaveButton.Click, AddressOf SaveButton_Click
        AddHandler CmdThoat.Click, AddressOf CmdThoat_Click
        AddHandler InvoiceGrid.KeyDown, AddressOf InvoiceGrid_KeyDown
        AddHandler PaymentCodeLookUp.KeyDown, AddressOf PaymentCodeLookUp_KeyDown
        AddHandler txt_UsdDuCo.KeyDown, AddressOf txt_UsdDuCo_KeyDown
        AddHandler txt_UsdDuCo.EditValueChanged, AddressOf txt_UsdDuCo_EditValueChanged
        AddHandler AccountCodeLookUp.KeyDown, AddressOf AccountCodeLookUp_KeyDown
        AddHandler VndDuCoEdit.KeyDown, AddressOf VndDuCoEdit_KeyDown
        AddHandler VndDuCoEdit.EditValueChanged, AddressOf VndDuCoEdit_EditValueChanged
        AddHandler VndDuNoEdit.KeyDown, AddressOf VndDuNoEdit_KeyDown
        AddHandler VndDuNoEdit.EditValueChanged, AddressOf VndDuNoEdit_EditValueChanged
        AddHandler UsdAccountCheck.CheckedChanged, AddressOf UsdAccountCheck_CheckedChanged
        AddHandler NgayHdEdit.KeyDown, AddressOf NgayHdEdit_KeyDown
        AddHandler SrHdEdit.KeyDown, AddressOf SrHdEdit_KeyDown
        AddHandler SoHdEdit.KeyDown, AddressOf SoHdEdit_KeyDown
        AddHandler NgayDaoHanEdit.KeyDown, AddressOf NgayDaoHanEdit_KeyDown
        AddHandler CmdListFres.Click, AddressOf CmdListFres_Click
        AddHandler AddDtpnButton.Click, AddressOf AddDtpnButton_Click
    End Sub

    ''' <summary>A receipt is cash: its lines are debited here.</summary>
    Private Const TkTien As String = "111"

    Private Sub DebtPaymentForm_Load(sender As Object, e As EventArgs)
        Conn = NewConnection()
        ngaylam = G.Von_bang_ngay.Date
        AccFill(AccountCodeLookUp, AccountForms.SqlAccounts)
        AccFill(PaymentCodeLookUp, AccountForms.SqlPartners)
        Usd_vnd = "VND"
    End Sub

    ''' <summary>The account's and partner's names, the partner's balances on the account to the working date, and its open invoices.</summary>
    Private Sub Choice_Changed(sender As Object, e As EventArgs) Handles AccountCodeLookUp.EditValueChanged, PaymentCodeLookUp.EditValueChanged
        ' Runs when either lookup changes, so it also runs once while only one of the two is
        ' chosen.
        Dim tk = AccValue(AccountCodeLookUp) : DM = AccValue(PaymentCodeLookUp)
        txt_Tentk.Text = VcText("SELECT Ten_tk FROM dmtk WHERE Tk = @p0", tk) : PaymentNameEdit.Text = VcText("SELECT Ten_dtpn FROM dmdtpn WHERE Ma_dtpn = @p0", DM)
        Dim b = AccQuery("SELECT SUM(Ps_no - Ps_co), SUM(Ps_no_nt - Ps_co_nt) FROM v_so_cai WHERE Tk = @p0 AND Ma_dtpn = @p1 AND ngay_ct <= @p2", {tk, DM, ngaylam}).Rows(0)
        Dim vnd = If(IsDBNull(b(0)), 0D, CDec(b(0))), usd = If(IsDBNull(b(1)), 0D, CDec(b(1)))
        ' A signed balance is split into a debit box and a credit box. For example, vnd = -500
        ' gives VndDuNo 0 and VndDuCo 500.
        VndDuNoEdit.EditValue = Math.Max(vnd, 0) : VndDuCoEdit.EditValue = Math.Max(-vnd, 0) : UsdDuNoEdit.EditValue = Math.Max(usd, 0) : txt_UsdDuCo.EditValue = Math.Max(-usd, 0)
        CmdListFres.PerformClick()
    End Sub

    ''' <summary>The partner's invoices on the account still owed (debits less credits by invoice number); thu is what this receipt takes of each.</summary>
    Private Sub CmdListFres_Click(sender As Object, e As EventArgs)
        ' Only invoices with a positive VND balance are listed, even when working in USD. They are
        ' ordered by their first date, oldest first.
        dtDm = AccQuery("SELECT so_hoadon, MIN(ngay_ct) AS ngay_hd, SUM(Ps_no - Ps_co) AS con_no, SUM(Ps_no_nt - Ps_co_nt) AS con_no_nt FROM v_so_cai WHERE Tk = @p0 AND Ma_dtpn = @p1 " &
                        "AND so_hoadon IS NOT NULL AND so_hoadon <> '' GROUP BY so_hoadon HAVING SUM(Ps_no - Ps_co) > 0 ORDER BY MIN(ngay_ct)", {AccValue(AccountCodeLookUp), DM})
        ' DefaultValue only covers rows added later. Rows already filled get DBNull, and
        ' SaveButton's CDec would fail on that, so the loop below zeroes them.
        dtDm.Columns.Add("thu", GetType(Decimal)).DefaultValue = 0D
        For Each r As DataRow In dtDm.Rows
            r("thu") = 0D
        Next
        InvoiceGridView.FocusedRowHandle = 0 ' Mono's grid fails to keep a position past the end of a shorter list
        InvoiceGrid.DataSource = dtDm
    End Sub

    Private Sub InvoiceGridView_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles InvoiceGridView.FocusedRowChanged
        Dim r = InvoiceGridView.GetFocusedDataRow()
        If r Is Nothing Then Return
        SoHdEdit.Text = CStr(r("so_hoadon")) : NgayHdEdit.Text = AccDateText(CDate(r("ngay_hd")))
        ' The serial comes from any voucher line carrying this invoice number, taking the largest.
        SrHdEdit.Text = VcText("SELECT MAX(serial_hd) FROM Ct WHERE so_hoadon = @p0", r("so_hoadon"))
    End Sub

    ''' <summary>Enter on an invoice takes all that is owed on it.</summary>
    Private Sub InvoiceGrid_KeyDown(sender As Object, e As KeyEventArgs)
        Dim r = InvoiceGridView.GetFocusedDataRow()
        ' Copies the full amount owed in the currency the check box selects, USD or VND.
        If e.KeyCode = Keys.Enter AndAlso r IsNot Nothing Then r("thu") = r(If(UsdAccountCheck.Checked, "con_no_nt", "con_no"))
    End Sub

    ''' <summary>
    ''' Saves the receipt (code PT, working date): a line per invoice taken, cash debited, the
    ''' partner's account credited (in USD on a currency account, its VND in proportion). Refused: no
    ''' account or partner, nothing taken, more than is owed, an unknown account, a locked date.
    ''' </summary>
    Private Sub SaveButton_Click(sender As Object, e As EventArgs)
        ' Commits a cell still being edited, so a just-typed thu value is counted.
        InvoiceGrid.EndEdit()
        Dim tk = AccValue(AccountCodeLookUp), usd = UsdAccountCheck.Checked
        Dim lines = If(dtDm Is Nothing, New List(Of DataRow), dtDm.Rows.Cast(Of DataRow)().Where(Function(r) CDec(r("thu")) > 0).ToList())
        ' A missing balance counts as 0, so any positive thu on such an invoice is over. For
        ' example, thu 50 against con_no_nt 40 is refused.
        Dim over = lines.FirstOrDefault(Function(r) CDec(r("thu")) > CDec(If(IsDBNull(r(If(usd, "con_no_nt", "con_no"))), 0D, r(If(usd, "con_no_nt", "con_no")))))
        ' The nested If gives the first failing check in order: selection, then lines, then
        ' overpayment. An empty string means all passed, and only then are the line checks for
        ' date and accounts made.
        If VcRefused(If(tk = "" OrElse DM = "", "Chọn tài khoản và đối tượng.", If(lines.Count = 0, "Chưa nhập số thu của hoá đơn nào.",
            If(over IsNot Nothing, "Số thu vượt số còn nợ của hoá đơn " & CStr(over("so_hoadon")) & ".", "")))) OrElse VcLinesRefused(ngaylam, TkTien, tk) Then Return
        ' The number is drawn only after every check has passed.
        Dim so = VcNextNumber("PT")
        ' kieu_ct takes the form's caption. Each line debits cash and credits the chosen account
        ' for the partner.
        VcSave("PT", so, lines.Select(Function(r) New Dictionary(Of String, Object) From {{"ngay_ct", ngaylam}, {"kieu_ct", Text}, {"dien_giai", "Thu tiền hoá đơn " & CStr(r("so_hoadon"))},
            {"tk_no", TkTien}, {"tk_co", tk}, {"ma_dtpn_co", DM}, {"so_hoadon", r("so_hoadon")}, {"tien_nt", If(usd, r("thu"), 0D)},
            {"so_tien", If(usd, Math.Round(CDec(r("thu")) * CDec(r("con_no")) / CDec(r("con_no_nt"))), r("thu"))}}))
        MsgBox("Đã lưu phiếu thu " & so & ".", MsgBoxStyle.Information)
        ' Reloads balances and the invoice list so saved amounts drop out of what is owed.
        Choice_Changed(Nothing, EventArgs.Empty)
    End Sub

    ''' <summary>The next partner (by code) that still owes on the account.</summary>
    Private Sub NextDtButton_Click(sender As Object, e As EventArgs)
        ' Picks the first partner after the current code in the database's sort order. With no
        ' partner chosen, If(DM, "") starts from the first owing partner.
        Dim t = AccQuery("SELECT Ma_dtpn FROM v_so_cai WHERE Tk = @p0 AND Ma_dtpn > @p1 GROUP BY Ma_dtpn HAVING SUM(Ps_no - Ps_co) > 0 ORDER BY Ma_dtpn", {AccValue(AccountCodeLookUp), If(DM, "")})
        ' Setting EditValue fires Choice_Changed, which loads that partner.
        If t.Rows.Count = 0 Then MsgBox("Không còn đối tượng nào còn nợ.", MsgBoxStyle.Information) Else PaymentCodeLookUp.EditValue = t.Rows(0)(0)
    End Sub

    ''' <summary>Adds the partner typed (code and name) to the partners.</summary>
    Private Sub AddDtpnButton_Click(sender As Object, e As EventArgs)
        Dim code = PaymentCodeLookUp.Text.Trim()
        ' Refused on an empty code or one already in dmdtpn. The name may be empty.
        If VcRefused(If(code = "", "Nhập mã đối tượng.", If(AccQuery("SELECT Ma_dtpn FROM dmdtpn WHERE Ma_dtpn = @p0", {code}).Rows.Count > 0, "Đối tượng '" & code & "' đã có.", ""))) Then Return
        AccExec("INSERT INTO dmdtpn (Ma_dtpn, Ten_dtpn) VALUES (@p0, @p1)", code, PaymentNameEdit.Text.Trim())
        ' The lookup is refilled before selecting, so the new code is among its items when
        ' EditValue is set. Setting it then fires Choice_Changed.
        AccFill(PaymentCodeLookUp, AccountForms.SqlPartners)
        PaymentCodeLookUp.EditValue = code
    End Sub

    Private Sub UsdAccountCheck_CheckedChanged(sender As Object, e As EventArgs)
        Usd_vnd = If(UsdAccountCheck.Checked, "USD", "VND")
        ' Rebuilds the list, which resets every thu to 0.
        CmdListFres.PerformClick()
    End Sub

    Private Sub CmdThoat_Click(sender As Object, e As EventArgs)
        Close()
    End Sub

    Private Sub DebtPaymentForm_FormClosing(sender As Object, e As FormClosingEventArgs)
        ' The connection opened in Load is released here.
        If Conn IsNot Nothing Then Conn.Dispose()
    End Sub

    Private Sub UsdDuNoEdit_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub
    Private Sub UsdDuNoEdit_EditValueChanged(sender As Object, e As EventArgs)
        dbldunousd = VcNum(UsdDuNoEdit)
    End Sub
    Private Sub PaymentCodeLookUp_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub
    Private Sub txt_UsdDuCo_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub
    Private Sub txt_UsdDuCo_EditValueChanged(sender As Object, e As EventArgs)
        dblducosusd = VcNum(txt_UsdDuCo)
    End Sub
    Private Sub AccountCodeLookUp_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub
    Private Sub VndDuCoEdit_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub
    Private Sub VndDuCoEdit_EditValueChanged(sender As Object, e As EventArgs)
        dblducosvnd = VcNum(VndDuCoEdit)
    End Sub
    Private Sub VndDuNoEdit_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub
    Private Sub VndDuNoEdit_EditValueChanged(sender As Object, e As EventArgs)
        dbldunovnd = VcNum(VndDuNoEdit)
    End Sub
    Private Sub NgayHdEdit_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub
    Private Sub SrHdEdit_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub
    Private Sub SoHdEdit_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub
    Private Sub NgayDaoHanEdit_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

End Class
