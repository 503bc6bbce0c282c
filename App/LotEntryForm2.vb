Imports System.Data.OleDb
Imports System.Data.SqlClient

Partial Public NotInheritable Class LotEntryForm2
    ''' <summary>
    ''' Dim fields in a class are Private, so only this form can reach them.
    ''' </summary>
    Dim Conn As SqlConnection
    Dim Da As SqlDataAdapter
    Dim Dtb_Grid_ktdmluutru As DataTable
    Dim Dtb_Grid_ktbphieunhap As DataTable
    Dim ma_nsd As Integer
    Dim Sel_Lang As Integer
    Dim Mact As String
    Dim Ltbl As String
    Dim Lfilenhap As String
    Dim Madm As String
    Dim Matk As String
    Dim Madtpn As String
    Dim Tendm As String
    Dim Tentk As String
    Dim Tendtpn As String
    Dim So_Lon_Tdn, So_BT_Tdn, So_Nho_Tdn As Double
    Dim Allow_SaveEditInvoices As Boolean
    Dim ngayin_chungtu, ngayin_hethong As Date

    ''' <summary>
    ''' With Just My Code on, the debugger steps over this constructor and does not stop inside it.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Sub New()
        InitializeComponent()

        ' Handlers are attached only after InitializeComponent, because the controls exist only
        ' once it has run; attaching earlier would throw on Nothing fields.
        AddHandler Me.FormClosing, AddressOf LotEntryForm2_FormClosing
        AddHandler Me.Load, AddressOf LotEntryForm2_Load
        AddHandler StockOnHandEdit.KeyDown, AddressOf StockOnHandEdit_KeyDown
        AddHandler StockOnHandEdit.Enter, AddressOf StockOnHandEdit_Enter
        AddHandler NextButton.Click, AddressOf NextButton_Click
        AddHandler SaveButton.Click, AddressOf SaveButton_Click
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
        AddHandler ItemGrid.KeyDown, AddressOf ItemGrid_KeyDown
        AddHandler ItemCodeLookup.KeyDown, AddressOf ItemCodeLookup_KeyDown
        AddHandler ProductLookup.KeyDown, AddressOf ProductLookup_KeyDown
        AddHandler VendorStockEdit.KeyDown, AddressOf VendorStockEdit_KeyDown
        AddHandler VendorStockEdit.Enter, AddressOf VendorStockEdit_Enter
        AddHandler AccountCodeLookup.KeyDown, AddressOf AccountCodeLookup_KeyDown
        AddHandler ExportPriceEdit.KeyDown, AddressOf ExportPriceEdit_KeyDown
        AddHandler ExportPriceEdit.Enter, AddressOf ExportPriceEdit_Enter
        AddHandler ExpiryDateEdit.KeyDown, AddressOf ExpiryDateEdit_KeyDown
        AddHandler LotDateEdit.KeyDown, AddressOf LotDateEdit_KeyDown
        AddHandler txt_Lo.KeyDown, AddressOf txt_Lo_KeyDown
        AddHandler txt_Lo.Enter, AddressOf txt_Lo_Enter
        AddHandler AddItemButton.Click, AddressOf AddItemButton_Click
    End Sub
    Private Sub LotEntryForm2_Load(ByVal sender As Object, ByVal e As EventArgs)
        ' The three lookups are filled before NextButton_Click runs. That call builds the grid
        ' table, and AddItemButton_Click and SaveButton_Click need it; before Load has run,
        ' Dtb_Grid_ktbphieunhap is still Nothing.
        AccFill(ItemCodeLookup, SqlMaterials) : AccFill(ProductLookup, SqlPartners) : AccFill(AccountCodeLookup, SqlAccounts)
        NextButton_Click(sender, e)
    End Sub

    Private Sub LotEntryForm2_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs)
        ' Conn is disposed only if it has been set; otherwise closing does nothing here.
        If Conn IsNot Nothing Then Conn.Dispose()
    End Sub

    ''' <summary>A new receipt: its lines emptied, the lot dated on the working day.</summary>
    Private Sub NextButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dtb_Grid_ktbphieunhap = New DataTable
        ' The column order matters, because AddItemButton_Click fills each row by position. Ngaylo
        ' (it starts with "Ngay") and Hansudung are Date; so_luong, don_gia and so_tien are
        ' Decimal; the rest are String.
        For Each c In "ma_vt Ten_vt so_lo Ngaylo Hansudung so_luong don_gia so_tien".Split(" "c)
            Dtb_Grid_ktbphieunhap.Columns.Add(c, If(c.StartsWith("Ngay") OrElse c = "Hansudung", GetType(Date), If({"so_luong", "don_gia", "so_tien"}.Contains(c), GetType(Decimal), GetType(String))))
        Next
        ' Rebinding to a fresh table drops every line of the previous receipt, including any that
        ' were marked deleted.
        ItemGrid.DataSource = Dtb_Grid_ktbphieunhap
        ' Only the lot fields are reset. The item, supplier, account, warehouse and vendor fields
        ' keep their values, so they carry over to the next receipt.
        LotDateEdit.Text = AccDateText(G.Von_bang_ngay) : ExpiryDateEdit.Text = "" : txt_Lo.Text = "" : StockOnHandEdit.Text = "" : ExportPriceEdit.Text = ""
    End Sub

    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Close()
    End Sub

    ''' <summary>The item's name and unit, the partner's and the account's names, as each code is left with Enter.</summary>
    Private Sub ItemCodeLookup_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        ' This query runs on each KeyDown, whatever the key, before AccEnterTab sees it. When the
        ' code has no row, the name and unit are both set to empty.
        Dim v = AccQuery("SELECT Ten_vt, Dvt FROM dmvt WHERE Ma_vt = @p0", {AccValue(ItemCodeLookup)})
        ItemNameEdit.Text = If(v.Rows.Count > 0, v.Rows(0)(0).ToString(), "") : UnitLabel.Text = If(v.Rows.Count > 0, v.Rows(0)(1).ToString(), "")
        AccEnterTab(e)
    End Sub

    Private Sub ProductLookup_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        ' FirstOrDefault gives Nothing when no partner matches, and If turns that into an empty
        ' name.
        txt_tendtpn.Text = If(AccQuery("SELECT Ten_dtpn FROM dmdtpn WHERE Ma_dtpn = @p0", {AccValue(ProductLookup)}).Rows.Cast(Of DataRow)().Select(Function(r) r(0).ToString()).FirstOrDefault(), "")
        AccEnterTab(e)
    End Sub

    Private Sub AccountCodeLookup_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccountNameEdit.Text = If(AccQuery("SELECT Ten_tk FROM dmtk WHERE Tk = @p0", {AccValue(AccountCodeLookup)}).Rows.Cast(Of DataRow)().Select(Function(r) r(0).ToString()).FirstOrDefault(), "")
        AccEnterTab(e)
    End Sub

    Private Sub StockOnHandEdit_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub VendorStockEdit_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub ExportPriceEdit_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub ExpiryDateEdit_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub LotDateEdit_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub txt_Lo_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    ' Entering a number field selects what it holds, to type over it.
    Private Sub StockOnHandEdit_Enter(ByVal sender As Object, ByVal e As EventArgs)
        StockOnHandEdit.SelectAll()
    End Sub

    Private Sub VendorStockEdit_Enter(ByVal sender As Object, ByVal e As EventArgs)
        VendorStockEdit.SelectAll()
    End Sub

    Private Sub ExportPriceEdit_Enter(ByVal sender As Object, ByVal e As EventArgs)
        ExportPriceEdit.SelectAll()
    End Sub

    Private Sub txt_Lo_Enter(ByVal sender As Object, ByVal e As EventArgs)
        txt_Lo.SelectAll()
    End Sub

    ''' <summary>The lot typed (item, number, dates, quantity, price) becomes a line of the receipt.</summary>
    Private Sub AddItemButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Madm = AccValue(ItemCodeLookup)
        ' The item code, the lot number and a positive quantity are required. The price is not
        ' checked, so a line can be added with a zero amount.
        If Madm = "" OrElse txt_Lo.Text.Trim() = "" OrElse VcNum(StockOnHandEdit) <= 0 Then MsgBox("Chưa nhập vật tư, số lô hoặc số lượng.", MsgBoxStyle.Exclamation) : Return
        ' An empty expiry is passed as Nothing rather than the control itself. A False result
        ' stops the line from being added, with no message from this method.
        If Not BookPeriod(LotDateEdit, LotDateEdit, If(ExpiryDateEdit.Text.Trim() = "", Nothing, ExpiryDateEdit), Nothing, Nothing, Nothing) Then Return
        ' Values go in column order. so_tien is quantity times price, rounded to whole units with
        ' Math.Round's default midpoint-to-even rule. For example, 3 × 12500.5 = 37501.5, which
        ' rounds to 37502, while 2.5 rounds to 2. An empty expiry is stored as DBNull.
        Dtb_Grid_ktbphieunhap.Rows.Add(Madm, ItemNameEdit.Text, txt_Lo.Text.Trim(), AccDate(LotDateEdit), If(ExpiryDateEdit.Text.Trim() = "", CObj(DBNull.Value), AccDate(ExpiryDateEdit)),
            VcNum(StockOnHandEdit), VcNum(ExportPriceEdit), Math.Round(VcNum(StockOnHandEdit) * VcNum(ExportPriceEdit), 0))
        ' Only the lot number and quantity are cleared, and focus goes back to the lot number. The
        ' item, dates and price stay, so several lots of the same item can be typed in a row.
        txt_Lo.Text = "" : StockOnHandEdit.Text = "" : txt_Lo.Focus()
    End Sub

    Private Sub ItemGrid_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        ' Rows added since the table was built are in the Added state, so Delete removes them
        ' outright. Rows in any other state stay in the table marked Deleted.
        If e.KeyCode = Keys.Delete AndAlso ItemGridView.GetFocusedDataRow() IsNot Nothing Then ItemGridView.GetFocusedDataRow().Delete()
    End Sub

    ''' <summary>
    ''' Saves the receipt (PN voucher on the working date: debit the stock account, credit 331 of the supplier, one line a lot)
    ''' and its lots (ktdmlo). A lot number that the item already has is refused.
    ''' </summary>
    Private Sub SaveButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' Rows in the Deleted state are left out, because reading their fields throws.
        Dim rows = Dtb_Grid_ktbphieunhap.Rows.Cast(Of DataRow)().Where(Function(r) r.RowState <> DataRowState.Deleted).ToList()
        Matk = AccValue(AccountCodeLookup) : Madtpn = AccValue(ProductLookup)
        ' The supplier is optional; only at least one line and a stock account are required.
        If rows.Count = 0 OrElse Matk = "" Then MsgBox("Chưa có dòng nhập hoặc tài khoản kho.", MsgBoxStyle.Exclamation) : Return
        For Each r In rows
            ' Every line is checked against ktdmlo before anything is written. The first item and
            ' lot pair already present stops the whole save.
            If CInt(AccQuery("SELECT COUNT(*) FROM ktdmlo WHERE Madm = @p0 AND Solo = @p1", {r("ma_vt"), r("so_lo")}).Rows(0)(0)) > 0 Then MsgBox("Lô " & CStr(r("so_lo")) & " của " & CStr(r("ma_vt")) & " đã có.", MsgBoxStyle.Exclamation) : Return
        Next
        ' When this returns True, the save stops before a voucher number is taken.
        If VcLinesRefused(G.Von_bang_ngay, Matk, "331") Then Return
        ' The number is drawn only after every check has passed. It is kept in Mact for the
        ' confirmation message.
        Mact = VcNextNumber("PN")
        ' Each grid line becomes one voucher line. The supplier key is Nothing when no supplier
        ' was entered, and the warehouse comes from VendorStockEdit's trimmed text. The
        ' description is "Nhập lô" followed by the lot number.
        VcSave("PN", Mact, rows.Select(Function(r) New Dictionary(Of String, Object) From {{"ngay_ct", G.Von_bang_ngay}, {"dien_giai", "Nhập lô " & CStr(r("so_lo"))}, {"tk_no", Matk}, {"tk_co", "331"},
            {"ma_dtpn_co", If(Madtpn = "", Nothing, Madtpn)}, {"ma_vt", r("ma_vt")}, {"ma_kho", VendorStockEdit.Text.Trim()}, {"so_lo", r("so_lo")}, {"so_luong", r("so_luong")}, {"so_tien", r("so_tien")}}).ToList())
        For Each r In rows
            ' The lots are inserted only after VcSave returns. Each lot takes its lot date and
            ' expiry from the grid, so an expiry that was left empty goes in as DBNull.
            AccExec("INSERT INTO ktdmlo (Madm, Solo, Ngaylo, Hansudung) VALUES (@p0, @p1, @p2, @p3)", r("ma_vt"), r("so_lo"), r("Ngaylo"), r("Hansudung"))
        Next
        MsgBox("Đã lưu phiếu nhập " & Mact & ".", MsgBoxStyle.Information)
        ' After a successful save, the form is reset for a new receipt the same way as pressing
        ' Next.
        NextButton_Click(sender, e)
    End Sub
End Class
