Imports App

''' <summary>The invoice and sales books on a database of their own: three invoices saved as InvoiceEntryForm saves them (goods lines and VAT lines in Ct), two in March 2026.</summary>
Public Class SalesBooksTests
    Friend Shared Sub Seed()
        TestDatabase.Create("sales")
        G.Von_bang_ngay = #3/31/2026#
        For Each a In {"111|Tiền mặt", "131|Phải thu của khách hàng", "3331|Thuế GTGT phải nộp", "511|Doanh thu bán hàng", "5111|Doanh thu hàng hoá", "5211|Chiết khấu thương mại"}
            TestDatabase.Exec("INSERT INTO dmtk (Tk, Ten_tk) VALUES (@p0, @p1)", a.Split("|"c))
        Next
        TestDatabase.Exec("INSERT INTO dmkh (Ma_kh, ten_kh) VALUES ('KH01', N'Công ty An'), ('KH02', N'Công ty Bình')")
        TestDatabase.Exec("INSERT INTO dmvt (Ma_vt, Ten_vt, Dvt) VALUES ('VT01', N'Thép', 'kg'), ('VT02', N'Xi măng', 'bao')")
        TestDatabase.Exec("INSERT INTO Vc_hop_dong (So_hop_dong, Ma_kh) VALUES ('HĐ-01', 'KH01'), ('HĐ-02', 'KH02')")
        Invoice("HD0001", #3/2/2026#, "KH01", "HĐ-01", "0000101", "VT01", 10, 500000, 50000, "511")
        Invoice("HD0002", #3/15/2026#, "KH02", "HĐ-02", "0000102", "VT02", 4, 100000, 10000, "5111")
        Invoice("HD0003", #4/10/2026#, "KH01", "HĐ-01", "0000103", "VT01", 1, 200000, 0, "511")
    End Sub

    Private Shared Sub Invoice(so As String, ngay As Date, kh As String, hd As String, soHd As String, vt As String, sl As Decimal, tien As Decimal, thue As Decimal, tk As String)
        Const Ins = "INSERT INTO Ct (ma_ct, so_ct, ngay_ct, kieu_ct, dien_giai, tk_no, ma_dtpn_no, tk_co, ma_kh, so_hop_dong, so_hoadon, serial_hd, ma_vt, so_luong, so_tien, tien_thue) VALUES ('HD', @p0, @p1, @p2, N'Bán hàng', '131', @p3, @p4, @p3, @p5, @p6, 'AA/26E', @p7, @p8, @p9, @p10)"
        TestDatabase.Exec(Ins, so, ngay, "Hoá đơn", kh, tk, hd, soHd, vt, sl, tien, thue)
        If thue <> 0 Then TestDatabase.Exec(Ins, so, ngay, "Thuế GTGT", kh, "3331", hd, soHd, Nothing, 0, thue, 0)
    End Sub

    ''' <summary>Shows the form as the menu does, sets its fields, clicks the button and gives the rows of the report shown (its preview closed).</summary>
    Friend Shared Function Print(f As Form, button As Button, Optional setFields As Action = Nothing) As DataTable
        AccountForms.AccLastReport = Nothing
        Using f
            f.Show()
            If setFields IsNot Nothing Then setFields()
            button.PerformClick()
        End Using
        For Each p In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Text = "Xem trước").ToList()
            p.Close()
        Next
        Return If(AccountForms.AccLastReport Is Nothing, Nothing, CType(AccountForms.AccLastReport.DataSource, DataTable))
    End Function

    Friend Shared Function Col(t As DataTable, name As String) As String()
        Return t.Rows.Cast(Of DataRow)().Select(Function(r) If(IsDBNull(r(name)), "", If(TypeOf r(name) Is Decimal, CDec(r(name)).ToString("0"), Convert.ToString(r(name))))).ToArray()
    End Function

    <Fact>
    Public Sub SalesReportListsTheMonthsGoodsLinesOrTotalsThemByCustomerInTheOrderTyped()
        Seed()
        Dim f As New SalesReportForm()
        Dim t = Print(f, f.OkButton)
        Assert.Equal({"HD0001", "HD0002", ""}, Col(t, "so_ct"))
        Assert.Equal({"550000", "110000", "660000"}, Col(t, "thanh_toan"))
        f = New SalesReportForm()
        t = Print(f, f.OkButton, Sub()
                                     f.PrintTemplateOptions.CheckedIndex = 1 : f.SortTextEdit.Text = "Tiền hàng"
                                 End Sub)
        Assert.Equal({"KH02|Công ty Bình|100000", "KH01|Công ty An|500000", "|Cộng|600000"}, t.Rows.Cast(Of DataRow)().Select(Function(r) r("Ma").ToString() & "|" & r("Ten").ToString() & "|" & CDec(r("so_tien")).ToString("0")))
    End Sub

    <Fact>
    Public Sub SalesByAccountTotalsEachRevenueAccountOfTheFilterInTheOrderTyped()
        Seed()
        Dim f As New SalesReportForm2()
        Dim t = Print(f, f.OkButton, Sub() f.MonthComboEditor.SelectedIndex = 3)
        Assert.Equal({"511", ""}, Col(t, "Ma"))
        Assert.Equal({"200000", "200000"}, Col(t, "so_tien"))
        f = New SalesReportForm2()
        t = Print(f, f.OkButton, Sub() f.RevenueListEditor.Text = "5111")
        Assert.Equal({"5111|Doanh thu hàng hoá|100000", "|Cộng|100000"}, t.Rows.Cast(Of DataRow)().Select(Function(r) r("Ma").ToString() & "|" & r("Ten").ToString() & "|" & CDec(r("so_tien")).ToString("0")))
        f = New SalesReportForm2()
        Assert.Equal({"5111", "511", ""}, Col(Print(f, f.OkButton, Sub() f.SortTextEdit.Text = "so_tien"), "Ma"))
    End Sub

    <Fact>
    Public Sub ASalesReportWhosePeriodEndsBeforeItStartsIsRefused()
        Seed()
        Using boxes As New MessageBoxes()
            Dim f As New SalesReportForm()
            Assert.Null(Print(f, f.OkButton, Sub() f.FromDateEditor.Value = #4/1/2026#))
            Assert.Equal({"Từ ngày phải trước đến ngày"}, boxes.Texts)
        End Using
    End Sub
    <Fact>
    Public Sub SalesByContractTotalsEachContractOfTheItemGroupOrListsTheContractsLinesWithTheColumnsChecked()
        Seed() : ItemGroups()
        Dim f As New SalesReportForm3()
        Dim t = Print(f, f.OkButton, Sub() f.ToDateEditor.Value = #4/30/2026#)
        Assert.Equal({"HĐ-01|700000", "HĐ-02|100000", "|800000"}, t.Rows.Cast(Of DataRow)().Select(Function(r) r("Ma").ToString() & "|" & CDec(r("so_tien")).ToString("0")))
        f = New SalesReportForm3()
        Assert.Equal({"HĐ-02", ""}, Col(Print(f, f.OkButton, Sub() f.GoodsGroupLookUp.EditValue = "VL"), "Ma"))
        f = New SalesReportForm3()
        t = Print(f, f.OkButton, Sub()
                                     f.ToDateEditor.Value = #4/30/2026# : f.ContractLookUp.EditValue = "HĐ-01" : f.TemplateOptionSet.CheckedIndex = 1 : f.PrintContractCheck.Checked = True : f.PrintProjectCheck.Checked = True
                                 End Sub)
        Assert.Equal({"HD0001", "HD0003", ""}, Col(t, "so_ct"))
        Assert.Equal({"CT01", "", ""}, Col(t, "ma_dtgt"))
        Assert.Equal("Ngày|Số CT|Số HĐ|Hợp đồng|Công trình|SL|Tiền hàng|Chiết khấu|Thuế GTGT|Thanh toán", Captions())
    End Sub

    ''' <summary>Two item groups, KL holding VT01 and VL holding VT02; the first invoice on project CT01.</summary>
    Private Shared Sub ItemGroups()
        TestDatabase.Exec("INSERT INTO dmnhomvt (Ma_nhom, Ten_nhom) VALUES ('KL', N'Kim loại'), ('VL', N'Vật liệu')")
        TestDatabase.Exec("UPDATE dmvt SET Ma_nhom = CASE Ma_vt WHEN 'VT01' THEN 'KL' ELSE 'VL' END")
        TestDatabase.Exec("UPDATE Ct SET ma_dtgt = 'CT01' WHERE so_ct = 'HD0001'")
    End Sub

    Private Shared Function Captions() As String
        Return String.Join("|", CType(AccountForms.AccLastReport.Bands(1), DevExpress.XtraReports.UI.Band).Controls.Cast(Of DevExpress.XtraReports.UI.XRControl)().Select(Function(c) c.Text))
    End Function

    <Fact>
    Public Sub RevenueReportTotalsTheRevenueAccountsSalesByCustomerGroup()
        Seed()
        TestDatabase.Exec("UPDATE dmdtpn SET Ma_nhom = 'SI' WHERE Ma_dtpn = 'KH02'")
        Dim f As New RevenueReportForm()
        Dim t = Print(f, f.OkButton, Sub() f.RevenueAccountEditor.Text = "511")
        Assert.Equal({"KH01|500000", "KH02|100000", "|600000"}, t.Rows.Cast(Of DataRow)().Select(Function(r) r("Ma").ToString() & "|" & CDec(r("so_tien")).ToString("0")))
        f = New RevenueReportForm()
        t = Print(f, f.OkButton, Sub() f.CustomerGroupLookUp.EditValue = "SI")
        Assert.Equal({"KH02", ""}, Col(t, "Ma"))
    End Sub

    <Fact>
    Public Sub RevenueReportTakesTheItemGroupChosenOrAllAndListsTheColumnsChecked()
        Seed() : ItemGroups()
        Dim f As New RevenueReportForm()
        Dim t = Print(f, f.OkButton, Sub()
                                         Assert.Equal({"KL", "VL"}, Col(CType(f.ProductGroupLookUp.Properties.DataSource, DataTable), "Ma_nhom"))
                                         f.ProductGroupLookUp.EditValue = "VL"
                                     End Sub)
        Assert.Equal({"KH02", ""}, Col(t, "Ma"))
        f = New RevenueReportForm()
        t = Print(f, f.OkButton, Sub()
                                     f.ProductGroupLookUp.EditValue = "VL" : f.PrintAllProductGroupsCheck.Checked = True : f.TemplateOptionSet.CheckedIndex = 2
                                     For Each c In {f.PrintCustomerCheck, f.PrintContractCheck, f.PrintProductGroupCheck, f.PrintProjectCheck} : c.Checked = True : Next
                                 End Sub)
        Assert.Equal({"KH01|HĐ-01|KL|CT01", "KH02|HĐ-02|VL|"}, t.Rows.Cast(Of DataRow)().Take(2).Select(Function(r) String.Join("|", {"ma_kh", "so_hop_dong", "Ma_nhom", "ma_dtgt"}.Select(Function(c) r(c).ToString()))))
        Assert.Equal("Ngày|Số CT|Số HĐ|Mã KH|Khách hàng|Mã hàng|Hợp đồng|Nhóm hàng|Công trình|SL|Tiền hàng|Chiết khấu|Thuế GTGT|Thanh toán", Captions())
    End Sub

    <Fact>
    Public Sub InvoicesCheckedArePostedAsOneVoucherFromTheDebitToTheCreditAccount()
        Seed()
        Using f As New InvoicePostingForm(), boxes As New MessageBoxes()
            f.Show()
            Dim t = CType(f.InvoiceGrid.DataSource, DataTable)
            Assert.Equal({"HD0001", "HD0002"}, Col(t, "so_ct"))
            t.Rows(0)("Chon") = True
            f.AccountNoCombo.Text = "111" : f.AccountCoCombo.Text = "131"
            f.PostButton.PerformClick()
            Assert.Empty(boxes.Texts)
        End Using
        Dim r = TestDatabase.Table("SELECT ma_ct, tk_no, tk_co, ma_dtpn_co, so_hoadon, so_tien FROM Ct WHERE ma_ct = 'PK'").Rows
        Assert.Equal("PK|111|131|KH01|0000101|550000", String.Join("|", r(0).ItemArray.Select(Function(x) If(TypeOf x Is Decimal, CDec(x).ToString("0"), x.ToString()))))
        Assert.Equal(1, r.Count)
    End Sub

    <Fact>
    Public Sub InvoicesPostedAreShownWithTheirVoucherAndNotPostedAgain()
        Seed()
        Using f As New InvoicePostingForm(), boxes As New MessageBoxes()
            f.Show()
            f.AccountNoCombo.Text = "111" : f.AccountCoCombo.Text = "131"
            f.SelectAllCheck.Checked = True
            f.PostButton.PerformClick()
            f.SelectAllCheck.Checked = True
            f.PostButton.PerformClick()
            Assert.Equal({"PK0000000001", "PK0000000001"}, Col(CType(f.InvoiceGrid.DataSource, DataTable), "so_pk"))
            Assert.Equal({"Chưa chọn hoá đơn nào."}, boxes.Texts)
        End Using
        Assert.Equal(2, CInt(TestDatabase.Scalar("SELECT COUNT(*) FROM Ct WHERE ma_ct = 'PK'")))
    End Sub

    <Fact>
    Public Sub PostingWithNoInvoiceCheckedOrAnUnknownAccountIsRefused()
        Seed()
        Using f As New InvoicePostingForm(), boxes As New MessageBoxes()
            f.Show()
            f.AccountNoCombo.Text = "111" : f.AccountCoCombo.Text = "999"
            f.PostButton.PerformClick()
            f.SelectAllCheck.Checked = True
            Assert.Equal("660000", f.TotalAmountEditor.Text.Replace(",", "").Replace(".", ""))
            f.PostButton.PerformClick()
            Assert.Equal({"Chưa chọn hoá đơn nào.", "Tài khoản '999' không có trong danh mục."}, boxes.Texts)
        End Using
        Assert.Equal(0, CInt(TestDatabase.Scalar("SELECT COUNT(*) FROM Ct WHERE ma_ct = 'PK'")))
    End Sub

    <Fact>
    Public Sub DiscountAndTaxWorkedOutAreWrittenIntoTheInvoice()
        Seed()
        Using f As New DiscountForm(), boxes As New MessageBoxes()
            f.Show()
            f.DebitAccountEditor.Text = "HD0001"
            PressKey(f.DebitAccountEditor, Keys.Enter)
            f.DiscountPercentEditor.Text = "10"
            Assert.Equal({"500000", "50000", "450000", "45000", "495000"}, {f.PreDiscountAmountEditor, f.DiscountAmountEditor, f.NetAmountEditor, f.VatAmountEditor, f.GrandTotalEditor}.Select(Function(x) CDec(x.Value).ToString("0")))
            f.ProcessButton.PerformClick()
            Assert.Empty(boxes.Texts)
        End Using
        Dim t = TestDatabase.Table("SELECT kieu_ct, so_tien, chiet_khau, tien_thue FROM Ct WHERE so_ct = 'HD0001' ORDER BY Id")
        Assert.Equal({"Hoá đơn|500000|50000|45000", "Thuế GTGT|45000|0|0"}, t.Rows.Cast(Of DataRow)().Select(Function(r) String.Join("|", r.ItemArray.Select(Function(x) If(TypeOf x Is Decimal, CDec(x).ToString("0"), x.ToString())))))
    End Sub

    <Fact>
    Public Sub DiscountOfAnInvoiceThatIsNotThereIsRefused()
        Seed()
        Using f As New DiscountForm(), boxes As New MessageBoxes()
            f.Show()
            f.DebitAccountEditor.Text = "HD0009"
            f.ProcessButton.PerformClick()
            Assert.Equal({"Không có hoá đơn HD0009."}, boxes.Texts)
        End Using
    End Sub

    <Fact>
    Public Sub InvoiceListGivesOneRowPerSalesInvoiceOfTheNumbersChosen()
        Seed()
        Dim f As New PeriodReportForm()
        Dim t = Print(f, f.PrintButton)
        Assert.Equal({"0000101|Công ty An|550000", "0000102|Công ty Bình|110000", "|Cộng|660000"}, t.Rows.Cast(Of DataRow)().Select(Function(r) r("so_hoadon").ToString() & "|" & r("ten_kh").ToString() & "|" & CDec(r("thanh_toan")).ToString("0")))
        f = New PeriodReportForm()
        t = Print(f, f.PrintButton, Sub()
                                        f.FromNumberEdit.Text = "0000102" : f.TotalCheck.Checked = False
                                    End Sub)
        Assert.Equal({"HD0002"}, Col(t, "so_ct"))
    End Sub

    <Fact>
    Public Sub InvoiceListWithTheWarehouseGivesEachInvoicesWarehouse()
        Seed()
        TestDatabase.Exec("UPDATE Ct SET ma_kho = CASE so_ct WHEN 'HD0001' THEN 'K1' ELSE 'K2' END WHERE ma_vt IS NOT NULL")
        Dim f As New PeriodReportForm()
        Dim t = Print(f, f.PrintButton, Sub() f.WarehouseCheck.Checked = True)
        Assert.Equal({"K1", "K2", ""}, Col(t, "ma_kho"))
        Assert.Contains(CType(AccountForms.AccLastReport.Bands(1), DevExpress.XtraReports.UI.Band).Controls, Function(c) c.Text = "Kho")
    End Sub

    <Fact>
    Public Sub InvoiceListByVoucherGivesTheLinesOfTheVoucherNumbersWithTheWarehouse()
        Seed()
        Dim f As New ReportPrintForm2()
        Dim t = Print(f, f.PrintButton, Sub()
                                            f.FromNumberEdit.Text = "HD0002" : f.PrintWarehouseCheck.Checked = True
                                        End Sub)
        Assert.Equal({"HD0002", ""}, Col(t, "so_ct"))
        Assert.Contains(CType(AccountForms.AccLastReport.Bands(1), DevExpress.XtraReports.UI.Band).Controls, Function(c) c.Text = "Kho")
        f = New ReportPrintForm2()
        t = Print(f, f.PrintButton, Sub() f.SelectionRadioGroup.SelectedIndex = 1)
        Assert.Equal({""}, Col(t, "so_ct"))
    End Sub

    <Fact>
    Public Sub SalesInvoiceListShowsTheCustomersLinesOfTheMonthAndTheItemsStock()
        Seed()
        TestDatabase.Exec("INSERT INTO Ct (ma_ct, so_ct, ngay_ct, tk_no, tk_co, ma_vt, so_luong, so_tien) VALUES ('PN', 'PN0001', '2026-03-01', '156', '331', 'VT01', 20, 1000000)")
        AccountForms.AccLastReport = Nothing
        Using f As New SalesInvoiceForm()
            f.Show()
            f.txt_Makh.EditValue = "KH01" : f.ItemCodeLookUp.EditValue = "VT01" : f.ProcessToDateEdit.Text = "30/04/2026"
            f.Cmd_View.PerformClick()
            Assert.Equal({"HD0003|200000|0"}, {f.DocumentNumberEdit.Text & "|" & f.VendorPriceEdit.Text & "|" & f.TaxEdit.Text})
            f.Cmd_XuLyTonKho.PerformClick()
            Assert.Equal("20", f.StockEdit.Text)
            f.PrintButton.PerformClick()
        End Using
        For Each p In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Text = "Xem trước").ToList()
            p.Close()
        Next
        Assert.Equal({"HD0003", ""}, Col(CType(AccountForms.AccLastReport.DataSource, DataTable), "so_ct"))
    End Sub

    <Fact>
    Public Sub AnInvoiceListWithADateNotWrittenDdMmYyyyIsRefused()
        Seed()
        Using boxes As New MessageBoxes()
            Dim f As New PeriodReportForm()
            Assert.Null(Print(f, f.PrintButton, Sub() f.FromDateEdit.Text = "31/13/2026"))
            Assert.Equal({"Ngày phải ghi dạng dd/MM/yyyy"}, boxes.Texts)
        End Using
    End Sub

End Class
