' Lists the period's sales invoices (code HD), one row per voucher number, lets the user tick
' them, and posts the ticked ones that are not yet posted as a single PK voucher. Load fills the
' combos and period dates, then ShowInvoices rebuilds the shared invoices table, adds a leading
' tick column and clears every tick. Checked, ShowTotals and PostButton_Click all read that table.
' After posting, the table is reloaded, so newly posted invoices show their PK number and can no
' longer be selected. The invoices field is Nothing until the first reload, so handlers that can
' fire earlier check it.
Option Explicit On

Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors

Public NotInheritable Class InvoicePostingForm

    Public Sub New()
        InitializeComponent()
        AddHandler Me.Load, AddressOf InvoicePostingForm_Load
        AddHandler CustomerCodeCombo.KeyDown, AddressOf CustomerCodeCombo_KeyDown
        AddHandler AccountNoCombo.KeyDown, AddressOf AccountNoCombo_KeyDown
        AddHandler AccountCoCombo.KeyDown, AddressOf AccountCoCombo_KeyDown
        AddHandler InvoiceGrid.KeyDown, AddressOf InvoiceGrid_KeyDown
        AddHandler InvoiceGrid.Click, AddressOf InvoiceGrid_Click
        AddHandler VoucherDateEditor.KeyDown, AddressOf VoucherDateEditor_KeyDown
        AddHandler SelectAllCheck.CheckedChanged, AddressOf SelectAllCheck_CheckedChanged
        AddHandler CurrentPeriodCombo.KeyDown, AddressOf CurrentPeriodCombo_KeyDown
        AddHandler CustomerNameEditor.KeyDown, AddressOf CustomerNameEditor_KeyDown
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
        AddHandler PostButton.Click, AddressOf PostButton_Click
        AddHandler ToDateEditor.KeyDown, AddressOf ToDateEditor_KeyDown
        AddHandler FromDateEditor.KeyDown, AddressOf FromDateEditor_KeyDown
        AddHandler MonthCombo.KeyDown, AddressOf MonthCombo_KeyDown
        AddHandler MonthCombo.SelectionChanged, AddressOf MonthCombo_SelectionChanged
        AddHandler PriorPeriodCombo.KeyDown, AddressOf PriorPeriodCombo_KeyDown
        AddHandler ProgressBar.DoubleClick, AddressOf ProgressBar_DoubleClick
    End Sub
    ''' <summary>
    ''' Replaced as a whole on each ShowInvoices, so any row reference held across a reload belongs
    ''' to the old table.
    ''' </summary>
    Private invoices As DataTable

    Private Sub InvoicePostingForm_Load(ByVal sender As Object, ByVal e As EventArgs)
        ' The combos and period dates are filled before ShowInvoices because its query reads the
        ' date editors and the customer code.
        SbFill(CustomerCodeCombo, "SELECT Ma_kh, ten_kh FROM dmkh ORDER BY Ma_kh")
        SbFill(AccountNoCombo, AccountForms.SqlAccounts) : SbFill(AccountCoCombo, AccountForms.SqlAccounts)
        SbInitPeriod(MonthCombo, FromDateEditor, ToDateEditor, Nothing)
        ShowInvoices()
    End Sub

    ''' <summary>The invoices (code HD) of the period, of the customer when one is typed: goods amount, discount and VAT of their goods lines, to be checked, and the voucher (PK) that posted them.</summary>
    Private Sub ShowInvoices()
        ' Each reload resets the voucher date to the period's end date.
        VoucherDateEditor.Value = ToDateEditor.Value
        ' Rows whose kieu_ct equals SbTaxKind are left out, and a null kieu_ct compares as ''. A
        ' blank customer code makes @p3 = '' true, so every customer is listed. so_pk is the
        ' highest PK voucher whose dien_giai ends in "(" + so_ct + ")", the same text
        ' PostButton_Click writes, so it stays null until the invoice is posted.
        invoices = AccQuery("SELECT c.so_ct, MIN(c.ngay_ct) AS ngay_ct, MAX(c.so_hoadon) AS so_hoadon, MAX(c.ma_kh) AS ma_kh, SUM(c.so_tien) AS tien_hang," &
            " SUM(c.chiet_khau) AS chiet_khau, SUM(c.tien_thue) AS tien_thue, (SELECT MAX(p.so_ct) FROM Ct p WHERE p.ma_ct = 'PK' AND p.dien_giai LIKE N'%(' + c.so_ct + ')') AS so_pk FROM Ct c WHERE c.ma_ct = 'HD' AND ISNULL(c.kieu_ct, '') <> @p0 AND c.ngay_ct >= @p1 AND c.ngay_ct <= @p2 AND (@p3 = '' OR c.ma_kh = @p3)" &
            " GROUP BY c.so_ct ORDER BY c.so_ct", {SbTaxKind, FromDateEditor.Value.Date, ToDateEditor.Value.Date, CustomerCodeCombo.Text.Trim()})
        ' Every query column is frozen so that the tick column, added afterwards, is the only one
        ' the grid can edit.
        For Each c As DataColumn In invoices.Columns
            c.ReadOnly = True
        Next
        ' DefaultValue applies only to rows added later, so the rows already loaded are set to
        ' False in the loop below; SetOrdinal(0) shows the tick first.
        invoices.Columns.Add("Chon", GetType(Boolean)).DefaultValue = False
        invoices.Columns("Chon").SetOrdinal(0)
        For Each r As DataRow In invoices.Rows
            r("Chon") = False
        Next
        InvoiceGrid.DataSource = invoices
        ' If the box was ticked, unticking it raises SelectAllCheck_CheckedChanged, which clears
        ' the ticks again.
        SelectAllCheck.Checked = False
        ShowTotals()
    End Sub

    ''' <summary>The invoices checked that no voucher has posted yet.</summary>
    Private Function Checked() As List(Of DataRow)
        ' Commits the grid's pending edit so that a tick just made is already in the DataRow.
        InvoiceGrid.EndEdit()
        ' A ticked invoice that already has so_pk is dropped, so it is neither totalled nor posted
        ' a second time.
        Return invoices.Rows.Cast(Of DataRow)().Where(Function(r) Not IsDBNull(r("Chon")) AndAlso CBool(r("Chon")) AndAlso IsDBNull(r("so_pk"))).ToList()
    End Function

    ''' <summary>
    ''' Goods minus discount plus VAT; for example, 1000 - 50 + 95 gives 1045.
    ''' </summary>
    Private Shared Function Total(ByVal r As DataRow) As Decimal
        Return CDec(r("tien_hang")) - CDec(r("chiet_khau")) + CDec(r("tien_thue"))
    End Function

    Private Sub ShowTotals()
        Dim rows = Checked()
        GoodsAmountEditor.Value = rows.Sum(Function(r) CDec(r("tien_hang")))
        TaxAmountEditor.Value = rows.Sum(Function(r) CDec(r("tien_thue")))
        TotalAmountEditor.Value = rows.Sum(Function(r) Total(r))
    End Sub

    ''' <summary>
    ''' Ticking in the grid has no handler of its own, so a click (or Space, below) recomputes the
    ''' totals.
    ''' </summary>
    Private Sub InvoiceGrid_Click(ByVal sender As Object, ByVal e As EventArgs)
        ShowTotals()
    End Sub

    Private Sub SelectAllCheck_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
        If invoices Is Nothing Then Return
        For Each r As DataRow In invoices.Rows
            r("Chon") = SelectAllCheck.Checked
        Next
        ShowTotals()
    End Sub

    ''' <summary>
    ''' Posts the invoices checked as one accounting voucher (code PK) of the voucher date: a line per invoice from the debit
    ''' to the credit account chosen, for its total, or for the discount percent of its goods amount when one is given; the
    ''' customer stands on the receivable (13x) side. Refused: no invoice checked, an account missing or unknown, a locked date.
    ''' </summary>
    Private Sub PostButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' A discount percent of 0 makes each line carry the invoice total; any other value makes
        ' it carry that percent of the goods amount.
        Dim rows = Checked(), tkNo = AccountNoCombo.Text.Trim(), tkCo = AccountCoCombo.Text.Trim(), pct = CDec(DiscountPercentEditor.Value)
        If rows.Count = 0 Then MsgBox("Chưa chọn hoá đơn nào.", MsgBoxStyle.Exclamation) : Return
        ' Nothing is saved when VcLinesRefused returns True.
        If VcLinesRefused(VoucherDateEditor.Value.Date, tkNo, tkCo) Then Return
        ' The dien_giai ends in "(so_ct)" so that ShowInvoices finds the voucher again. The
        ' customer goes to ma_dtpn_no or ma_dtpn_co only when that side's account starts with
        ' "13". With pct = 2 and goods of 1,000,000, the line amount is 20,000. Math.Round on a
        ' Decimal rounds to a whole number, with halves going to the even neighbour (12.5 becomes
        ' 12).
        Dim lines = rows.Select(Function(r) New Dictionary(Of String, Object) From {{"ngay_ct", VoucherDateEditor.Value.Date}, {"kieu_ct", "Hạch toán hoá đơn"},
            {"dien_giai", "Hạch toán hoá đơn " & r("so_hoadon").ToString() & " (" & r("so_ct").ToString() & ")"}, {"tk_no", tkNo}, {"tk_co", tkCo}, {"ma_kh", r("ma_kh")}, {"so_hoadon", r("so_hoadon")},
            {"ma_dtpn_no", If(tkNo.StartsWith("13"), r("ma_kh"), Nothing)}, {"ma_dtpn_co", If(tkCo.StartsWith("13"), r("ma_kh"), Nothing)},
            {"so_tien", If(pct <> 0, Math.Round(CDec(r("tien_hang")) * pct / 100), Total(r))}})
        ' Every line is saved under the one new PK number.
        VcSave("PK", VcNextNumber("PK"), lines)
        ' The reload shows the new so_pk values and clears the ticks.
        ShowInvoices()
    End Sub

    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Close()
    End Sub

    Private Sub MonthCombo_SelectionChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' SelectedIndex is zero-based, so index 0 gives month 1.
        RevSetMonth(MonthCombo.SelectedIndex + 1, FromDateEditor, ToDateEditor)
        If invoices IsNot Nothing Then ShowInvoices()
    End Sub

    ''' <summary>Enter in the customer code shows its name and its invoices; in the dates, the invoices of the period.</summary>
    Private Sub CustomerCodeCombo_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            ' An unknown code blanks the name, yet ShowInvoices still filters by the typed code,
            ' so the list comes out empty.
            Dim t = AccQuery("SELECT ten_kh FROM dmkh WHERE Ma_kh = @p0", {CustomerCodeCombo.Text.Trim()})
            CustomerNameEditor.Text = If(t.Rows.Count = 0, "", t.Rows(0)(0).ToString())
            ShowInvoices()
        End If
        ' Runs for every key, after any Enter handling above.
        AccEnterTab(e)
    End Sub

    Private Sub FromDateEditor_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then ShowInvoices()
        AccEnterTab(e)
    End Sub

    Private Sub ToDateEditor_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then ShowInvoices()
        AccEnterTab(e)
    End Sub

    Private Sub AccountNoCombo_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub AccountCoCombo_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub InvoiceGrid_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        ' Space toggles the focused tick cell, so the totals are recomputed.
        If e.KeyCode = Keys.Space Then ShowTotals()
    End Sub

    Private Sub VoucherDateEditor_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub CurrentPeriodCombo_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub CustomerNameEditor_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub MonthCombo_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub PriorPeriodCombo_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub ProgressBar_DoubleClick(ByVal sender As Object, ByVal e As EventArgs)
        ' Double-clicking clears the progress bar.
        ProgressBar.Value = 0
    End Sub
End Class
