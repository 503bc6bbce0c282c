Imports App
Imports App.Tests.AccountFormsTests

''' <summary>The stock, warehouse and lot books on stock vouchers of February and March 2026: two warehouses, two items, a customer.</summary>
Public Class StockFormsTests
    Public Shared Sub Seed()
        TestDatabase.Create("stock")
        G.Von_bang_ngay = #3/31/2026#
        TestDatabase.Exec("INSERT INTO bDanhMucMaKhoHang (MK_Kho, Ten_Kho) VALUES ('K1', N'Kho chính'), ('K2', N'Kho phụ')")
        TestDatabase.Exec("INSERT INTO dmkh (Ma_kh, ten_kh) VALUES ('KH01', N'Công ty A')")
        TestDatabase.Exec("INSERT INTO dmvt (Ma_vt, Ten_vt, Dvt) VALUES ('VT01', N'Thép', 'kg'), ('VT02', N'Ốc', 'cái')")
        TestDatabase.Exec("INSERT INTO dmtk (Tk, Ten_tk) VALUES ('152', N'Nguyên liệu'), ('156', N'Hàng hoá'), ('331', N'Phải trả'), ('632', N'Giá vốn')")
        Voucher("PN0001", #2/20/2026#, "152", "331", "VT02", "K1", 3, 300000)
        Voucher("PN0002", #3/1/2026#, "156", "331", "VT01", "K1", 10, 1000000)
        Voucher("PN0003", #3/5/2026#, "156", "331", "VT01", "K2", 5, 500000)
        Voucher("PX0004", #3/10/2026#, "632", "156", "VT01", "K1", 4, 400000, "KH01")
        Voucher("HD0005", #3/10/2026#, "131", "511", "VT01", Nothing, 4, 600000, "KH01")
        Voucher("PX0006", #3/15/2026#, "621", "152", "VT02", "K1", 1, 100000)
    End Sub

    Public Shared Sub Voucher(soCt As String, ngay As Date, tkNo As String, tkCo As String, vt As String, kho As String, qty As Decimal, amount As Decimal, Optional kh As String = Nothing, Optional lo As String = Nothing)
        TestDatabase.Exec("INSERT INTO Ct (ma_ct, so_ct, ngay_ct, dien_giai, tk_no, tk_co, ma_vt, ma_kho, so_luong, so_tien, ma_kh, so_lo) VALUES (LEFT(@p0, 2), @p0, @p1, @p0, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9)",
                          soCt, ngay, tkNo, tkCo, vt, kho, qty, amount, kh, lo)
    End Sub

    <Fact>
    Public Sub StockCardRunsTheItemsQuantityInTheWarehouse()
        Seed()
        Dim f As New StockReportForm2()
        Dim t = RunReport(f, f.Cmd_In, f.txt_Mahh, "VT01", f.WarehouseEdit, "K1")
        Assert.Equal({"", "PN0002", "PX0004", ""}, Col(t, "so_ct"))
        Assert.Equal({0D, 10D, 6D, 6D}, Amounts(t, "Sl_ton"))
    End Sub

    <Fact>
    Public Sub SummaryGivesEachItemsOpeningInOutAndClosingStock()
        Seed()
        Dim f As New InventorySummaryForm()
        Dim t = RunReport(f, f.OkButton)
        Assert.Equal({"VT01", "VT02", ""}, Col(t, "Ma"))
        Assert.Equal({0D, 3D, 3D}, Amounts(t, "Sl_dau"))
        Assert.Equal({11D, 2D, 13D}, Amounts(t, "Sl_cuoi"))
        Assert.Equal({1100000D, 200000D, 1300000D}, Amounts(t, "Dn_cuoi"))
    End Sub

    <Fact>
    Public Sub DetailBookPrintsEveryItemOfTheAccountOneAfterAnother()
        Seed()
        Dim f As New ReportPrintForm5()
        Dim t = RunReport(f, f.PrintButton, f.MultiPrintRadioGroup, 1)
        Assert.Equal({"", "PN0002", "PN0003", "PX0004", "", "", "PX0006", ""}, Col(t, "so_ct"))
        Assert.Equal({0D, 10D, 15D, 11D, 11D, 3D, 2D, 2D}, Amounts(t, "Sl_ton"))
    End Sub

    <Fact>
    Public Sub IssueListKeepsTheCustomersIssuesFromStock()
        Seed()
        Dim f As New WarehouseStockExportForm()
        Dim t = RunReport(f, f.CmdOk, f.CheckAllMaKh, False, f.CboMakh, "KH01")
        Assert.Equal({"PX0004", ""}, Col(t, "so_ct"))
        Assert.Equal({4D, 4D}, Amounts(t, "Sl_co"))
    End Sub

    <Fact>
    Public Sub BooksRefuseAMissingItemOrAccount()
        Seed()
        Dim f1 As New StockReportForm2()
        Assert.Null(RunReport(f1, f1.Cmd_In))
        Assert.Single(Refusals)
        Dim f2 As New InventorySummaryForm()
        Assert.Null(RunReport(f2, f2.OkButton, f2.MaterialStockText, "", f2.ProductStockText, ""))
        Assert.Single(Refusals)
        Dim f3 As New WarehouseStockExportForm()
        Assert.Null(RunReport(f3, f3.CmdOk, f3.TxtDstkKtdm, ""))
        Assert.Single(Refusals)
    End Sub

    <Fact>
    Public Sub GoodsByWarehouseAndCustomerCarryTheirRevenue()
        Seed()
        Dim f As New ReportSelectionForm()
        Dim t = RunReport(f, f.CmdOk)
        Assert.Equal({"VT02", "VT01", ""}, Col(t, "ma_vt"))
        Assert.Equal({"K1", "K1", ""}, Col(t, "ma_kho"))
        Assert.Equal({0D, 600000D, 600000D}, Amounts(t, "Doanh_thu"))
    End Sub

    ''' <summary>Two lots of VT01 received in March: L1 (10 at 100,000) and the later L2 (5 at 120,000).</summary>
    Public Shared Sub SeedLots()
        Seed()
        TestDatabase.Exec("INSERT INTO ktdmlo (Madm, Solo, Ngaylo, Hansudung) VALUES ('VT01', 'L1', @p0, @p1), ('VT01', 'L2', @p2, @p1)", #3/2/2026#, #3/1/2027#, #3/6/2026#)
        Voucher("PN0007", #3/2/2026#, "156", "331", "VT01", "K1", 10, 1000000, lo:="L1")
        Voucher("PN0008", #3/6/2026#, "156", "331", "VT01", "K1", 5, 600000, lo:="L2")
    End Sub

    <Fact>
    Public Sub IssueByLotTakesTheOldestLotFirstAndRefusesMoreThanALotHolds()
        SeedLots()
        Using f As New ExportStockForm(), boxes As New MessageBoxes()
            f.Show()
            f.TotalExportText.Text = "12"
            Assert.Equal("12", f.SelectedTotalText.Text)
            f.SaveButton.PerformClick()
            Dim t = TestDatabase.Table("SELECT so_lo, so_luong, so_tien, tk_co FROM Ct WHERE ma_ct = 'PX' AND so_lo <> '' ORDER BY so_lo")
            Assert.Equal({"L1", "L2"}, Col(t, "so_lo"))
            Assert.Equal({10D, 2D}, Amounts(t, "so_luong"))
            Assert.Equal({1000000D, 240000D}, Amounts(t, "so_tien"))
            f.BatchGridView.SetRowCellValue(0, "Sl_xuat", 4D)
            f.SaveButton.PerformClick()
            Assert.StartsWith("Lô L2 chỉ còn 3", boxes.Texts.Last())
        End Using
        Assert.Equal(2, CInt(TestDatabase.Scalar("SELECT COUNT(*) FROM Ct WHERE ma_ct = 'PX' AND so_lo <> ''")))
    End Sub
    <Fact>
    Public Sub LotEntrySavesTheReceiptWithItsLotAndRefusesATakenLot()
        Seed()
        Using f As New LotEntryForm2(), boxes As New MessageBoxes()
            f.Show()
            f.AccountCodeLookup.EditValue = "156" : f.VendorStockEdit.Text = "K1"
            For i = 1 To 2
                f.ItemCodeLookup.EditValue = "VT01" : f.txt_Lo.Text = "L9" : f.ExpiryDateEdit.Text = "10/03/2027" : f.StockOnHandEdit.Text = "7" : f.ExportPriceEdit.Text = "100000"
                f.AddItemButton.PerformClick()
                f.SaveButton.PerformClick()
            Next
            Assert.Equal("Lô L9 của VT01 đã có.", boxes.Texts.Last())
        End Using
        Dim t = TestDatabase.Table("SELECT tk_no, tk_co, ma_kho, so_luong, so_tien FROM Ct WHERE so_lo = 'L9'")
        Assert.Equal(1, t.Rows.Count)
        Assert.Equal({"156", "331", "K1"}, {Col(t, "tk_no")(0), Col(t, "tk_co")(0), Col(t, "ma_kho")(0)})
        Assert.Equal({7D, 700000D}, {Amounts(t, "so_luong")(0), Amounts(t, "so_tien")(0)})
        Assert.Equal(#3/10/2027#, CDate(TestDatabase.Scalar("SELECT Hansudung FROM ktdmlo WHERE Madm = 'VT01' AND Solo = 'L9'")))
    End Sub

    <Fact>
    Public Sub LotListShowsEachLotsStockAndEnterChoosesOne()
        SeedLots()
        Voucher("PX0009", #3/20/2026#, "632", "156", "VT01", "K1", 4, 400000, lo:="L1")
        Using f As New BatchGridForm()
            f.Show()
            Dim t = CType(f.BatchGrid.DataSource, DataTable)
            Assert.Equal({"L1", "L2"}, Col(t, "so_lo"))
            Assert.Equal({6D, 5D}, Amounts(t, "Sl_ton"))
            f.BatchGridView.FocusedRowHandle = 1
            PressKey(f.BatchGrid, Keys.Enter)
            Assert.Equal("L2", f.Tag)
            Assert.Equal(DialogResult.OK, f.DialogResult)
        End Using
    End Sub

    <Fact>
    Public Sub LotBookRunsEachLotsStockOneLotAfterAnother()
        SeedLots()
        Voucher("PX0009", #3/20/2026#, "632", "156", "VT01", "K1", 4, 400000, lo:="L1")
        Dim f As New LotStockPrintForm()
        Dim t = RunReport(f, f.Cmd_In)
        Assert.Equal({"L1", "L1", "L1", "L1", "L2", "L2", "L2"}, Col(t, "so_lo"))
        Assert.Equal({"", "PN0007", "PX0009", "", "", "PN0008", ""}, Col(t, "so_ct"))
        Assert.Equal({0D, 10D, 6D, 6D, 0D, 5D, 5D}, Amounts(t, "Sl_ton"))
    End Sub

    <Fact>
    Public Sub SparePartsIssuesGoIntoAWorkbookAndAnEmptyChoiceIsRefused()
        Seed()
        Dim folder = NewExcelFolder()
        Using f As New BalancePrintForm(), boxes As New MessageBoxes()
            f.Show()
            f.CmdOK.PerformClick()
            f.txt_Soct_U.EditValue = "PN0002"
            f.CmdOK.PerformClick()
            Assert.Single(boxes.Texts)
        End Using
        Dim text = WorkbookText(IO.Path.Combine(folder, "BaoCaoXuatPhuTung.xls"))
        Assert.Contains("PX0004", text)
        Assert.Contains("PX0006", text)
        Assert.DoesNotContain("PN0002", text)
    End Sub

    <Fact>
    Public Sub StockCountKeepsTheCountedQuantityBesideTheBookOne()
        Seed()
        Dim t As DataTable
        Using f As New InventoryCheckForm()
            f.Show()
            t = CType(f.GridControl.DataSource, DataTable)
            Assert.Equal({"VT01", "VT02", "VT01"}, Col(t, "Ma_vt"))
            Assert.Equal({6D, 2D, 5D}, Amounts(t, "Sl_so_sach"))
            f.GridView.SetRowCellValue(0, "Sl_thuc_te", 5D)
            f.Close()
        End Using
        Assert.Equal(-1D, Amounts(t, "Chenh_lech")(0))
        Assert.Equal(5D, CDec(TestDatabase.Scalar("SELECT Sl_thuc_te FROM Kiem_ke WHERE Ma_kho = 'K1' AND Ma_vt = 'VT01'")))
    End Sub

    ''' <summary>The fields the report shown prints (a number or date through its text column).</summary>
    Private Shared Function Printed() As String()
        Return AccountForms.AccLastReport.Bands.OfType(Of DevExpress.XtraReports.UI.DetailBand)().Single().Controls.Cast(Of DevExpress.XtraReports.UI.XRControl)().Select(Function(c) c.DataBindings(0).DataMember.Replace("_s", "")).ToArray()
    End Function

    <Fact>
    Public Sub StockCardTakesTheItemsOfTheCodeFilterWithTheirUnitAndWarehouseName()
        Seed()
        TestDatabase.Exec("INSERT INTO dmnhomvt (Ma_nhom, Ten_nhom) VALUES ('01', N'Thép'), ('02', N'Ốc')")
        Dim f As New StockReportForm2()
        Dim t = RunReport(f, f.Cmd_In, f.SymbolEdit, "VT", f.PrintUnit2Check, True, f.PrintWarehouseNameCheck, True)
        Assert.Equal({"VT01", "VT01", "VT01", "VT01", "VT01", "VT02", "VT02", "VT02"}, Col(t, "ma_vt"))
        Assert.Equal({0D, 10D, 15D, 11D, 11D, 3D, 2D, 2D}, Amounts(t, "Sl_ton"))
        Assert.Equal({"kg", "kg", "kg", "kg", "kg", "cái", "cái", "cái"}, Col(t, "Dvt"))
        Assert.Equal({"", "Kho chính", "Kho phụ", "Kho chính", "", "", "Kho chính", ""}, Col(t, "Ten_kho"))
        Assert.Subset(Printed().ToHashSet(), {"ma_vt", "Dvt", "ma_kho", "Ten_kho"}.ToHashSet())
        Dim f2 As New StockReportForm2()
        t = RunReport(f2, f2.Cmd_In, f2.TxtTuSoKyTu, "3", f2.ToCharCountEdit, "4", f2.ItemGroupEdit, "02")
        Assert.Equal({"", "PX0006", ""}, Col(t, "so_ct"))
        Assert.DoesNotContain("Dvt", Printed())
    End Sub

    <Fact>
    Public Sub LotBookPrintsTheLotsDatesPriceAndCustomerAndItsListButtonsFillTheItemAndWarehouse()
        SeedLots()
        TestDatabase.Exec("INSERT INTO ktdmlo (Madm, Solo, Ngaylo, Hansudung) VALUES ('VT02', 'L3', @p0, @p1)", #3/8/2026#, #9/8/2026#)
        Voucher("PN0010", #3/8/2026#, "152", "331", "VT02", "K2", 6, 60000, lo:="L3")
        Voucher("PX0011", #3/25/2026#, "632", "152", "VT02", "K2", 2, 20000, "KH01", "L3")
        Using f As New LotStockPrintForm(), boxes As New MessageBoxes()
            f.Show()
            WhenShown(Of BatchGridForm)(Sub(d)
                                            d.BatchGridView.FocusedRowHandle = 2
                                            PressKey(d.BatchGrid, Keys.Enter)
                                        End Sub)
            f.CmdListHH.PerformClick()
            WhenShown(Of LookupListForm2)(Sub(d)
                                              d.ItemList.SelectedIndex = 1
                                              Raise(d.ItemList, "OnDoubleClick", EventArgs.Empty)
                                          End Sub)
            f.CmdListKho.PerformClick()
            Assert.Equal({"VT02", "K2"}, {AccValue(f._txt_Madm), AccValue(f._txt_Makho)})
            f.CheckEdit1.Checked = True : f.chb_CoInHanDung.Checked = True : f.Chb_CoXuLyDgLo.Checked = True : f.Chb_ThayDiengiaiBTenkh.Checked = True
            f.Cmd_In.PerformClick()
            f.Grid_Ktdmlo_ChiTiet_View.FocusedRowHandle = 2
            Assert.Equal({"0", "0", "6", "60,000", "2", "20,000", "4", "40,000", "08/09/2026"}, {f._txt_Ton_tF12, f._txt_VndTon_tF12, f.Txt_Nhap_tF12, f._txt_VndNhap_tF12, f._txt_Xuat_TF12, f._txt_VndXuat_tF12, f._txt_Ton_CkF12, f._txt_VndTon_CkF12, f._txt_HansudungF12}.Select(Function(b) b.Text))
        End Using
        Dim t = CType(AccountForms.AccLastReport.DataSource, DataTable)
        Assert.Equal({"Số dư đầu kỳ", "PN0010", "Công ty A", "Cộng phát sinh"}, Col(t, "dien_giai"))
        Assert.Equal({0D, 10000D, 10000D, 10000D}, Amounts(t, "Gia"))
        Assert.Equal({#3/8/2026#, #9/8/2026#}, {CDate(t.Rows(1)("Ngaylo")), CDate(t.Rows(1)("Hansudung"))})
        Assert.Equal({"ma_vt", "so_lo", "Ngaylo", "Hansudung", "Gia", "ngay_ct"}, Printed().Take(6))
    End Sub

    <Fact>
    Public Sub SparePartsWorkbookShowsTheVoucherKindUnlessHiddenAndGroupsByTheColumnChosen()
        Seed()
        Dim folder = NewExcelFolder()
        Using f As New BalancePrintForm()
            f.Show()
            f.Opt_Hide_So_hopdong.Checked = True
            f.CmdOK.PerformClick()
            Dim text = WorkbookText(IO.Path.Combine(folder, "BaoCaoXuatPhuTung.xls"))
            Assert.Contains("|ma_ct|", text)
            Assert.DoesNotContain("so_hop_dong", text)
            folder = NewExcelFolder()
            f.SimpleButton1.PerformClick()
            f.Cbo_DsCot_Gop.SelectedIndex = 1
            f.Opt_chon_mau_in.SelectedIndex = 1
            f.CmdOK.PerformClick()
        End Using
        Assert.StartsWith("ma_kho|ma_vt|Ten_vt|Sl_co|Ps_co|K1|VT01|", WorkbookText(IO.Path.Combine(folder, "BaoCaoXuatPhuTung.xls")))
    End Sub
End Class
