''' <summary>
''' Dialog that works out discount, VAT and grand total for a sales invoice.
''' </summary>
Public NotInheritable Class DiscountForm

    ''' <summary>
    ''' The attribute makes the debugger step over this constructor rather than into it.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        ' Handlers are attached only after InitializeComponent, since the controls exist from then
        ' on; values the designer sets therefore raise none of these handlers.
        AddHandler Me.Load, AddressOf DiscountForm_Load
        ' Setting an editor's Value from code raises ValueChanged just as typing does, so the
        ' recalculation handlers also fire for the values Recalc itself writes.
        AddHandler PreDiscountAmountEditor.ValueChanged, AddressOf PreDiscountAmountEditor_ValueChanged
        AddHandler PreDiscountAmountEditor.KeyDown, AddressOf PreDiscountAmountEditor_KeyDown
        AddHandler DiscountPercentEditor.KeyDown, AddressOf DiscountPercentEditor_KeyDown
        AddHandler DiscountPercentEditor.ValueChanged, AddressOf DiscountPercentEditor_ValueChanged
        AddHandler DiscountAmountEditor.KeyDown, AddressOf DiscountAmountEditor_KeyDown
        AddHandler DiscountAmountEditor.ValueChanged, AddressOf DiscountAmountEditor_ValueChanged
        AddHandler NetAmountEditor.ValueChanged, AddressOf NetAmountEditor_ValueChanged
        AddHandler NetAmountEditor.KeyDown, AddressOf NetAmountEditor_KeyDown
        AddHandler VatRateEditor.KeyDown, AddressOf VatRateEditor_KeyDown
        AddHandler VatRateEditor.ValueChanged, AddressOf VatRateEditor_ValueChanged
        AddHandler VatAmountEditor.KeyDown, AddressOf VatAmountEditor_KeyDown
        AddHandler VatAmountEditor.ValueChanged, AddressOf VatAmountEditor_ValueChanged
        AddHandler GrandTotalEditor.ValueChanged, AddressOf GrandTotalEditor_ValueChanged
        AddHandler GrandTotalEditor.KeyDown, AddressOf GrandTotalEditor_KeyDown
        AddHandler ProcessButton.Click, AddressOf ProcessButton_Click
        AddHandler ProcessButton.Enter, AddressOf ProcessButton_Enter
        ' Click has two handlers, which run in the order added, so ProcessButton_Click always runs
        ' before ProcessButton_ClickAction.
        AddHandler ProcessButton.Click, AddressOf ProcessButton_ClickAction
        AddHandler DebitAccountEditor.KeyDown, AddressOf DebitAccountEditor_KeyDown
        AddHandler CreditAccountEditor.KeyDown, AddressOf CreditAccountEditor_KeyDown
        AddHandler DiscountMethodRadio.SelectedIndexChanged, AddressOf DiscountMethodRadio_SelectedIndexChanged
    End Sub

    ''' <summary>
    ''' True while Recalc is writing editor values, so the ValueChanged handlers it triggers neither
    ''' re-enter Recalc nor overwrite the grand total with a half-updated sum.
    ''' </summary>
    Private busy As Boolean

    Private Sub DiscountForm_Load(ByVal sender As Object, ByVal e As EventArgs)
        ' Index 0 is the percent method, in which the discount amount is derived. Changing the
        ' index runs DiscountMethodRadio_SelectedIndexChanged, which sets the read-only editors
        ' and recalculates.
        DiscountMethodRadio.SelectedIndex = 0
        NegativeDisplayRadio.SelectedIndex = 0
    End Sub

    ''' <summary>Discount by percent (or the percent of the amount typed), net amount, VAT at the rate on the net (or on the amount before discount) and the grand total.</summary>
    Private Sub Recalc()
        ' Returning here, rather than waiting, is what stops the chain of ValueChanged events that
        ' the assignments below raise.
        If busy Then Return
        busy = True
        Dim pre = CDec(PreDiscountAmountEditor.Value), disc = CDec(DiscountAmountEditor.Value)
        ' With index 1 the typed amount is kept and the percent is derived to 2 decimals. For
        ' example, 30,000 off 1,000,000 gives 3.00. A zero pre-discount amount gives 0 rather than
        ' dividing by zero.
        If DiscountMethodRadio.SelectedIndex = 1 Then
            DiscountPercentEditor.Value = If(pre = 0, 0D, Math.Round(disc * 100 / pre, 2))
        Else
            ' The amount is rounded to whole units with Decimal's default midpoint-to-even
            ' rounding. For example, 5% of 1,000,000 is 50,000, which leaves a net of 950,000.
            disc = Math.Round(pre * CDec(DiscountPercentEditor.Value) / 100) : DiscountAmountEditor.Value = disc
        End If
        NetAmountEditor.Value = pre - disc
        ' With NegativeDisplayRadio at 1, VAT is charged on the amount before discount; otherwise
        ' it is charged on the net. At 10% on a net of 950,000 this gives 95,000 and a grand total
        ' of 1,045,000.
        VatAmountEditor.Value = Math.Round(If(NegativeDisplayRadio.SelectedIndex = 1, pre, pre - disc) * CDec(VatRateEditor.Value) / 100)
        GrandTotalEditor.Value = pre - disc + CDec(VatAmountEditor.Value)
        busy = False
    End Sub

    Private Sub PreDiscountAmountEditor_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        Recalc()
    End Sub

    Private Sub DiscountPercentEditor_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' In the amount method the percent is an output of Recalc, so a change to it must not
        ' start another pass.
        If DiscountMethodRadio.SelectedIndex = 0 Then Recalc()
    End Sub

    Private Sub DiscountAmountEditor_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        If DiscountMethodRadio.SelectedIndex = 1 Then Recalc()
    End Sub

    Private Sub NetAmountEditor_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' A net amount or VAT typed by hand updates only the grand total; the discount and the
        ' rate are left as they are.
        If Not busy Then GrandTotalEditor.Value = CDec(NetAmountEditor.Value) + CDec(VatAmountEditor.Value)
    End Sub

    Private Sub VatRateEditor_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        Recalc()
    End Sub

    Private Sub VatAmountEditor_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        If Not busy Then GrandTotalEditor.Value = CDec(NetAmountEditor.Value) + CDec(VatAmountEditor.Value)
    End Sub

    Private Sub GrandTotalEditor_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
    End Sub

    Private Sub DiscountMethodRadio_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' The editor whose value the current method derives is locked, so only the input side can
        ' be typed.
        DiscountPercentEditor.ReadOnly = DiscountMethodRadio.SelectedIndex = 1
        DiscountAmountEditor.ReadOnly = DiscountMethodRadio.SelectedIndex = 0
        Recalc()
    End Sub

    ''' <summary>The goods lines of the invoice typed (code HD), in order.</summary>
    Private Function InvoiceLines() As DataTable
        ' The invoice number is read from DebitAccountEditor. Ordering by Id keeps goods lines and
        ' tax lines in entry order, which the pairing in ProcessButton_ClickAction depends on.
        Return AccQuery("SELECT Id, ngay_ct, kieu_ct, so_tien, tien_thue FROM Ct WHERE ma_ct = 'HD' AND so_ct = @p0 ORDER BY Id", {DebitAccountEditor.Text.Trim()})
    End Function

    ''' <summary>Enter in the invoice number brings its goods amount and its VAT rate.</summary>
    Private Sub DebitAccountEditor_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode <> Keys.Enter Then Return
        ' A null kieu_ct counts as a goods line; only lines whose kind equals SbTaxKind are left
        ' out.
        Dim goods = InvoiceLines().Rows.Cast(Of DataRow)().Where(Function(r) CStr(If(IsDBNull(r("kieu_ct")), "", r("kieu_ct"))) <> SbTaxKind).ToList()
        Dim amount = goods.Sum(Function(r) CDec(r("so_tien")))
        ' The rate is total tax over total amount. For example, 100,000 on 1,000,000 gives 10.00.
        ' With a zero amount, the rate shown is kept.
        If amount <> 0 Then VatRateEditor.Value = Math.Round(goods.Sum(Function(r) CDec(r("tien_thue"))) * 100 / amount, 2)
        PreDiscountAmountEditor.Value = amount
        AccEnterTab(e)
    End Sub

    Private Sub ProcessButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Recalc()
    End Sub

    ''' <summary>
    ''' Writes the discount and VAT worked out into the invoice typed, as InvoiceEntryForm keeps them: each goods line's share
    ''' of the discount and its VAT at the rate, each VAT line the VAT of its goods line. Refused: no such invoice, a locked date.
    ''' </summary>
    Private Sub ProcessButton_ClickAction(ByVal sender As Object, ByVal e As EventArgs)
        ' The invoice is read again at click time, so the pre-discount amount used below comes
        ' from the stored lines and not from the editor.
        Dim so = DebitAccountEditor.Text.Trim(), t = InvoiceLines(), isTax = Function(r As DataRow) CStr(If(IsDBNull(r("kieu_ct")), "", r("kieu_ct"))) = SbTaxKind
        Dim goods = t.Rows.Cast(Of DataRow)().Where(Function(r) Not isTax(r)).ToList(), taxLines = t.Rows.Cast(Of DataRow)().Where(isTax).ToList(), k = 0
        ' The dialog stays open after this message, so the number can be corrected.
        If goods.Count = 0 Then MsgBox("Không có hoá đơn " & so & ".", MsgBoxStyle.Exclamation) : Return
        ' The date of the first goods line alone decides whether the write is refused.
        If VcRefused(VcDateFault(CDate(goods(0)("ngay_ct")))) Then Return
        Dim pre = goods.Sum(Function(r) CDec(r("so_tien"))), disc = CDec(DiscountAmountEditor.Value), rate = CDec(VatRateEditor.Value)
        For Each r In goods
            ' The discount is shared in proportion to each line's amount, and each share is
            ' rounded separately, so the shares may not add up to the exact discount. For example,
            ' with lines of 600 and 400 and a discount of 100, the shares are 60 and 40. At 10%
            ' the VAT is 54 and 36.
            Dim ck = If(pre = 0, 0D, Math.Round(disc * CDec(r("so_tien")) / pre)), vat = Math.Round((CDec(r("so_tien")) - If(NegativeDisplayRadio.SelectedIndex = 1, 0D, ck)) * rate / 100)
            ' Goods lines that carry tax take the next tax line in order. When there are fewer tax
            ' lines than taxed goods lines, the extra goods lines get no tax line update.
            If CDec(r("tien_thue")) <> 0 AndAlso k < taxLines.Count Then AccExec("UPDATE Ct SET so_tien = @p0 WHERE Id = @p1", vat, taxLines(k)("Id")) : k += 1
            AccExec("UPDATE Ct SET chiet_khau = @p0, tien_thue = @p1 WHERE Id = @p2", ck, vat, r("Id"))
        Next
        ' The dialog closes only after every line has been written.
        Close()
    End Sub

    ''' <summary>
    ''' Entering the button recalculates, so the values on screen are current before a click.
    ''' </summary>
    Private Sub ProcessButton_Enter(ByVal sender As Object, ByVal e As EventArgs)
        Recalc()
    End Sub

    Private Sub PreDiscountAmountEditor_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub DiscountPercentEditor_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub DiscountAmountEditor_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub NetAmountEditor_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub VatRateEditor_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub VatAmountEditor_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub GrandTotalEditor_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    ''' <summary>
    ''' Key handling here matches the other editors, all of which pass the event to AccEnterTab.
    ''' </summary>
    Private Sub CreditAccountEditor_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub
End Class
