''' <summary>
''' Records how many units of each finished product were made for each costing object in one month
''' and phase, and keeps them in the Sl_thanh_pham table. The constructor fixes the month and sets
''' the phase to 1, fills the lookups and shows that month's rows. The pair lthang and sGiaidoan is
''' shared state: it scopes every read, delete and write, so entries never cross months or phases.
''' Enter on a grid row loads it into the editors, Save validates and writes the current entry, and
''' then refreshes the grid and clears the product fields for the next one.
''' </summary>
Public NotInheritable Class ProductQuantityForm

#Region "Khai bao bien"
    Private sql_con As SqlClient.SqlConnection
    Private da_dmtp As SqlClient.SqlDataAdapter
    Private dt_dmtp As DataTable
    Private dt_KieuGiay As DataTable
    Dim Ma_Ct, ma_hopdong, Ma_ThanhPham, Ma_doitacgiacong, lGiaidoan, lthang, lsohopdong As String
    Dim nam As String
    ''' <summary>
    ''' These hold the last values parsed by QuantityEdit_EditValueChanged, and SaveButton_Click
    ''' validates and writes these fields rather than the editor text.
    ''' </summary>
    Dim SoLuong, DonGia, ThanhTien As Double
    ''' <summary>
    ''' This is set to 1 in the constructor, and no handler here changes it.
    ''' </summary>
    Dim sGiaidoan As Integer
    Dim lNgayhopdong As DateTime
    Dim File_abc As String
    Dim lMa_ct, lMadvcs, lTPCHN, lDonViQuanLy, lNamLamViec As String
    Dim sbieu_thue As DataTable
#End Region

    ''' <summary>
    ''' Handlers are attached here rather than by Handles clauses, so adding a Handles clause for
    ''' any of these events as well would run that handler twice per event.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        ' This must stay after InitializeComponent, which creates these controls; before it they
        ' are Nothing and AddHandler would throw.
        AddHandler ProductGrid.KeyDown, AddressOf ProductGrid_KeyDown
        AddHandler QuantityEdit.EditValueChanged, AddressOf QuantityEdit_EditValueChanged
        AddHandler QuantityEdit.KeyDown, AddressOf QuantityEdit_KeyDown
        AddHandler NextButton.Click, AddressOf NextButton_Click
        AddHandler SaveButton.Click, AddressOf SaveButton_Click
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
        AddHandler AmountEdit.KeyDown, AddressOf AmountEdit_KeyDown
        AddHandler PriceEdit.KeyDown, AddressOf PriceEdit_KeyDown
        AddHandler TargetCodeLookUp.KeyDown, AddressOf TargetCodeLookUp_KeyDown
        AddHandler ProductCodeLookUp.KeyDown, AddressOf ProductCodeLookUp_KeyDown
        AddHandler ProductCodeLookUp.Enter, AddressOf ProductCodeLookUp_Enter
        AddHandler ContractDateEdit.KeyDown, AddressOf ContractDateEdit_KeyDown
        AddHandler CustomerCodeLookUp.KeyDown, AddressOf CustomerCodeLookUp_KeyDown
        AddHandler ContractNumberLookUp.KeyDown, AddressOf ContractNumberLookUp_KeyDown
        AccFill(TargetCodeLookUp, "SELECT Ma_dtgt, Ten_dtgt FROM Dm_dtgt ORDER BY Ma_dtgt") : AccFill(ProductCodeLookUp, SqlMaterials)
        AccFill(CustomerCodeLookUp, SqlPartners) : AccFill(ContractNumberLookUp, "SELECT So_hop_dong, Ma_kh FROM Vc_hop_dong ORDER BY So_hop_dong")
        ' "yyyyMM" gives six digits, the year followed by the two-digit month, and this is the
        ' month key stored in Thang.
        lthang = G.Von_bang_ngay.ToString("yyyyMM") : sGiaidoan = 1
        MonthLabel.Text = "Tháng " & G.Von_bang_ngay.ToString("MM/yyyy") : PhaseLabel.Text = "Giai đoạn " & sGiaidoan
        ' This must come after lthang and sGiaidoan are set, because the query takes both as
        ' parameters.
        ShowQuantities()
    End Sub

    ''' <summary>The month's quantities (Sl_thanh_pham) in the grid.</summary>
    Private Sub ShowQuantities()
        dt_dmtp = AccQuery("SELECT Ma_dtgt, Ma_vt, So_luong, Don_gia, Thanh_tien, Ma_kh, So_hop_dong, Ngay_hop_dong FROM Sl_thanh_pham WHERE Thang = @p0 AND Giai_doan = @p1 ORDER BY Ma_dtgt, Ma_vt", {lthang, sGiaidoan})
        CatGrid(ProductGrid, dt_dmtp, "Ma_dtgt|Đối tượng", "Ma_vt|Thành phẩm", "So_luong|Số lượng", "Don_gia|Đơn giá", "Thanh_tien|Thành tiền", "Ma_kh|Khách hàng", "So_hop_dong|Hợp đồng", "Ngay_hop_dong|Ngày HĐ")
    End Sub

    Private Sub ProductGrid_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        ' There is no focused row when the grid is empty, so neither key does anything then.
        Dim r = ProductGridView.GetFocusedDataRow()
        If r Is Nothing Then Return
        If e.KeyCode = Keys.Enter Then
            ' Only the object, product, quantity and price are copied, so the customer, contract
            ' and date editors keep whatever they already hold.
            TargetCodeLookUp.EditValue = r("Ma_dtgt") : ProductCodeLookUp.EditValue = r("Ma_vt") : QuantityEdit.Text = CStr(r("So_luong")) : PriceEdit.Text = CStr(r("Don_gia"))
            QuantityEdit.Focus()
        ElseIf e.KeyCode = Keys.Delete Then
            ' The row is matched on month, phase, object and product, then the grid is reloaded so
            ' it shows the table as it now is.
            AccExec("DELETE FROM Sl_thanh_pham WHERE Thang = @p0 AND Giai_doan = @p1 AND Ma_dtgt = @p2 AND Ma_vt = @p3", lthang, sGiaidoan, r("Ma_dtgt"), r("Ma_vt"))
            ShowQuantities()
        End If
    End Sub

    ''' <summary>The amount follows the quantity and the price.</summary>
    Private Sub QuantityEdit_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' Val reads the leading number and gives 0 for blank or non-numeric text. For example, a
        ' quantity of "12" and a price of "1500" give 18000. Editing the price does not raise this
        ' handler, so the price box calls it on Enter.
        SoLuong = Val(QuantityEdit.Text) : DonGia = Val(PriceEdit.Text) : ThanhTien = SoLuong * DonGia
        AmountEdit.Text = ThanhTien.ToString()
    End Sub

    Private Sub QuantityEdit_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub PriceEdit_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then QuantityEdit_EditValueChanged(sender, e)
        AccEnterTab(e)
    End Sub

    Private Sub AmountEdit_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub TargetCodeLookUp_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then LabelControl5.Text = VcText("SELECT Ten_dtgt FROM Dm_dtgt WHERE Ma_dtgt = @p0", AccValue(TargetCodeLookUp))
        AccEnterTab(e)
    End Sub

    Private Sub ProductCodeLookUp_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            ' The name and the unit each come from their own query on the same product code.
            ProductNameLabel.Text = VcText("SELECT Ten_vt FROM dmvt WHERE Ma_vt = @p0", AccValue(ProductCodeLookUp))
            ProductUnitLabel.Text = VcText("SELECT Dvt FROM dmvt WHERE Ma_vt = @p0", AccValue(ProductCodeLookUp))
        End If
        AccEnterTab(e)
    End Sub

    Private Sub ProductCodeLookUp_Enter(ByVal sender As Object, ByVal e As EventArgs)
        HintLabel.Text = "Chọn thành phẩm của đối tượng " & AccValue(TargetCodeLookUp)
    End Sub

    Private Sub CustomerCodeLookUp_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then CustomerNameLabel.Text = VcText("SELECT Ten_dtpn FROM dmdtpn WHERE Ma_dtpn = @p0", AccValue(CustomerCodeLookUp))
        AccEnterTab(e)
    End Sub

    ''' <summary>A contract chosen brings its customer and date.</summary>
    Private Sub ContractNumberLookUp_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            ' If no contract has this number, the customer and date are left as they were.
            Dim t = AccQuery("SELECT Ma_kh, Ngay_hop_dong FROM Vc_hop_dong WHERE So_hop_dong = @p0", {AccValue(ContractNumberLookUp)})
            If t.Rows.Count > 0 Then
                CustomerCodeLookUp.EditValue = t.Rows(0)("Ma_kh")
                ' A contract with no date leaves the date editor unchanged instead of blanking it.
                If Not IsDBNull(t.Rows(0)("Ngay_hop_dong")) Then ContractDateEdit.Text = AccDateText(CDate(t.Rows(0)("Ngay_hop_dong")))
            End If
        End If
        AccEnterTab(e)
    End Sub

    Private Sub ContractDateEdit_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub NextButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' The object, customer, contract and date stay filled, so further products for the same
        ' object need only a product, quantity and price.
        ProductCodeLookUp.EditValue = Nothing : QuantityEdit.Text = "" : PriceEdit.Text = "" : AmountEdit.Text = ""
        ProductCodeLookUp.Focus()
    End Sub

    ''' <summary>Writes the quantity of the product made for the costing object in the month and phase; an object or product not in the catalogs, or no quantity, is refused.</summary>
    Private Sub SaveButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Ma_doitacgiacong = AccValue(TargetCodeLookUp) : Ma_ThanhPham = AccValue(ProductCodeLookUp) : lsohopdong = AccValue(ContractNumberLookUp)
        ' The amount is recalculated here so the saved figures match the current text, even if the
        ' price was changed without pressing Enter.
        QuantityEdit_EditValueChanged(sender, e)
        ' A blank quantity parses to 0 and is refused here, as is any code that CatHas does not
        ' find in its catalog.
        If Not CatHas("Dm_dtgt", "Ma_dtgt = @p0", Ma_doitacgiacong) OrElse Not CatHas("dmvt", "Ma_vt = @p0", Ma_ThanhPham) OrElse SoLuong <= 0 Then
            CatRefuse("Chưa nhập đối tượng, thành phẩm hoặc số lượng.") : Return
        End If
        Dim ngay As Object = Nothing
        ' The date is only checked when some text is entered. Otherwise ngay stays Nothing and the
        ' row is written without a contract date.
        If ContractDateEdit.Text.Trim() <> "" AndAlso Not BookPeriod(ContractDateEdit, ContractDateEdit, Nothing, ngay, Nothing, Nothing) Then Return
        ' A blank contract number is written as Nothing rather than as an empty string.
        CatWrite("Sl_thanh_pham", 4, {"Thang", "Giai_doan", "Ma_dtgt", "Ma_vt", "So_luong", "Don_gia", "Thanh_tien", "Ma_kh", "So_hop_dong", "Ngay_hop_dong"},
                 {lthang, sGiaidoan, Ma_doitacgiacong, Ma_ThanhPham, SoLuong, DonGia, ThanhTien, AccValue(CustomerCodeLookUp), If(lsohopdong = "", Nothing, lsohopdong), ngay})
        ShowQuantities()
        ' This clears the product fields only after the grid has been reloaded, ready for the next
        ' entry.
        NextButton_Click(sender, e)
    End Sub

    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Close()
    End Sub
End Class
