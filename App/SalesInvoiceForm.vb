Imports System.Data.SqlClient
''' <summary>
''' Lists a month's sales-invoice lines for a chosen customer and item, shows one line at a time in
''' detail fields, prints the list, and works out an item's stock on hand up to a date. Load fills
''' the lookups and proposes the month's last day. View reads the period from that date, stores the
''' result in Dt_View and focuses its first row; Next, Open and Print then work from Dt_View and the
''' focused row. Most handlers tell events apart by type: key events in the fields only go through
''' EnterTab, except a key in the item code, which looks up its name, and Escape in the grid, which
''' closes the form. ProcessStockClick does not use the list and fills the stock fields from Ct.
''' </summary>
Public NotInheritable Class SalesInvoiceForm
    ''' <summary>
    ''' Closed by ResetForm when the form closes, if it is open.
    ''' </summary>
    Dim con As SqlConnection

    Dim Ma_Dvcs As String
    Dim Ma_Kho As String
    Dim Ma_Ct As String

    Dim Ma_Lo_Xn As String

    Dim Flag_QLy_Lo_Vi_Tri As String
    Dim Flag_QLy_Serial As String
    Dim Flag_QLy_Hang_Can_Nhat As String

    Dim F_Ngoai_Te As String
    Dim F_So_Nt As String

    Dim strqrý As String

    Dim Ma_kh_Default As String
    Dim Ma_dh_Default As String
    Dim Ma_Kh As String
    Dim Ma_Dm As String
    Dim So_Ct As String
    Dim Ngay_Ct As String
    Dim Ma_Lh_Ban As String
    Dim Ma_Lh_Mua As String
    Dim Ghi_Chu As String

    Dim Da As SqlDataAdapter
    Dim Dt_Ma_Kho As DataTable = New DataTable()
    ''' <summary>
    ''' Lines from the last View: the grid's source, and what Next, Open and Print read.
    ''' </summary>
    Dim Dt_View As DataTable = New DataTable()

    Dim Sach_Tot_Kho As Integer
    Dim Sach_Canh_Bao_Kho As Integer

    Dim So_Luong1 As Double
    Dim Tien1 As Double
    Dim Don_Gia1 As Double
    Dim Thue1 As Double
    Dim Ts_Gtgt1 As Double
    Dim Tt_Thanh_Toan1 As Double
    ''' <summary>
    ''' Stock quantity, value and unit cost from the last stock run.
    ''' </summary>
    Dim Ton_Ck As Double
    Dim Vnd_Ton_Ck As Double
    Dim Dg_Ton As Double
    Dim So_Luong2 As Double
    Dim Tien2 As Double
    ''' <summary>
    ''' Period of the last View, from the first of the month to the typed date.
    ''' </summary>
    Dim Tu_Ngay As DateTime
    Dim Den_Ngay As DateTime

    Dim Dt_ma_dm As DataTable

    Public Sub New()
        InitializeComponent()
        ' Several controls share one handler, and each handler tells its callers apart by the
        ' event's type. A KeyEventArgs means a key in a field; anything else means a click, a load
        ' or a value change. So a control's key event can be pointed at a handler whose main work
        ' it never triggers.
        AddHandler Me.FormClosing, AddressOf ResetForm
        AddHandler Me.KeyDown, AddressOf NextItemClick
        AddHandler Me.Load, AddressOf LoadForm
        AddHandler ItemGrid.KeyDown, AddressOf ResetForm
        AddHandler Cmd_View.Click, AddressOf ViewClick
        AddHandler PrintButton.Click, AddressOf PrintClick
        AddHandler ExitButton.Click, AddressOf ResetForm
        AddHandler ItemNameEdit.KeyDown, AddressOf PrintClick
        AddHandler ItemCodeLookUp.KeyDown, AddressOf LoadForm
        AddHandler txt_Makh.KeyDown, AddressOf CustomerCodeKeyDown
        AddHandler NextItemButton.Click, AddressOf NextItemClick
        AddHandler Txt_ttvnd.KeyDown, AddressOf VendorInfoKeyDown
        AddHandler Txt_ttvnd.EditValueChanged, AddressOf CustomerNameChanged
        AddHandler VendorPriceEdit.KeyDown, AddressOf VendorPriceKeyDown
        AddHandler VendorPriceEdit.EditValueChanged, AddressOf CustomerCodeKeyDown
        AddHandler DocumentDateEdit.KeyDown, AddressOf DocumentDateChanged
        AddHandler DocumentNumberEdit.KeyDown, AddressOf DocumentNumberKeyDown
        AddHandler CategoryEdit.KeyDown, AddressOf VendorTotalChanged
        AddHandler NoteEdit.KeyDown, AddressOf NoteKeyDown
        AddHandler SellerPhoneEdit.KeyDown, AddressOf OpenItemClick
        AddHandler SellerNameEdit.KeyDown, AddressOf ViewClick
        AddHandler BuyerNameEdit.KeyDown, AddressOf BuyerNameKeyDown
        AddHandler BuyerCodeLookUp.KeyDown, AddressOf BuyerCodeKeyDown
        AddHandler CustomerNameEdit.KeyDown, AddressOf CustomerNameChanged
        AddHandler ContentEdit.KeyDown, AddressOf ContentKeyDown
        AddHandler BuyerPhoneEdit.KeyDown, AddressOf BuyerPhoneChanged
        AddHandler txt_Ma_lh_ban.KeyDown, AddressOf ProcessStockClick
        AddHandler Cmd_XuLyTonKho.Click, AddressOf ProcessStockClick
        AddHandler DeliveryDateEdit.KeyDown, AddressOf DeliveryDateKeyDown
        AddHandler OpenItemButton.Click, AddressOf OpenItemClick
        AddHandler VendorTotalEdit.KeyDown, AddressOf VendorTotalKeyDown
        AddHandler VendorTotalEdit.EditValueChanged, AddressOf VendorTotalChanged
        AddHandler TaxEdit.KeyDown, AddressOf TaxKeyDown
        AddHandler TaxEdit.EditValueChanged, AddressOf NoteKeyDown
        AddHandler VatRateEdit.KeyDown, AddressOf VatRateKeyDown
        AddHandler VatRateEdit.EditValueChanged, AddressOf BuyerPhoneChanged
        AddHandler txt_Luong.KeyDown, AddressOf QuantityKeyDown
        AddHandler txt_Luong.ValueChanged, AddressOf DocumentDateChanged
    End Sub
    ''' <summary>Enter moves on from a field; the fields' other events (their values shown from the list) do nothing more.</summary>
    Private Shared Function EnterTab(ByVal e As EventArgs) As Boolean
        ' Returns True for any key, not only Enter, so a handler that returns on it ignores every
        ' keystroke in its field.
        If TypeOf e Is KeyEventArgs Then AccEnterTab(CType(e, KeyEventArgs))
        Return TypeOf e Is KeyEventArgs
    End Function

    ''' <summary>Load: the lookups and the working month; Enter in the item code shows its name.</summary>
    Private Sub LoadForm(ByVal sender As Object, ByVal e As EventArgs)
        If EnterTab(e) Then
            ' Any key in the item code looks its name up by parameter. An unknown code returns no
            ' rows, so FirstOrDefault gives Nothing and the name is cleared.
            ItemNameEdit.Text = If(AccQuery("SELECT Ten_vt FROM dmvt WHERE Ma_vt = @p0", {AccValue(ItemCodeLookUp)}).Rows.Cast(Of DataRow)().Select(Function(r) r(0).ToString()).FirstOrDefault(), "")
            Return
        End If
        AccFill(ItemCodeLookUp, AccountForms.SqlMaterials)
        AccFill(txt_Makh, "SELECT Ma_kh, ten_kh FROM dmkh ORDER BY Ma_kh") : AccFill(BuyerCodeLookUp, "SELECT Ma_kh, ten_kh FROM dmkh ORDER BY Ma_kh")
        AccFill(txt_Ma_lh_ban, "SELECT Ma_nv, Ho_va_Ten FROM dmnv ORDER BY Ma_nv")
        ' The first day of the working month, plus one month, less one day, is that month's last
        ' day. For example, a day in February of a leap year gives the 29th.
        ProcessToDateEdit.Text = AccDateText(New Date(G.Von_bang_ngay.Year, G.Von_bang_ngay.Month, 1).AddMonths(1).AddDays(-1))
    End Sub

    ''' <summary>The sales invoices' lines of the month up to the date typed, of the customer and the item chosen, in the grid; the first shown in the fields.</summary>
    Private Sub ViewClick(ByVal sender As Object, ByVal e As EventArgs)
        If EnterTab(e) Then Return
        Dim d As Date
        ' Only two-digit day and month are accepted, whatever the machine's culture. A bad date
        ' stops with a message and leaves the grid as it was.
        If Not Date.TryParseExact(ProcessToDateEdit.Text.Trim(), "dd/MM/yyyy", Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, d) Then VBMsg.Msg.Msg("Ngày phải ghi dạng dd/MM/yyyy", "FF") : Return
        ' The period always starts on the first of the typed date's month, so typing the 20th
        ' shows lines from the 1st to the 20th; the same dates head the printed report.
        Den_Ngay = d : Tu_Ngay = New Date(d.Year, d.Month, 1)
        Dim a = SbArgs(Tu_Ngay, Den_Ngay)
        ' The customer and item conditions share the period's argument list, and the result
        ' replaces Dt_View.
        Dt_View = SbLines("HD", SbSales & SbEq("c.ma_kh", AccValue(txt_Makh), a) & SbEq("c.ma_vt", AccValue(ItemCodeLookUp), a), a)
        ItemGrid.DataSource = Dt_View
        AccGridColumns(ItemGridView, SbLineColumns)
        ItemGridView.FocusedRowHandle = 0
        ShowCurrent()
    End Sub

    ''' <summary>The line in focus in the fields: voucher, date, invoice, description, customer, item, quantity, unit price, amount, VAT and its rate, total.</summary>
    Private Sub ShowCurrent()
        Dim r = ItemGridView.GetFocusedDataRow()
        ' Rows without a voucher number are skipped, and the fields keep what they showed.
        If r Is Nothing OrElse IsDBNull(r("so_ct")) Then Return
        ' Null amounts count as zero, so missing values show as 0 instead of failing the
        ' conversion.
        Dim n = Function(c As String) If(IsDBNull(r(c)), 0D, CDec(r(c)))
        DocumentNumberEdit.Text = r("so_ct").ToString() : DocumentDateEdit.Text = AccDateText(CDate(r("ngay_ct"))) : CategoryEdit.Text = r("so_hoadon").ToString()
        NoteEdit.Text = r("dien_giai").ToString() : CustomerNameEdit.Text = r("ten_kh").ToString() : ContentEdit.Text = r("Ten_vt").ToString()
        ' Unit price is amount over quantity, rounded to 2 places. For example, 1,500,000 for 3
        ' units gives 500000. A zero quantity leaves the price blank instead of dividing by zero.
        txt_Luong.Value = n("so_luong").ToString("0.###") : VendorPriceEdit.Text = If(n("so_luong") = 0, "", Math.Round(n("so_tien") / n("so_luong"), 2).ToString("0.##"))
        VendorTotalEdit.Text = n("so_tien").ToString("0") : TaxEdit.Text = n("tien_thue").ToString("0")
        ' VAT rate is tax as a percentage of amount. For example, 100,000 on 1,000,000 gives 10.
        ' The rate is blank when the amount is zero.
        VatRateEdit.Text = If(n("so_tien") = 0, "", Math.Round(n("tien_thue") * 100 / n("so_tien"), 2).ToString("0.##")) : Txt_ttvnd.Text = n("thanh_toan").ToString("0")
        ' Row handles count from 0, so the first line shows as 1.
        SequenceEdit.Text = (ItemGridView.FocusedRowHandle + 1).ToString()
    End Sub

    ''' <summary>The next line of the list (keys on the form move nothing).</summary>
    Private Sub NextItemClick(ByVal sender As Object, ByVal e As EventArgs)
        ' Only the button moves focus: a key on the form arrives with KeyEventArgs and returns.
        If TypeOf e Is KeyEventArgs OrElse Dt_View Is Nothing Then Return
        ' Focus advances only while it is below count minus 2, so with 5 rows it stops at index 3.
        ' The fields are refreshed either way.
        If ItemGridView.FocusedRowHandle < Dt_View.Rows.Count - 2 Then ItemGridView.FocusedRowHandle += 1
        ShowCurrent()
    End Sub

    Private Sub OpenItemClick(ByVal sender As Object, ByVal e As EventArgs)
        ' A click refreshes the fields from whichever row is focused, for example after choosing a
        ' row in the grid. A key in the seller phone field only moves on.
        If Not EnterTab(e) Then ShowCurrent()
    End Sub

    Private Sub PrintClick(ByVal sender As Object, ByVal e As EventArgs)
        If EnterTab(e) OrElse Dt_View Is Nothing Then Return
        ' The report gets a copy, so it does not share the grid's table. Before any View, the
        ' period holds the default dates.
        AccReport("BẢNG KÊ HOÁ ĐƠN BÁN HÀNG", AccPeriod(Tu_Ngay, Den_Ngay, Today), Dt_View.Copy(), SbLineColumns)
    End Sub

    ''' <summary>The item's stock up to the date typed: quantity and value in (debit 15x) less out (credit 15x), and its unit cost.</summary>
    Private Sub ProcessStockClick(ByVal sender As Object, ByVal e As EventArgs)
        If EnterTab(e) Then Return
        Dim d As Date
        If Not Date.TryParseExact(ProcessToDateEdit.Text.Trim(), "dd/MM/yyyy", Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, d) Then VBMsg.Msg.Msg("Ngày phải ghi dạng dd/MM/yyyy", "FF") : Return
        ' Sums every Ct row of the item up to the date, with no start date. Quantities and amounts
        ' posted to the debit of an account starting with 15 add, and those on the credit
        ' subtract. With no rows the sums are null, and ISNULL gives 0.
        Dim r = AccQuery("SELECT ISNULL(SUM(CASE WHEN tk_no LIKE '15%' THEN so_luong ELSE 0 END) - SUM(CASE WHEN tk_co LIKE '15%' THEN so_luong ELSE 0 END), 0)," &
            " ISNULL(SUM(CASE WHEN tk_no LIKE '15%' THEN so_tien ELSE 0 END) - SUM(CASE WHEN tk_co LIKE '15%' THEN so_tien ELSE 0 END), 0) FROM Ct WHERE ma_vt = @p0 AND ngay_ct <= @p1", {AccValue(ItemCodeLookUp), d}).Rows(0)
        ' Unit cost is value over quantity, rounded to 2 places. For example, 100 units in for
        ' 5,000,000 and 40 out for 2,000,000 leave 60 units worth 3,000,000, a cost of 50000. A
        ' zero quantity gives a cost of 0.
        Ton_Ck = CDbl(r(0)) : Vnd_Ton_Ck = CDbl(r(1)) : Dg_Ton = If(Ton_Ck = 0, 0, Math.Round(Vnd_Ton_Ck / Ton_Ck, 2))
        StockEdit.Text = Ton_Ck.ToString("0.###") : VendorStockEdit.Text = Vnd_Ton_Ck.ToString() : txt_dgton.Text = Dg_Ton.ToString()
    End Sub

    ''' <summary>Exit, or Escape in the grid, closes the form.</summary>
    Private Sub ResetForm(ByVal sender As Object, ByVal e As EventArgs)
        If TypeOf e Is FormClosingEventArgs Then
            ' State 0 is Closed, so the connection is closed only when it is open. This runs
            ' however the form is closed.
            If con IsNot Nothing AndAlso con.State <> 0 Then con.Close()
        ElseIf sender Is ExitButton OrElse (TypeOf e Is KeyEventArgs AndAlso CType(e, KeyEventArgs).KeyCode = Keys.Escape) Then
            Close()
        End If
    End Sub

    ''' <summary>
    ''' These handlers only pass keys to EnterTab. Value-change events routed to them carry plain
    ''' EventArgs and do nothing.
    ''' </summary>
    Private Sub CustomerCodeKeyDown(ByVal sender As Object, ByVal e As EventArgs)
        EnterTab(e)
    End Sub

    Private Sub VendorInfoKeyDown(ByVal sender As Object, ByVal e As EventArgs)
        EnterTab(e)
    End Sub

    Private Sub CustomerNameChanged(ByVal sender As Object, ByVal e As EventArgs)
        EnterTab(e)
    End Sub

    Private Sub VendorPriceKeyDown(ByVal sender As Object, ByVal e As EventArgs)
        EnterTab(e)
    End Sub

    Private Sub DocumentDateChanged(ByVal sender As Object, ByVal e As EventArgs)
        EnterTab(e)
    End Sub

    Private Sub DocumentNumberKeyDown(ByVal sender As Object, ByVal e As EventArgs)
        EnterTab(e)
    End Sub

    Private Sub VendorTotalChanged(ByVal sender As Object, ByVal e As EventArgs)
        EnterTab(e)
    End Sub

    Private Sub NoteKeyDown(ByVal sender As Object, ByVal e As EventArgs)
        EnterTab(e)
    End Sub

    Private Sub BuyerNameKeyDown(ByVal sender As Object, ByVal e As EventArgs)
        EnterTab(e)
    End Sub

    Private Sub BuyerCodeKeyDown(ByVal sender As Object, ByVal e As EventArgs)
        EnterTab(e)
    End Sub

    Private Sub ContentKeyDown(ByVal sender As Object, ByVal e As EventArgs)
        EnterTab(e)
    End Sub

    Private Sub BuyerPhoneChanged(ByVal sender As Object, ByVal e As EventArgs)
        EnterTab(e)
    End Sub

    Private Sub DeliveryDateKeyDown(ByVal sender As Object, ByVal e As EventArgs)
        EnterTab(e)
    End Sub

    Private Sub VendorTotalKeyDown(ByVal sender As Object, ByVal e As EventArgs)
        EnterTab(e)
    End Sub

    Private Sub TaxKeyDown(ByVal sender As Object, ByVal e As EventArgs)
        EnterTab(e)
    End Sub

    Private Sub VatRateKeyDown(ByVal sender As Object, ByVal e As EventArgs)
        EnterTab(e)
    End Sub

    ''' <summary>
    ''' txt_Luong's ValueChanged goes to DocumentDateChanged instead, which ignores it too, so
    ''' setting the quantity in ShowCurrent starts no further work.
    ''' </summary>
    Private Sub QuantityKeyDown(ByVal sender As Object, ByVal e As EventArgs)
        EnterTab(e)
    End Sub
End Class
