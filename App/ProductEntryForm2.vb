' Records, per contract, the quantity, price and amount of finished products for phase 1 of the
' working month in Sl_thanh_pham. Loading fills the contract and product lookups and fixes the
' month key and phase. Pressing Enter on a contract fills its details and lists its products. The
' entry fields compute the amount as quantity times price, and Save validates, writes the row and
' refreshes the list. The textValue and numberValue fields carry the keys and numbers shared
' between handlers, so a grid delete uses whichever contract was last taken with Enter or at save.
Imports System.Data.SqlClient
Partial Public NotInheritable Class ProductEntryForm2
    Dim connection As SqlConnection
    Dim adapter As SqlDataAdapter
    Dim firstTable As DataTable
    Dim secondTable As DataTable

    Dim textValue1 As String
    Dim textValue2 As String
    Dim textValue3 As String
    Dim textValue4 As String
    Dim textValue5 As String
    Dim textValue6 As String
    Dim textValue7 As String
    Dim textValue8 As String

    Dim numberValue1 As Double
    Dim numberValue2 As Double
    Dim numberValue3 As Double

    Dim counter As Integer
    Dim dateValue As Date

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        AddHandler MyBase.Load, AddressOf ProductEntryForm2_Load
        AddHandler ProductDetailGrid.KeyDown, AddressOf ProductDetailGrid_KeyDown
        AddHandler QuantityEdit.EditValueChanged, AddressOf QuantityEdit_EditValueChanged
        AddHandler QuantityEdit.KeyDown, AddressOf QuantityEdit_KeyDown
        AddHandler NextButton.Click, AddressOf NextButton_Click
        AddHandler SaveButton.Click, AddressOf SaveButton_Click
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
        AddHandler AmountEdit.KeyDown, AddressOf AmountEdit_KeyDown
        AddHandler PriceEdit.KeyDown, AddressOf PriceEdit_KeyDown
        AddHandler ContractLookup.KeyDown, AddressOf ContractLookup_KeyDown
        AddHandler ProductLookup.Enter, AddressOf ProductLookup_Enter
        AddHandler ProductLookup.KeyDown, AddressOf ProductLookup_KeyDown
        AddHandler CustomerCodeEdit.KeyDown, AddressOf CustomerCodeEdit_KeyDown
        AddHandler ContractDateEdit.KeyDown, AddressOf ContractDateEdit_KeyDown
        AddHandler ContractNumberEdit.KeyDown, AddressOf ContractNumberEdit_KeyDown
    End Sub

    ''' <summary>The contracts and products to choose from; quantities are those of the working month, phase 1.</summary>
    Private Sub ProductEntryForm2_Load(ByVal sender As Object, ByVal e As EventArgs)
        AccFill(ContractLookup, "SELECT So_hop_dong, Ten_hop_dong FROM Vc_hop_dong ORDER BY So_hop_dong") : AccFill(ProductLookup, SqlMaterials)
        ' textValue1 is the year followed by a two-digit month, and counter is the phase; with the
        ' contract in textValue2 they key every read, delete and write on Sl_thanh_pham.
        textValue1 = G.Von_bang_ngay.ToString("yyyyMM") : counter = 1
        TitleLabel.Text = "NHẬP SẢN PHẨM THEO HỢP ĐỒNG THÁNG " & G.Von_bang_ngay.ToString("MM/yyyy")
    End Sub

    ''' <summary>The contract's products of the month (Sl_thanh_pham, the contract standing as their costing object).</summary>
    Private Sub ShowProducts()
        ' @p0 to @p2 take the array items in order: month key, phase, contract. These are the same
        ' keys that Save writes and the grid's Delete removes.
        firstTable = AccQuery("SELECT Ma_vt, So_luong, Don_gia, Thanh_tien FROM Sl_thanh_pham WHERE Thang = @p0 AND Giai_doan = @p1 AND Ma_dtgt = @p2 ORDER BY Ma_vt", {textValue1, counter, textValue2})
        CatGrid(ProductDetailGrid, firstTable, "Ma_vt|Sản phẩm", "So_luong|Số lượng", "Don_gia|Đơn giá", "Thanh_tien|Thành tiền")
    End Sub

    ''' <summary>A contract chosen brings its name, number, date and customer, and its products.</summary>
    Private Sub ContractLookup_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            textValue2 = AccValue(ContractLookup)
            secondTable = AccQuery("SELECT Ten_hop_dong, So_hd, Ngay_hop_dong, Ma_kh FROM Vc_hop_dong WHERE So_hop_dong = @p0", {textValue2})
            ' FirstOrDefault gives Nothing when the contract number is not in Vc_hop_dong, and the
            ' fields cleared on the next line then stay blank.
            Dim r = secondTable.Rows.Cast(Of DataRow)().FirstOrDefault()
            ContractNameLabel.Text = "" : ContractNumberEdit.Text = "" : ContractDateEdit.Text = "" : CustomerCodeEdit.Text = ""
            If r IsNot Nothing Then
                ContractNameLabel.Text = r(0).ToString() : ContractNumberEdit.Text = r(1).ToString() : CustomerCodeEdit.Text = r(3).ToString()
                ' A null contract date leaves the date field empty instead of reaching CDate.
                If Not IsDBNull(r(2)) Then ContractDateEdit.Text = AccDateText(CDate(r(2)))
            End If
            ' Passing this Enter event to the customer handler looks up the name for the code just
            ' filled in.
            CustomerCodeEdit_KeyDown(sender, e)
            ShowProducts()
        End If
        AccEnterTab(e)
    End Sub

    Private Sub ContractNumberEdit_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub ContractDateEdit_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub CustomerCodeEdit_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then CustomerNameLabel.Text = VcText("SELECT Ten_dtpn FROM dmdtpn WHERE Ma_dtpn = @p0", CustomerCodeEdit.Text.Trim())
        ' When the call comes from ContractLookup_KeyDown, sender is the contract lookup, so the
        ' key is not passed on here a second time.
        If sender Is CustomerCodeEdit Then AccEnterTab(e)
    End Sub

    Private Sub ProductLookup_Enter(ByVal sender As Object, ByVal e As EventArgs)
        ' Each time the product lookup gains focus, the caption shows the contract currently
        ' chosen.
        CaptionLabelEight.Text = "Chọn sản phẩm của hợp đồng " & AccValue(ContractLookup)
    End Sub

    Private Sub ProductLookup_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            ProductNameLabel.Text = VcText("SELECT Ten_vt FROM dmvt WHERE Ma_vt = @p0", AccValue(ProductLookup))
            UnitLabel.Text = VcText("SELECT Dvt FROM dmvt WHERE Ma_vt = @p0", AccValue(ProductLookup))
        End If
        AccEnterTab(e)
    End Sub

    ''' <summary>The amount follows the quantity and the price.</summary>
    Private Sub QuantityEdit_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' Val returns 0 for blank or non-numeric text. For example, quantity "12.5" and price
        ' "4000" give 50000, while an empty price gives 0. numberValue1 is also the quantity that
        ' Save checks.
        numberValue1 = Val(QuantityEdit.Text) : numberValue2 = Val(PriceEdit.Text) : numberValue3 = numberValue1 * numberValue2
        AmountEdit.Text = numberValue3.ToString()
    End Sub

    Private Sub QuantityEdit_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub PriceEdit_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        ' Only quantity edits raise the recalculation, so Enter in the price recomputes the amount
        ' here.
        If e.KeyCode = Keys.Enter Then QuantityEdit_EditValueChanged(sender, e)
        AccEnterTab(e)
    End Sub

    Private Sub AmountEdit_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    ''' <summary>Enter takes the product in focus back to the fields; Delete deletes it.</summary>
    Private Sub ProductDetailGrid_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        Dim r = ProductDetailView.GetFocusedDataRow()
        ' With no focused row, as in an empty list, both keys are ignored.
        If r Is Nothing Then Return
        If e.KeyCode = Keys.Enter Then
            ' Loading the row back into the fields lets its quantity or price be changed and saved
            ' again.
            ProductLookup.EditValue = r("Ma_vt") : QuantityEdit.Text = CStr(r("So_luong")) : PriceEdit.Text = CStr(r("Don_gia"))
            QuantityEdit.Focus()
        ElseIf e.KeyCode = Keys.Delete Then
            ' The form's month, phase and contract are combined with the row's product, so only
            ' that product's line for this contract and month is removed, and the list is then
            ' reread.
            AccExec("DELETE FROM Sl_thanh_pham WHERE Thang = @p0 AND Giai_doan = @p1 AND Ma_dtgt = @p2 AND Ma_vt = @p3", textValue1, counter, textValue2, r("Ma_vt"))
            ShowProducts()
        End If
    End Sub

    Private Sub NextButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' Only the product entry fields are cleared; the contract and its details stay for the
        ' next product.
        ProductLookup.EditValue = Nothing : QuantityEdit.Text = "" : PriceEdit.Text = "" : AmountEdit.Text = ""
        ProductLookup.Focus()
    End Sub

    ''' <summary>Writes the product's quantity, price and amount for the contract in the month; a contract or product not in the catalogs, or no quantity, is refused.</summary>
    Private Sub SaveButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' The contract is read again from its lookup, so the saved row follows the lookup even if
        ' Enter was never pressed on it.
        textValue2 = AccValue(ContractLookup) : textValue3 = AccValue(ProductLookup) : textValue4 = CustomerCodeEdit.Text.Trim()
        ' Recomputing first makes the saved numbers match the current text of quantity and price.
        QuantityEdit_EditValueChanged(sender, e)
        ' OrElse stops at the first failing test; a zero, negative or unreadable quantity fails
        ' the last one.
        If Not CatHas("Vc_hop_dong", "So_hop_dong = @p0", textValue2) OrElse Not CatHas("dmvt", "Ma_vt = @p0", textValue3) OrElse numberValue1 <= 0 Then
            CatRefuse("Chưa nhập hợp đồng, sản phẩm hoặc số lượng.") : Return
        End If
        ' Values line up with the column names by position. The contract number fills both Ma_dtgt
        ' and So_hop_dong, and an empty customer code is passed as Nothing rather than an empty
        ' string.
        CatWrite("Sl_thanh_pham", 4, {"Thang", "Giai_doan", "Ma_dtgt", "Ma_vt", "So_luong", "Don_gia", "Thanh_tien", "Ma_kh", "So_hop_dong", "Ngay_hop_dong"},
                 {textValue1, counter, textValue2, textValue3, numberValue1, numberValue2, numberValue3, If(textValue4 = "", Nothing, textValue4), textValue2, CatDate(ContractDateEdit)})
        ' After the write, the list is reread and the fields are cleared, with focus back on the
        ' product lookup.
        ShowProducts()
        NextButton_Click(sender, e)
    End Sub

    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Close()
    End Sub
End Class

