Imports System.Data.SqlClient
''' <summary>
''' Return-voucher entry form. Its event handlers are attached with AddHandler in the constructor
''' rather than with Handles clauses.
''' </summary>
Public Class VoucherForm
    Dim Da As SqlDataAdapter
    Dim Da_Ct As SqlDataAdapter
    ''' <summary>
    ''' Detail lines bound to DetailGrid. NewVoucher replaces the whole table, so any reference to
    ''' an earlier table stops matching the grid.
    ''' </summary>
    Dim Dt_Ct As DataTable
    Dim Dt_XuatVT As DataTable ' De chua bang chi tiet chung tu xuat vat tu
    Dim cnStr As SqlConnection
    Dim db_Name As String
    Dim db_Location As String
    Dim UserNames As String
    Dim cnDatabase As SqlCommand
    Dim Thanh_Tien As Double, SoTien_Ck As Double
    ''' <summary>
    ''' In VB.NET every name in this list is a String, not only the last one.
    ''' </summary>
    Dim IdLoai, Id_CtRp_Goc, Ma_Ung_Tien_Pass, Id_ChungTu, Id_ChungTu_Hd, Ma_Kh_Hd_Pass As String
    ''' <summary>
    ''' SzSoct holds the number taken in NewVoucher. Posting saves under that number, not under one
    ''' fetched at save time.
    ''' </summary>
    Dim SzSoct As String, SzNgayct As String, Szso_hd As String, Szngay_hd As String, Szlctg As String, SzIdPn As String
    ''' <summary>
    ''' DextNgayct is filled by the TryParseExact out argument in AccountingButton_Click. It is only
    ''' valid once that parse has succeeded.
    ''' </summary>
    Dim DextNgayct As Date, Dext_Ngay_hd As Date, Dext_Ngay_htoan As Date
    ''' <summary>
    ''' True when the voucher date failed to parse. It is checked first, so no later step reads an
    ''' unset DextNgayct.
    ''' </summary>
    Dim Kiem_Tra_Loi As Boolean
    ''' <summary>
    ''' OptKhongTheoHD is 1 while NoInvoiceCheck is ticked and 0 otherwise. It decides whether
    ''' Insert adds lines and whether returns above the sold quantity are refused.
    ''' </summary>
    Dim OptKhongTheoHD, OptTuDongXLDG As Integer

    Public Sub New()
        InitializeComponent()
        ' This must stay after InitializeComponent, because the control fields are Nothing until
        ' then and AddHandler on them would throw a NullReferenceException. Adding a Handles
        ' clause to any of these methods as well would make it run twice per event.
        AddHandler Me.FormClosed, AddressOf VoucherForm_FormClosed
        AddHandler Me.Load, AddressOf VoucherForm_Load
        AddHandler DetailGrid.KeyDown, AddressOf DetailGrid_KeyDown
        AddHandler VoucherDateEdit.KeyDown, AddressOf VoucherDateEdit_KeyDown
        AddHandler VoucherDateEdit.Enter, AddressOf VoucherDateEdit_Enter
        AddHandler VoucherNumberEdit.KeyDown, AddressOf VoucherNumberEdit_KeyDown
        AddHandler VoucherNumberEdit.Enter, AddressOf VoucherNumberEdit_Enter
        AddHandler VoucherTypeEdit.KeyDown, AddressOf VoucherTypeEdit_KeyDown
        AddHandler VoucherTypeEdit.Enter, AddressOf VoucherTypeEdit_Enter
        AddHandler InvoiceDateEdit.KeyDown, AddressOf InvoiceDateEdit_KeyDown
        AddHandler InvoiceDateEdit.Enter, AddressOf InvoiceDateEdit_Enter
        AddHandler InvoiceNumberEdit.KeyDown, AddressOf InvoiceNumberEdit_KeyDown
        AddHandler InvoiceNumberEdit.Enter, AddressOf InvoiceNumberEdit_Enter
        AddHandler AccountingButton.Click, AddressOf AccountingButton_Click
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
        AddHandler ViewButton.Click, AddressOf ViewButton_Click
        AddHandler CustomerNameEdit.KeyDown, AddressOf CustomerNameEdit_KeyDown
        AddHandler PaymentDateEdit.KeyDown, AddressOf PaymentDateEdit_KeyDown
        AddHandler InvoiceNumberLookup.KeyDown, AddressOf InvoiceNumberLookup_KeyDown
        AddHandler DatabaseCombo.KeyDown, AddressOf DatabaseCombo_KeyDown
        AddHandler CustomerCodeLookup.KeyDown, AddressOf CustomerCodeLookup_KeyDown
        AddHandler DebitAccountEdit.KeyDown, AddressOf DebitAccountEdit_KeyDown
        AddHandler CreditAccountEdit.KeyDown, AddressOf CreditAccountEdit_KeyDown
        AddHandler DiscountAccountEdit.KeyDown, AddressOf DiscountAccountEdit_KeyDown
        ' CustomerCodeLookup_EditValueChanged is wired by its Handles clause instead, so it must
        ' not be added to this list.
        AddHandler NoInvoiceCheck.CheckedChanged, AddressOf NoInvoiceCheck_CheckedChanged
        AddHandler SerialInvoiceEdit.KeyDown, AddressOf SerialInvoiceEdit_KeyDown
        AddHandler SerialInvoiceEdit.Enter, AddressOf SerialInvoiceEdit_Enter
    End Sub

    Private Sub VoucherForm_Load(sender As Object, e As EventArgs)
        ' The connection kept here is disposed in VoucherForm_FormClosed.
        cnStr = NewConnection()
        db_Name = tenDB
        AccFill(CustomerCodeLookup, AccountForms.SqlPartners)
        DatabaseCombo.Properties.Items.Add(db_Name) : DatabaseCombo.EditValue = db_Name
        ' "TL" is the voucher code passed to VcNextNumber and VcSave.
        VoucherIdEdit.Text = "TL" : VoucherIdEdit.ReadOnly = True : VoucherNumberEdit.ReadOnly = True
        VoucherTypeEdit.Text = "Hàng bán bị trả lại"
        NewVoucher()
    End Sub

    ''' <summary>A new voucher: the next number, the working date, no lines (the returned quantity sl_tra gives the amounts).</summary>
    Private Sub NewVoucher()
        SzSoct = VcNextNumber("TL") : VoucherNumberEdit.Text = SzSoct
        VoucherDateEdit.Text = AccDateText(G.Von_bang_ngay)
        ' A fresh table drops all previous lines and any ReadOnly flag that ViewButton_Click set
        ' on don_gia.
        Dt_Ct = New DataTable
        Dt_Ct.Columns.Add("ma_vt", GetType(String))
        For Each c In {"so_luong", "don_gia", "thue_suat", "ty_le_ck", "sl_tra"}
            ' The zero default means a row added with Insert has numbers rather than DBNull, so
            ' CDec on sl_tra works for it at posting.
            Dt_Ct.Columns.Add(c, GetType(Decimal)).DefaultValue = 0D
        Next
        ' Expression columns are read-only and recompute when their inputs change. For example,
        ' sl_tra 3, don_gia 120000, thue_suat 10 and ty_le_ck 5 give tien_tra 360000, thue_tra
        ' 36000 and ck_tra 18000.
        Dt_Ct.Columns.Add("tien_tra", GetType(Decimal), "sl_tra * don_gia")
        Dt_Ct.Columns.Add("thue_tra", GetType(Decimal), "sl_tra * don_gia * thue_suat / 100")
        Dt_Ct.Columns.Add("ck_tra", GetType(Decimal), "sl_tra * don_gia * ty_le_ck / 100")
        DetailGrid.DataSource = Dt_Ct
    End Sub

    ''' <summary>The customer's sales vouchers (goods lines on the partner's debit) to return against.</summary>
    Private Sub CustomerCodeLookup_EditValueChanged(sender As Object, e As EventArgs) Handles CustomerCodeLookup.EditValueChanged
        Ma_Kh_Hd_Pass = AccValue(CustomerCodeLookup)
        CustomerNameEdit.Text = VcText("SELECT Ten_dtpn FROM dmdtpn WHERE Ma_dtpn = @p0", Ma_Kh_Hd_Pass)
        InvoiceNumberLookup.Properties.ValueMember = "so_ct" : InvoiceNumberLookup.Properties.DisplayMember = "so_ct"
        ' The query lists the customer's goods lines on the partner's debit side and leaves out
        ' return vouchers (ma_ct 'TL'), so a return cannot be chosen as the sale.
        InvoiceNumberLookup.Properties.DataSource = AccQuery("SELECT DISTINCT so_ct, so_hoadon FROM Ct WHERE ma_dtpn_no = @p0 AND ma_vt IS NOT NULL AND ma_ct <> 'TL' ORDER BY so_ct", {Ma_Kh_Hd_Pass})
    End Sub

    ''' <summary>The goods lines of the sales voucher chosen, with their unit price and rates.</summary>
    Private Sub ViewButton_Click(sender As Object, e As EventArgs)
        ' Id_ChungTu_Hd is also used at posting to look up the sale's tax account.
        Id_ChungTu_Hd = AccValue(InvoiceNumberLookup)
        If Id_ChungTu_Hd = "" Then MsgBox("Chọn chứng từ bán.", MsgBoxStyle.Exclamation) : Return
        ' ORDER BY Id keeps the grid lines in the sale's own order.
        Dim t = AccQuery("SELECT ma_vt, so_luong, so_tien, tien_thue, chiet_khau, so_hoadon, serial_hd, ngay_ct FROM Ct WHERE so_ct = @p0 AND ma_vt IS NOT NULL ORDER BY Id", {Id_ChungTu_Hd})
        ' NewVoucher clears the grid before reloading it and also calls VcNextNumber again.
        NewVoucher()
        For Each r As DataRow In t.Rows
            Dim amount = CDec(r("so_tien")), q = CDec(r("so_luong"))
            ' Values go in column order, with sl_tra starting at 0. For so_tien 1000000, so_luong
            ' 4, tien_thue 100000 and chiet_khau 50000, this gives don_gia 250000, thue_suat 10
            ' and ty_le_ck 5. A zero quantity keeps the whole amount as the price, and a zero
            ' amount gives 0 rates instead of dividing by zero.
            Dt_Ct.Rows.Add(r("ma_vt"), q, If(q = 0, amount, Math.Round(amount / q, 2)), If(amount = 0, 0, Math.Round(CDec(r("tien_thue")) * 100 / amount, 2)), If(amount = 0, 0, Math.Round(CDec(r("chiet_khau")) * 100 / amount, 2)), 0D)
        Next
        ' The invoice header is taken from the first line only. A DBNull invoice number or serial
        ' turns into an empty string through ToString.
        If t.Rows.Count > 0 Then InvoiceNumberEdit.Text = If(t.Rows(0)("so_hoadon"), "").ToString() : SerialInvoiceEdit.Text = If(t.Rows(0)("serial_hd"), "").ToString() : InvoiceDateEdit.Text = AccDateText(CDate(t.Rows(0)("ngay_ct")))
        ' Prices stay editable unless AutoProcessCheck is ticked. The next NewVoucher resets this.
        Dt_Ct.Columns("don_gia").ReadOnly = AutoProcessCheck.Checked
    End Sub

    ''' <summary>
    ''' Posts the returned goods (code TL): each line debit the returns account, credit the customer's
    ''' account, with the quantity returned when "Cập nhật số lượng" is ticked; their VAT back on the invoice's tax account; their discount back on the discount
    ''' account when one is given. Refused: no customer, nothing returned, more than was sold, an
    ''' unknown account, a date not dd/MM/yyyy or locked.
    ''' </summary>
    Private Sub AccountingButton_Click(sender As Object, e As EventArgs)
        ' Commits the cell being edited so its last typed value is counted.
        DetailGrid.EndEdit()
        ' Deleted rows are skipped because reading a field of a deleted row throws. Lines with
        ' zero returned quantity are ignored.
        Dim lines = Dt_Ct.Rows.Cast(Of DataRow)().Where(Function(r) r.RowState <> DataRowState.Deleted AndAlso CDec(r("sl_tra")) > 0).ToList()
        ' The sold-quantity limit applies only when the lines came from a sale (OptKhongTheoHD =
        ' 0).
        Dim over = lines.FirstOrDefault(Function(r) OptKhongTheoHD = 0 AndAlso CDec(r("sl_tra")) > CDec(r("so_luong")))
        ' The format must be exact, so a single-digit day or month without a leading zero fails.
        Kiem_Tra_Loi = Not Date.TryParseExact(VoucherDateEdit.Text.Trim(), "dd/MM/yyyy", Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, DextNgayct)
        ' The first failing check wins, in this order: date, customer, no lines, then over
        ' quantity. An empty message is passed when every check holds.
        If VcRefused(If(Kiem_Tra_Loi, "Ngày phải theo dạng dd/MM/yyyy.", If(Ma_Kh_Hd_Pass = "", "Chọn khách hàng.", If(lines.Count = 0, "Chưa có số lượng trả lại.",
            If(over IsNot Nothing, "Số lượng trả lại của " & CStr(over("ma_vt")) & " vượt số lượng bán.", ""))))) Then Return
        Dim ck = lines.Sum(Function(r) CDec(r("ck_tra"))), thue = lines.Sum(Function(r) CDec(r("thue_tra"))), tkCk = DiscountAccountEdit.Text.Trim()
        ' The tax account is the credit account of the sale's tax-kind line. The tax row at
        ' posting uses the same VcTaxKind.
        Dim tkThue = VcText("SELECT tk_co FROM Ct WHERE so_ct = @p0 AND kieu_ct = @p1", Id_ChungTu_Hd, VcTaxKind)
        ' The discount account is validated only when it will be posted, which means it is given
        ' and the discount is nonzero.
        If VcLinesRefused(DextNgayct, {DebitAccountEdit.Text, CreditAccountEdit.Text}.Concat(If(tkCk = "" OrElse ck = 0, {}, {tkCk})).ToArray()) Then Return
        ' Builder for fields shared by every posted row. The customer is on the credit side, and
        ' an empty contract number is stored as Nothing.
        Dim line = Function(tkNo As Object, tkCo As Object, amount As Decimal) New Dictionary(Of String, Object) From {{"ngay_ct", DextNgayct}, {"kieu_ct", VoucherTypeEdit.Text},
            {"dien_giai", ReturnTypeEdit.Text}, {"tk_no", tkNo}, {"tk_co", tkCo}, {"ma_dtpn_co", Ma_Kh_Hd_Pass}, {"so_tien", amount}, {"so_hoadon", InvoiceNumberEdit.Text}, {"serial_hd", SerialInvoiceEdit.Text},
            {"nguoigiao", VendorNameEdit.Text}, {"so_hop_dong", If(ReturnHdEdit.Text = "", Nothing, ReturnHdEdit.Text)}}
        Dim rows = lines.Select(Function(r)
                                    ' Each goods row carries tien_tra, the amount before tax and
                                    ' discount.
                                    Dim l = line(DebitAccountEdit.Text.Trim(), CreditAccountEdit.Text.Trim(), CDec(r("tien_tra")))
                                    ' The quantity goes back only when UpdateQuantityCheck is
                                    ' ticked; otherwise it is posted as 0.
                                    l("ma_vt") = r("ma_vt") : l("so_luong") = If(UpdateQuantityCheck.Checked, r("sl_tra"), 0D) : l("tien_thue") = r("thue_tra") : l("chiet_khau") = r("ck_tra")
                                    Return l
                                End Function).ToList()
        ' One tax row holds the summed VAT and is re-kinded as VcTaxKind. It is skipped when no
        ' tax account was found.
        If thue > 0 AndAlso tkThue <> "" Then rows.Add(line(tkThue, CreditAccountEdit.Text.Trim(), thue)) : rows.Last()("kieu_ct") = VcTaxKind
        ' The discount row runs the other way, debiting the customer account and crediting the
        ' discount account. The partner therefore moves to the debit side, so a total ck of 18000
        ' is posted as one row.
        If ck > 0 AndAlso tkCk <> "" Then
            rows.Add(line(CreditAccountEdit.Text.Trim(), tkCk, ck))
            rows.Last()("ma_dtpn_no") = Ma_Kh_Hd_Pass : rows.Last()("ma_dtpn_co") = Nothing
        End If
        ' Every row is saved under one voucher number with code TL.
        VcSave("TL", SzSoct, rows)
        MsgBox("Đã hạch toán chứng từ " & SzSoct & ".", MsgBoxStyle.Information)
        ' Starts the next voucher so the saved lines cannot be posted twice.
        NewVoucher()
    End Sub

    ''' <summary>Without an invoice the lines are typed in (Insert adds one) and may return any quantity.</summary>
    Private Sub NoInvoiceCheck_CheckedChanged(sender As Object, e As EventArgs)
        OptKhongTheoHD = If(NoInvoiceCheck.Checked, 1, 0)
        InvoiceNumberLookup.Enabled = Not NoInvoiceCheck.Checked : ViewButton.Enabled = Not NoInvoiceCheck.Checked
        ' Switching modes discards the current lines.
        NewVoucher()
    End Sub

    Private Sub DetailGrid_KeyDown(sender As Object, e As KeyEventArgs)
        ' A new row has zeros and no goods code until typed in.
        If e.KeyCode = Keys.Insert AndAlso OptKhongTheoHD = 1 Then
            Dt_Ct.Rows.Add(Dt_Ct.NewRow())
        ElseIf e.KeyCode = Keys.Delete AndAlso Not DetailGrid.IsCurrentCellInEditMode AndAlso DetailGridView.GetFocusedDataRow() IsNot Nothing Then
            DetailGridView.GetFocusedDataRow().Delete()
        End If
    End Sub

    Private Sub ExitButton_Click(sender As Object, e As EventArgs)
        Close()
    End Sub

    Private Sub VoucherForm_FormClosed(sender As Object, e As FormClosedEventArgs)
        ' Releases the connection created in VoucherForm_Load.
        If cnStr IsNot Nothing Then cnStr.Dispose()
    End Sub

    Private Sub VoucherDateEdit_KeyDown(sender As Object, e As KeyEventArgs)
        ' Every KeyDown handler on this form hands the key to AccEnterTab.
        AccEnterTab(e)
    End Sub
    Private Sub VoucherDateEdit_Enter(sender As Object, e As EventArgs)
        ' Selecting all the text on focus lets typing replace the old value.
        CType(sender, TextBox).SelectAll()
    End Sub
    Private Sub VoucherNumberEdit_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub
    Private Sub VoucherNumberEdit_Enter(sender As Object, e As EventArgs)
        CType(sender, TextBox).SelectAll()
    End Sub
    Private Sub VoucherTypeEdit_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub
    Private Sub VoucherTypeEdit_Enter(sender As Object, e As EventArgs)
        CType(sender, TextBox).SelectAll()
    End Sub
    Private Sub InvoiceDateEdit_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub
    Private Sub InvoiceDateEdit_Enter(sender As Object, e As EventArgs)
        CType(sender, TextBox).SelectAll()
    End Sub
    Private Sub InvoiceNumberEdit_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub
    Private Sub InvoiceNumberEdit_Enter(sender As Object, e As EventArgs)
        CType(sender, TextBox).SelectAll()
    End Sub
    Private Sub CustomerNameEdit_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub
    ''' <summary>
    ''' The payment date field shares the same key handling.
    ''' </summary>
    Private Sub PaymentDateEdit_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub
    Private Sub InvoiceNumberLookup_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub
    Private Sub DatabaseCombo_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub
    Private Sub CustomerCodeLookup_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub
    Private Sub DebitAccountEdit_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub
    Private Sub CreditAccountEdit_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub
    Private Sub DiscountAccountEdit_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub
    ''' <summary>
    ''' The invoice serial field shares the same key handling.
    ''' </summary>
    Private Sub SerialInvoiceEdit_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub
    ''' <summary>
    ''' Selecting the whole serial means a new serial overwrites the one loaded from the sale.
    ''' </summary>
    Private Sub SerialInvoiceEdit_Enter(sender As Object, e As EventArgs)
        CType(sender, TextBox).SelectAll()
    End Sub

End Class
