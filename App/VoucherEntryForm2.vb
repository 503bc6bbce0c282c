Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Public NotInheritable Class VoucherEntryForm2
    ''' <summary>
    ''' Adapter that fills dt once on Load from AccountForms.SqlAccounts over cnnc. It is not used
    ''' again after that.
    ''' </summary>
    Dim da As SqlDataAdapter


    ''' <summary>
    ''' Account table shared as the DataSource of all four account lookups. "Tk" is both the stored
    ''' value and the shown text.
    ''' </summary>
    Dim dt As DataTable


    ''' <summary>
    ''' Connection handed to taoketnoi on Load before the adapter is built on it.
    ''' </summary>
    Dim cnnc As SqlConnection
    ''' <summary>
    ''' Working amounts for both lines and the totals. Recalc writes them and OkButton_Click reads
    ''' them, so they only match the editors right after a Recalc call.
    ''' </summary>
    Dim Tien_Hang_Truoc_KC1, Tien_Hang_KC1, Tien_Hang_Sau_KC1 As Double
    Dim Tien_Hang_Truoc_KC2, Tien_Hang_KC2, Tien_Hang_Sau_KC2 As Double
    Dim Tien_He_Thong, Thue_Suat, Tien_Thue, Tong_Thanh_Toan, Tien_Khac As Double

    ''' <summary>
    ''' Handlers are wired here rather than declaratively. Line-2 amount editors get only KeyDown,
    ''' so editing them triggers no Recalc; their derived fields update when Recalc(Nothing) runs on
    ''' save or after clearing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        AddHandler Load, AddressOf VoucherEntryForm2_Load
        AddHandler DebitAccountLookup1.KeyDown, AddressOf DebitAccountLookup1_KeyDown
        AddHandler CreditAccountLookup1.KeyDown, AddressOf CreditAccountLookup1_KeyDown
        AddHandler TxtTienhang1.KeyDown, AddressOf TxtTienhang1_KeyDown
        AddHandler TxtTienhang1.Enter, AddressOf TxtTienhang1_Enter
        AddHandler TxtTienhang1.EditValueChanged, AddressOf TxtTienhang1_EditValueChanged
        AddHandler DiscountRate1.KeyDown, AddressOf DiscountRate1_KeyDown
        AddHandler DiscountRate1.EditValueChanged, AddressOf DiscountRate1_EditValueChanged
        AddHandler DiscountRate1.Enter, AddressOf DiscountRate1_Enter
        AddHandler DiscountAmount1.KeyDown, AddressOf DiscountAmount1_KeyDown
        AddHandler DiscountAmount1.EditValueChanged, AddressOf DiscountAmount1_EditValueChanged
        AddHandler DiscountAmount1.Enter, AddressOf DiscountAmount1_Enter
        AddHandler GoodsAfterDiscount1.KeyDown, AddressOf GoodsAfterDiscount1_KeyDown
        AddHandler GoodsAfterDiscount1.EditValueChanged, AddressOf GoodsAfterDiscount1_EditValueChanged
        AddHandler GoodsAfterDiscount1.Enter, AddressOf GoodsAfterDiscount1_Enter
        AddHandler VatRate.KeyDown, AddressOf VatRate_KeyDown
        AddHandler VatRate.EditValueChanged, AddressOf VatRate_EditValueChanged
        AddHandler VatRate.Enter, AddressOf VatRate_Enter
        AddHandler TotalTax.KeyDown, AddressOf TotalTax_KeyDown
        AddHandler TotalTax.Enter, AddressOf TotalTax_Enter
        AddHandler TotalTax.EditValueChanged, AddressOf TotalTax_EditValueChanged
        AddHandler GrandTotal.KeyDown, AddressOf GrandTotal_KeyDown
        AddHandler GrandTotal.EditValueChanged, AddressOf GrandTotal_EditValueChanged
        AddHandler GrandTotal.Enter, AddressOf GrandTotal_Enter
        AddHandler OkButton.Click, AddressOf OkButton_Click
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
        AddHandler DescriptionEdit1.KeyDown, AddressOf DescriptionEdit1_KeyDown
        AddHandler DescriptionEdit2.KeyDown, AddressOf DescriptionEdit2_KeyDown
        AddHandler GoodsAfterDiscountEdit2.KeyDown, AddressOf GoodsAfterDiscountEdit2_KeyDown
        AddHandler DiscountAmountEdit2.KeyDown, AddressOf DiscountAmountEdit2_KeyDown
        AddHandler DiscountRateEdit2.KeyDown, AddressOf DiscountRateEdit2_KeyDown
        AddHandler GoodsAmountEdit2.KeyDown, AddressOf GoodsAmountEdit2_KeyDown
        AddHandler CreditAccountLookup2.KeyDown, AddressOf CreditAccountLookup2_KeyDown
        AddHandler DebitAccountLookup2.KeyDown, AddressOf DebitAccountLookup2_KeyDown
    End Sub

    ''' <summary>
    ''' Re-entrancy guard for Recalc. Recalc sets EditValue on editors whose EditValueChanged calls
    ''' Recalc again, so without it each write would recurse.
    ''' </summary>
    Private busy As Boolean

    Private Sub VoucherEntryForm2_Load(sender As Object, e As EventArgs)
        taoketnoi(cnnc)
        da = New SqlDataAdapter(AccountForms.SqlAccounts, cnnc)
        dt = New DataTable
        da.Fill(dt)
        ' All four lookups bind to the same DataTable instance, so they list identical accounts.
        For Each l In {DebitAccountLookup1, CreditAccountLookup1, DebitAccountLookup2, CreditAccountLookup2}
            l.Properties.ValueMember = "Tk" : l.Properties.DisplayMember = "Tk" : l.Properties.DataSource = dt
        Next
        ' VAT rate defaults to 10. VatRate's EditValueChanged is already wired in the constructor,
        ' so this runs Recalc(VatRate) once on load.
        VatRate.EditValue = 10
    End Sub

    ''' <summary>
    ''' Each line: discount = goods x rate (or as typed), goods after discount = goods - discount;
    ''' tax = both lines after discount x VAT rate (or as typed); total = goods after discount + tax
    ''' (a total typed leaves the difference as another amount).
    ''' </summary>
    Private Sub Recalc(changed As Object)
        ' A nested call made while Recalc is writing fields returns at once, so only the outer
        ' call's sender decides which fields are kept.
        If busy Then Return
        busy = True
        Try
            Tien_Hang_Truoc_KC1 = VcNum(TxtTienhang1) : Tien_Hang_Truoc_KC2 = VcNum(GoodsAmountEdit2)
            ' Discount 1 is derived only when goods or rate changed, so a typed DiscountAmount1
            ' survives other edits. Example: 1,000,000 x 5 / 100 = 50,000. Math.Round rounds
            ' midpoints to even.
            If changed Is TxtTienhang1 OrElse changed Is DiscountRate1 Then DiscountAmount1.EditValue = Math.Round(Tien_Hang_Truoc_KC1 * VcNum(DiscountRate1) / 100)
            If changed Is Nothing AndAlso VcNum(DiscountRateEdit2) <> 0 Then DiscountAmountEdit2.EditValue = Math.Round(Tien_Hang_Truoc_KC2 * VcNum(DiscountRateEdit2) / 100)
            Tien_Hang_KC1 = VcNum(DiscountAmount1) : Tien_Hang_KC2 = VcNum(DiscountAmountEdit2)
            If changed IsNot GoodsAfterDiscount1 Then GoodsAfterDiscount1.EditValue = Tien_Hang_Truoc_KC1 - Tien_Hang_KC1
            GoodsAfterDiscountEdit2.EditValue = Tien_Hang_Truoc_KC2 - Tien_Hang_KC2
            Tien_Hang_Sau_KC1 = VcNum(GoodsAfterDiscount1) : Tien_Hang_Sau_KC2 = VcNum(GoodsAfterDiscountEdit2)
            Tien_He_Thong = Tien_Hang_Sau_KC1 + Tien_Hang_Sau_KC2
            Thue_Suat = VcNum(VatRate)
            ' Tax is re-derived unless the user typed tax or grand total. Example: 950,000 after
            ' discount at rate 10 gives 95,000.
            If changed IsNot TotalTax AndAlso changed IsNot GrandTotal Then TotalTax.EditValue = Math.Round(Tien_He_Thong * Thue_Suat / 100)
            Tien_Thue = VcNum(TotalTax)
            ' A typed grand total is kept; otherwise it is goods after discount plus tax.
            If changed IsNot GrandTotal Then GrandTotal.EditValue = Tien_He_Thong + Tien_Thue
            Tong_Thanh_Toan = VcNum(GrandTotal)
            ' Zero unless the grand total was typed. Example: typed 1,050,000 against 950,000 +
            ' 95,000 leaves 5,000.
            Tien_Khac = Tong_Thanh_Toan - Tien_He_Thong - Tien_Thue
        Finally
            ' Reset in Finally so an exception while reading or writing editors does not leave
            ' busy set and stop all later recalculation.
            busy = False
        End Try
    End Sub

    ''' <summary>Saves the invoice's lines (code GT, working date): the goods before the discount with the discount beside it, as the invoice form, and their share of the tax. Refused: no goods amount, an unknown account, a locked date.</summary>
    Private Sub OkButton_Click(sender As Object, e As EventArgs)
        Recalc(Nothing)
        If Tien_Hang_Truoc_KC1 <= 0 Then MsgBox("Nhập tiền hàng.", MsgBoxStyle.Exclamation) : TxtTienhang1.Focus() : Return
        Dim two = Tien_Hang_Truoc_KC2 > 0, ngay = G.Von_bang_ngay.Date
        ' Order matters: debit1, credit1, then debit2, credit2. The line builder reads accs(i) as
        ' debit and accs(i + 1) as credit, with i = 0 or 2.
        Dim accs As New List(Of String) From {AccValue(DebitAccountLookup1), AccValue(CreditAccountLookup1)}
        If two Then accs.AddRange({AccValue(DebitAccountLookup2), AccValue(CreditAccountLookup2)})
        ' Only the accounts of lines actually saved are checked together with the date; a refusal
        ' returns before numbering or saving.
        If VcLinesRefused(ngay, accs.ToArray()) Then Return
        Dim tax1 = If(Tien_He_Thong = 0, 0, Math.Round(Tien_Thue * Tien_Hang_Sau_KC1 / Tien_He_Thong))
        ' Builds one row per line. kieu_ct takes the form's Text, and so_tien holds the amount
        ' before discount, with the discount stored separately.
        Dim line = Function(i As Integer, amount As Double, disc As Double, tax As Double, note As String) New Dictionary(Of String, Object) From {
            {"ngay_ct", ngay}, {"kieu_ct", Text}, {"dien_giai", note}, {"tk_no", accs(i)}, {"tk_co", accs(i + 1)}, {"so_tien", amount}, {"chiet_khau", disc}, {"tien_thue", tax}}
        Dim lines As New List(Of Dictionary(Of String, Object)) From {line(0, Tien_Hang_Truoc_KC1, Tien_Hang_KC1, tax1, DescriptionEdit1.Text)}
        If two Then lines.Add(line(2, Tien_Hang_Truoc_KC2, Tien_Hang_KC2, Tien_Thue - tax1, DescriptionEdit2.Text))
        ' The number is obtained before saving and is shown to the user afterwards.
        Dim so = VcNextNumber("GT")
        VcSave("GT", so, lines)
        MsgBox("Đã lưu chứng từ " & so & ".", MsgBoxStyle.Information)
        ' Clears only inputs. Accounts, VAT rate and typed totals stay, and each cleared editor
        ' fires its own Recalc.
        For Each t In {TxtTienhang1, DiscountRate1, DiscountAmount1, GoodsAmountEdit2, DiscountRateEdit2, DiscountAmountEdit2, DescriptionEdit1, DescriptionEdit2}
            t.EditValue = Nothing
        Next
        Recalc(Nothing)
    End Sub

    Private Sub ExitButton_Click(sender As Object, e As EventArgs)
        ' Closes the form without saving whatever is entered.
        Close()
    End Sub
    Private Sub DebitAccountLookup1_KeyDown(sender As Object, e As KeyEventArgs)
        ' Every KeyDown handler passes only the event args to AccEnterTab, so key handling is the
        ' same for every field.
        AccEnterTab(e)
    End Sub
    Private Sub CreditAccountLookup1_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub
    Private Sub TxtTienhang1_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub
    Private Sub TxtTienhang1_Enter(sender As Object, e As EventArgs)
        ' Selects the whole text on entry so typing replaces the amount. The cast requires the
        ' sender to be a TextBox.
        CType(sender, TextBox).SelectAll()
    End Sub
    Private Sub TxtTienhang1_EditValueChanged(sender As Object, e As EventArgs)
        ' Passes the sender so Recalc knows which field the user set and re-derives the discount
        ' from goods.
        Recalc(sender)
    End Sub
    Private Sub DiscountRate1_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub
    Private Sub DiscountRate1_EditValueChanged(sender As Object, e As EventArgs)
        Recalc(sender)
    End Sub
    Private Sub DiscountRate1_Enter(sender As Object, e As EventArgs)
        CType(sender, TextBox).SelectAll()
    End Sub
    Private Sub DiscountAmount1_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub
    Private Sub DiscountAmount1_EditValueChanged(sender As Object, e As EventArgs)
        ' Recalc(DiscountAmount1) skips the rate-based discount, so the typed amount is kept and
        ' goods after discount follow it.
        Recalc(sender)
    End Sub
    Private Sub DiscountAmount1_Enter(sender As Object, e As EventArgs)
        CType(sender, TextBox).SelectAll()
    End Sub
    Private Sub GoodsAfterDiscount1_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub
    Private Sub GoodsAfterDiscount1_EditValueChanged(sender As Object, e As EventArgs)
        ' The typed after-discount amount is kept, and tax and total are rebuilt from it.
        Recalc(sender)
    End Sub
    Private Sub GoodsAfterDiscount1_Enter(sender As Object, e As EventArgs)
        CType(sender, TextBox).SelectAll()
    End Sub
    Private Sub VatRate_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub
    Private Sub VatRate_EditValueChanged(sender As Object, e As EventArgs)
        ' A new rate re-derives tax and, unless typed, the grand total.
        Recalc(sender)
    End Sub
    Private Sub VatRate_Enter(sender As Object, e As EventArgs)
        CType(sender, TextBox).SelectAll()
    End Sub
    Private Sub TotalTax_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub
    Private Sub TotalTax_Enter(sender As Object, e As EventArgs)
        CType(sender, TextBox).SelectAll()
    End Sub
    Private Sub TotalTax_EditValueChanged(sender As Object, e As EventArgs)
        ' Typed tax is kept, and the grand total becomes goods after discount plus this tax.
        Recalc(sender)
    End Sub
    Private Sub GrandTotal_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub
    Private Sub GrandTotal_EditValueChanged(sender As Object, e As EventArgs)
        ' A typed grand total is kept, and the gap from the computed amounts goes to Tien_Khac.
        Recalc(sender)
    End Sub
    Private Sub GrandTotal_Enter(sender As Object, e As EventArgs)
        CType(sender, TextBox).SelectAll()
    End Sub
    Private Sub DescriptionEdit1_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub
    Private Sub DescriptionEdit2_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub
    Private Sub GoodsAfterDiscountEdit2_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub
    Private Sub DiscountAmountEdit2_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub
    Private Sub DiscountRateEdit2_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub
    Private Sub GoodsAmountEdit2_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub
    Private Sub CreditAccountLookup2_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub
    Private Sub DebitAccountLookup2_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub
End Class
