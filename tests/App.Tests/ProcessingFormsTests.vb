Imports App

''' <summary>The voucher processing forms on vouchers of 2026, March the working month.</summary>
Public Class ProcessingFormsTests
    Private Shared Sub Seed()
        TestDatabase.Create("proc")
        G.Von_bang_ngay = #3/31/2026#
        For Each v In {"PT0002|2/10/2026|111|131|1000400", "PT0001|3/5/2026|111|131|2000600", "PC0001|3/7/2026|642|111|300000", "HD0009|3/1/2026|131|511|5000000"}
            Dim s = v.Split("|"c)
            TestDatabase.Exec("INSERT INTO Ct (ma_ct, so_ct, ngay_ct, dien_giai, tk_no, tk_co, so_tien) VALUES (LEFT(@p0, 2), @p0, @p1, @p0, @p2, @p3, @p4)", s(0), Date.Parse(s(1), Globalization.CultureInfo.InvariantCulture), s(2), s(3), CDec(s(4)))
        Next
        TestDatabase.Exec("INSERT INTO dmtk (Tk, Ten_tk) VALUES ('111', N'Tiền mặt'), ('131', N'Phải thu'), ('511', N'Doanh thu'), ('642', N'Chi phí'), ('911', N'Kết quả')")
    End Sub

    Private Shared Function Balance(tk As String) As Decimal()
        Dim t = TestDatabase.Table("SELECT Du_no, Du_co FROM So_du_tk WHERE Ngay = @p0 AND Tk = @p1", #3/31/2026#, tk)
        Return If(t.Rows.Count = 0, Nothing, New Decimal() {CDec(t.Rows(0)(0)), CDec(t.Rows(0)(1))})
    End Function

    <Fact>
    Public Sub PeriodProcessingKeepsEveryAccountsBalanceAndRefusesAnEndBeforeTheStart()
        Seed()
        Using f As New PeriodProcessForm(), boxes As New MessageBoxes()
            f.Show()
            f.ToDateEdit.Text = "01/01/2026"
            f.ProcessButton.PerformClick()
            Assert.Single(boxes.Texts)
            f.ToDateEdit.Text = "31/03/2026"
            f.ProcessButton.PerformClick()
            Assert.Equal("4", f.ResultEdit.Text)
        End Using
        Assert.Equal({2701000D, 0D}, Balance("111"))
        Assert.Equal({0D, 5000000D}, Balance("511"))
    End Sub

    <Fact>
    Public Sub LedgerProcessingClosesAnAccountToTheIntermediateOneButNotInALockedMonth()
        Seed()
        Using f As New LedgerProcessForm(), boxes As New MessageBoxes()
            f.Show()
            f.Txt_Matk.EditValue = "511" : f.AccountLookup.EditValue = "911" : f.ProcessTypeOption.SelectedIndex = 1
            TestDatabase.Exec("INSERT INTO BrariTor_ThangDaoDong_Khoa (SoPhieu, Nam_So, Thang, User_ID, ACTIVE) VALUES ('K1', 2026, 3, @p0, 1)", giaidieu.Ten_Nhan_Vien)
            f.RunButton.PerformClick()
            Assert.Single(boxes.Texts)
            TestDatabase.Exec("DELETE FROM BrariTor_ThangDaoDong_Khoa")
            f.RunButton.PerformClick()
        End Using
        Dim r = TestDatabase.Table("SELECT tk_no, tk_co, so_tien FROM Ct WHERE ma_ct = 'KC'").Rows(0)
        Assert.Equal({"511", "911", "5000000"}, {CStr(r(0)), CStr(r(1)), CDec(r(2)).ToString("0")})
    End Sub

    <Fact>
    Public Sub SortNumbersEachCodesVouchersByDateAndCheckOnlyChangesNothing()
        Seed()
        Using f As New SortProgressForm(), boxes As New MessageBoxes()
            f.Show()
            f.SortOptionRadioGroup.SelectedIndex = 0
            f.NoSortCheckEdit.Checked = True
            f.OkButton.PerformClick()
            Assert.Equal(1, TestDatabase.Scalar("SELECT COUNT(*) FROM Ct WHERE so_ct = 'PT0002' AND ngay_ct = @p0", #2/10/2026#))
            f.NoSortCheckEdit.Checked = False
            f.OkButton.PerformClick()
        End Using
        Assert.Equal({"HD0009", "PC0001", "PT0001", "PT0002"}, TestDatabase.Table("SELECT so_ct FROM Ct ORDER BY ngay_ct").Rows.Cast(Of DataRow)().Select(Function(r) CStr(r(0))).OrderBy(Function(x) x).ToArray())
        Assert.Equal(1, TestDatabase.Scalar("SELECT COUNT(*) FROM Ct WHERE so_ct = 'PT0001' AND ngay_ct = @p0", #2/10/2026#))
    End Sub

    <Fact>
    Public Sub RoundingTakesTheMonthsAmountsToTheNearestMultipleAndRefusesZero()
        Seed()
        Using f As New AmountRoundingForm(), boxes As New MessageBoxes()
            f.Show()
            f.ProcessButton.PerformClick()
            Assert.Single(boxes.Texts)
            f.AmountEditor.Text = "1000"
            f.ProcessButton.PerformClick()
        End Using
        Assert.Equal(2001000D, CDec(TestDatabase.Scalar("SELECT so_tien FROM Ct WHERE so_ct = 'PT0001'")))
        Assert.Equal(1000400D, CDec(TestDatabase.Scalar("SELECT so_tien FROM Ct WHERE so_ct = 'PT0002'")))
    End Sub

    <Fact>
    Public Sub ProductNormsAreKeptForTheMonthAndAProductIsNeeded()
        Seed()
        TestDatabase.Exec("INSERT INTO dmvt (Ma_vt, Ten_vt, Dvt) VALUES ('SP01', N'Bàn', N'cái'), ('SP02', N'Ghế', N'cái')")
        TestDatabase.Exec("INSERT INTO timnguyenlieu (Ma_vt, ten_nguyenlieu, dvt) VALUES ('NL01', N'Gỗ', 'm3'), ('NL02', N'Đinh', 'kg')")
        Using f As New ProductNormForm(), boxes As New MessageBoxes()
            f.Show()
            f.SaveButton.PerformClick()
            Assert.Single(boxes.Texts)
            f.ProductCodeLookup.EditValue = "SP01"
            Assert.Equal("Bàn", f.ProductNameEdit.Text)
            f.NormGridView.FocusedRowHandle = 1
            PressKey(f.NormGridView.GridControl, Keys.Enter)
            f.NormPerUnitEdit.Text = (0.5).ToString()
            PressKey(f.NormPerUnitEdit, Keys.Enter)
            f.SaveButton.PerformClick()
            f.NextButton.PerformClick()
            Assert.Equal("Ghế", f.ProductNameEdit.Text)
        End Using
        Dim r = TestDatabase.Table("SELECT giaidoan, ma_nl, dinhmuc_1_sp FROM ktmuahangck WHERE ma_tp = 'SP01'").Rows
        Assert.Equal(1, r.Count)
        Assert.Equal({"202603", "NL02", "0.5"}, {CStr(r(0)(0)), CStr(r(0)(1)), CDec(r(0)(2)).ToString("0.0", Globalization.CultureInfo.InvariantCulture)})
    End Sub

    <Fact>
    Public Sub MergeAddsTheSourceMonthsLinesAndRefusesNoSource()
        Dim source = TestDatabase.Create("mrg")
        TestDatabase.Exec("INSERT INTO Ct (ma_ct, so_ct, ngay_ct, tk_no, tk_co, so_tien) VALUES ('PT', 'CN0001', @p0, '111', '131', 700), ('PT', 'CN0002', @p1, '111', '131', 800)", #3/3/2026#, #4/3/2026#)
        Seed()
        Using f As New MergeProgressForm(), boxes As New MessageBoxes()
            f.Show()
            f.OkButton.PerformClick()
            Assert.Single(boxes.Texts)
            f.NameCombo.Value = source : f.MergeOptions.CheckedIndex = 1
            f.OkButton.PerformClick()
        End Using
        Assert.Equal({"CN0001", "PT0002"}, TestDatabase.Table("SELECT so_ct FROM Ct ORDER BY so_ct").Rows.Cast(Of DataRow)().Select(Function(r) CStr(r(0))).ToArray())
    End Sub

    <Fact>
    Public Sub MaturityIsTheVoucherDatePlusMonthsAndDays()
        Seed()
        Using f As New MaturityDateForm()
            f.Show()
            f.VoucherDateEditor.DateTime = #3/15/2026# : f.MonthCountEditor.Text = "1" : f.DayCountEditor.Text = "10"
            PressKey(f.DayCountEditor, Keys.Enter)
            Assert.Equal(#4/25/2026#, f.MaturityDateEditor.DateTime.Date)
        End Using
    End Sub

    <Fact>
    Public Sub PaymentLeavesTheRestOwedAndIsCappedAtTheTotal()
        Using f As New PaymentForm(), boxes As New MessageBoxes()
            f.Show()
            f.TotalPaymentEditor.Text = "1000000" : f.PrepaymentEditor.Text = "300000"
            Assert.Equal(700000D, CDec(f.RemainingDebtEditor.Value))
            f.PrepaymentEditor.Text = "1200000"
            f.Cmdok.PerformClick()
            Assert.Single(boxes.Texts)
            Assert.Equal(1000000D, CDec(f.Tag))
        End Using
    End Sub

    <Fact>
    Public Sub RepostingMovesTheMonthsLinesToTheNewAccountAndRefusesAnUnknownOne()
        Seed()
        TestDatabase.Exec("INSERT INTO dmtk (Tk, Ten_tk) VALUES ('1111', N'Tiền mặt VNĐ')")
        Using f As New PeriodReportForm2(), boxes As New MessageBoxes()
            f.Show()
            f.DebitAccountEditor.Text = "111" : f.CreditAccountEditor.Text = "1119"
            f.ProcessButton.PerformClick()
            Assert.Single(boxes.Texts)
            f.CreditAccountEditor.Text = "1111"
            f.ProcessButton.PerformClick()
        End Using
        Assert.Equal({"PT0002|111|131", "PT0001|1111|131", "PC0001|642|1111"}, TestDatabase.Table("SELECT so_ct, tk_no, tk_co FROM Ct WHERE ma_ct <> 'HD' ORDER BY ngay_ct").Rows.Cast(Of DataRow)().Select(Function(r) r(0) & "|" & r(1) & "|" & r(2)).ToArray())
    End Sub

    <Fact>
    Public Sub WarehouseProcessingPricesTheMonthsIssuesAtTheAverageAndNeedsAnAccount()
        Seed()
        TestDatabase.Exec("INSERT INTO Ct (ma_ct, so_ct, ngay_ct, tk_no, tk_co, ma_vt, ma_kho, so_luong, so_tien) VALUES ('PN', 'PN01', @p0, '152', '331', 'VT01', 'K1', 10, 1000000), ('PN', 'PN02', @p1, '152', '331', 'VT01', 'K1', 10, 1400000), ('PX', 'PX01', @p2, '621', '152', 'VT01', 'K1', 5, 0)", #2/5/2026#, #3/5/2026#, #3/20/2026#)
        Using f As New WarehouseProcessForm(), boxes As New MessageBoxes()
            f.Show()
            f.SelectEachAccountButton.PerformClick()
            f.ProcessButton.PerformClick()
            Assert.Single(boxes.Texts)
            f.SelectButton152.PerformClick()
            f.ProcessButton.PerformClick()
        End Using
        Assert.Equal(600000D, CDec(TestDatabase.Scalar("SELECT so_tien FROM Ct WHERE so_ct = 'PX01'")))
    End Sub

    <Fact>
    Public Sub WarehouseProcessingAveragesInThePurchaseCostSharedOntoTheReceipts()
        Seed()
        TestDatabase.Exec("INSERT INTO Ct (ma_ct, so_ct, ngay_ct, tk_no, tk_co, ma_vt, ma_kho, so_luong, so_tien) VALUES ('PN', 'PN01', @p0, '152', '331', 'VT01', 'K1', 10, 1000000), ('PN', 'PN02', @p0, '152', '331', 'VT01', 'K1', 10, 1400000), ('PX', 'PX01', @p1, '621', '152', 'VT01', 'K1', 5, 0)", #3/5/2026#, #3/20/2026#)
        Using f As New VoucherProcessingForm(), boxes As New MessageBoxes()
            f.Show()
            f.TxtTTVND.Text = "200000" : f.TxtTkco.Text = "111"
            f.CmdXuLy.PerformClick()
        End Using
        Using f As New WarehouseProcessForm(), boxes As New MessageBoxes()
            f.Show()
            f.ProcessButton.PerformClick()
        End Using
        Assert.Equal(650000D, CDec(TestDatabase.Scalar("SELECT so_tien FROM Ct WHERE so_ct = 'PX01'")))
    End Sub

    <Fact>
    Public Sub WarehouseProcessingClearsTheIssuesOfAnItemWithoutStockWhenAsked()
        Seed()
        TestDatabase.Exec("INSERT INTO Ct (ma_ct, so_ct, ngay_ct, tk_no, tk_co, ma_vt, ma_kho, so_luong, so_tien) VALUES ('PN', 'PN01', @p0, '152', '331', 'VT01', 'K1', 10, 1000000), ('PX', 'PX01', @p1, '621', '152', 'VT01', 'K1', 5, 0), ('PX', 'PX02', @p1, '621', '152', 'VT02', 'K1', 2, 70000)", #3/5/2026#, #3/20/2026#)
        For Each clear In {False, True}
            Using f As New WarehouseProcessForm(), boxes As New MessageBoxes()
                f.Show()
                f.DeletePackageOption.Checked = clear
                f.ProcessButton.PerformClick()
            End Using
            Assert.Equal({500000D, If(clear, 0D, 70000D)}, TestDatabase.Table("SELECT so_tien FROM Ct WHERE ma_ct = 'PX' ORDER BY so_ct").Rows.Cast(Of DataRow)().Select(Function(r) CDec(r(0))).ToArray())
        Next
    End Sub

    <Fact>
    Public Sub MonthEndClosesProductionCostsToWorkInProgressAndThenToFinishedGoods()
        Seed()
        TestDatabase.Exec("INSERT INTO Ct (ma_ct, so_ct, ngay_ct, tk_no, tk_co, so_tien) VALUES ('PX', 'PX01', @p0, '621', '152', 800), ('PC', 'PC09', @p0, '627', '111', 200)", #3/10/2026#)
        Using f As New MonthlyProcessForm(), boxes As New MessageBoxes()
            f.Show()
            f.ProcessButton.PerformClick()
        End Using
        Assert.Equal({"621|154|800", "627|154|200", "154|155|1000"}, TestDatabase.Table("SELECT tk_co, tk_no, so_tien FROM Ct WHERE ma_ct = 'KC' ORDER BY Id").Rows.Cast(Of DataRow)().Select(Function(r) r(0) & "|" & r(1) & "|" & CDec(r(2)).ToString("0")).ToArray())
    End Sub

    <Fact>
    Public Sub PurchaseCostIsSharedOverTheReceiptsByValueAndNeedsACreditAccount()
        Seed()
        TestDatabase.Exec("INSERT INTO Ct (ma_ct, so_ct, ngay_ct, tk_no, tk_co, ma_dtpn_co, ma_vt, so_luong, so_tien) VALUES ('PN', 'PN01', @p0, '152', '331', 'NCC1', 'VT01', 10, 3000), ('PN', 'PN02', @p0, '156', '331', 'NCC1', 'VT02', 1, 1000)", #3/12/2026#)
        Using f As New VoucherProcessingForm(), boxes As New MessageBoxes()
            f.Show()
            f.TxtTTVND.Text = "100"
            f.CmdXuLy.PerformClick()
            Assert.Single(boxes.Texts)
            f.TxtTkco.Text = "111"
            f.CmdXuLy.PerformClick()
        End Using
        Assert.Equal({"152|VT01|75", "156|VT02|25"}, TestDatabase.Table("SELECT tk_no, ma_vt, so_tien FROM Ct WHERE ma_ct = 'PB' ORDER BY Id").Rows.Cast(Of DataRow)().Select(Function(r) r(0) & "|" & r(1) & "|" & CDec(r(2)).ToString("0")).ToArray())
    End Sub

    <Fact>
    Public Sub MatchingMergesItemCodesIntoOneAndNeedsASource()
        Seed()
        TestDatabase.Exec("INSERT INTO dmvt (Ma_vt, Ten_vt, Dvt) VALUES ('THEP1', N'Thép A', 'kg'), ('THEP2', N'Thép B', 'kg')")
        TestDatabase.Exec("INSERT INTO Ct (ma_ct, so_ct, ngay_ct, tk_no, tk_co, ma_vt, so_luong, so_tien) VALUES ('PN', 'PN01', @p0, '152', '331', 'THEP1', 1, 10), ('PX', 'PX01', @p0, '621', '152', 'THEP2', 1, 10)", #3/12/2026#)
        Using f As New MaterialMatchForm(), boxes As New MessageBoxes()
            f.Show()
            f.CmdOK.PerformClick()
            Assert.Single(boxes.Texts)
            f.CboMadm1.Text = "THEP1" : f.CboMadm2.Text = "THEP2" : f.CboMadmGom.Text = "THEP" : f.TxtTendm_Gom.Text = "Thép" : f.txtDvt_Gom.Text = "kg"
            f.CmdOK.PerformClick()
        End Using
        Assert.Equal(2, TestDatabase.Scalar("SELECT COUNT(*) FROM Ct WHERE ma_vt = 'THEP'"))
        Assert.Equal({"THEP"}, TestDatabase.Table("SELECT Ma_vt FROM dmvt WHERE Ma_vt LIKE 'THEP%'").Rows.Cast(Of DataRow)().Select(Function(r) CStr(r(0))).ToArray())
    End Sub

    <Fact>
    Public Sub GroupNormsGoToEveryProductOfTheGroupAndAnEmptyGroupIsRefused()
        Seed()
        TestDatabase.Exec("INSERT INTO dmnhomvt (Ma_nhom, Ten_nhom) VALUES ('BAN', N'Bàn'), ('GHE', N'Ghế')")
        TestDatabase.Exec("INSERT INTO dmvt (Ma_vt, Ten_vt, Ma_nhom) VALUES ('SP01', N'Bàn nhỏ', 'BAN'), ('SP02', N'Bàn lớn', 'BAN')")
        TestDatabase.Exec("INSERT INTO timnguyenlieu (Ma_vt, ten_nguyenlieu, dvt) VALUES ('NL01', N'Gỗ', 'm3')")
        Using f As New ProductNormForm2(), boxes As New MessageBoxes()
            f.Show()
            f.ProductCodeLookup.EditValue = "GHE"
            f.SaveButton.PerformClick()
            Assert.Single(boxes.Texts)
            f.ProductCodeLookup.EditValue = "BAN"
            PressKey(f.NormGrid, Keys.Enter)
            f.NormQuantityBox.Text = (2).ToString()
            PressKey(f.NormQuantityBox, Keys.Enter)
            f.SaveButton.PerformClick()
        End Using
        Assert.Equal({"SP01", "SP02"}, TestDatabase.Table("SELECT ma_tp FROM ktmuahangck WHERE ma_nl = 'NL01' AND dinhmuc_1_sp = 2 ORDER BY ma_tp").Rows.Cast(Of DataRow)().Select(Function(r) CStr(r(0))).ToArray())
    End Sub

    <Fact>
    Public Sub RangeSummaryPutsOneVoucherInPlaceOfTheRangesLinesAndRefusesAnEndBeforeTheStart()
        Seed()
        TestDatabase.Exec("INSERT INTO Ct (ma_ct, so_ct, ngay_ct, tk_no, tk_co, so_tien) VALUES ('PT', 'PT0003', @p0, '111', '131', 100000)", #3/20/2026#)
        Using f As New PeriodRangeForm(), boxes As New MessageBoxes()
            f.Show()
            f.EndDateBox.DateTime = #2/1/2026#
            f.OkButton.PerformClick()
            Assert.Single(boxes.Texts)
            f.EndDateBox.DateTime = #3/31/2026#
            f.OkButton.PerformClick()
        End Using
        Dim t = TestDatabase.Table("SELECT so_ct, tk_no, so_tien FROM Ct WHERE ngay_ct >= @p0 ORDER BY tk_no", #3/1/2026#)
        Assert.Equal({"TH310326", "TH310326", "TH310326"}, AccountFormsTests.Col(t, "so_ct"))
        Assert.Equal({2100600D, 5000000D, 300000D}, AccountFormsTests.Amounts(t, "so_tien"))
        Assert.Equal(1, TestDatabase.Scalar("SELECT COUNT(*) FROM Ct WHERE so_ct = 'PT0002'"))
    End Sub

    <Fact>
    Public Sub RegionProcessingDeletesThePeriodsLinesOfOtherRegionsPartnersAndNeedsARegion()
        Seed()
        TestDatabase.Exec("INSERT INTO dmbp (Ma_tt, Ma_tt_Ten) VALUES ('MB', N'Miền Bắc'), ('MN', N'Miền Nam')")
        TestDatabase.Exec("INSERT INTO dmdtpn (Ma_dtpn, Ten_dtpn, Ma_tiep_thi) VALUES ('KH1', 'A', 'MB'), ('KH2', 'B', 'MN'), ('KH3', 'C', NULL)")
        TestDatabase.Exec("UPDATE Ct SET ma_dtpn_co = CASE so_ct WHEN 'PT0001' THEN 'KH1' WHEN 'PC0001' THEN 'KH3' ELSE 'KH2' END")
        Using f As New DateRangeForm(), boxes As New MessageBoxes()
            f.Show()
            f.ProcessButton.PerformClick()
            Assert.Single(boxes.Texts)
            f.RegionCombo.Value = "MB"
            f.ProcessButton.PerformClick()
        End Using
        Assert.Equal({"PC0001", "PT0001", "PT0002"}, AccountFormsTests.Col(TestDatabase.Table("SELECT so_ct FROM Ct ORDER BY so_ct"), "so_ct"))
    End Sub

    <Fact>
    Public Sub ContractProductsAreKeptForTheMonthWithTheContractsCustomerAndNeedAContract()
        Seed()
        TestDatabase.Exec("INSERT INTO Vc_hop_dong (So_hop_dong, Ten_hop_dong, So_hd, Ma_kh, Ngay_hop_dong) VALUES ('HD01', N'Bàn ghế', '01/HĐ', 'KH1', @p0)", #3/2/2026#)
        TestDatabase.Exec("INSERT INTO dmvt (Ma_vt, Ten_vt, Dvt) VALUES ('SP01', N'Bàn', N'cái')")
        Using f As New ProductEntryForm2(), boxes As New MessageBoxes()
            f.Show()
            f.ProductLookup.EditValue = "SP01" : f.QuantityEdit.Text = "10"
            f.SaveButton.PerformClick()
            Assert.Single(boxes.Texts)
            f.ContractLookup.EditValue = "HD01"
            PressKey(f.ContractLookup, Keys.Enter)
            Assert.Equal("02/03/2026", f.ContractDateEdit.Text)
            f.ProductLookup.EditValue = "SP01" : f.PriceEdit.Text = "5000" : f.QuantityEdit.Text = "10"
            f.SaveButton.PerformClick()
            Assert.Equal(1, f.ProductDetailView.RowCount)
        End Using
        Dim r = TestDatabase.Table("SELECT Thang, Ma_dtgt, Ma_kh, Thanh_tien FROM Sl_thanh_pham WHERE Ma_vt = 'SP01'").Rows(0)
        Assert.Equal({"202603", "HD01", "KH1", "50000"}, {CStr(r(0)), CStr(r(1)), CStr(r(2)), CDec(r(3)).ToString("0")})
    End Sub

    <Fact>
    Public Sub QuotationShowsEachProductsStockAndShortfallAndNeedsACustomer()
        Seed()
        TestDatabase.Exec("INSERT INTO dmvt (Ma_vt, Ten_vt, Dvt) VALUES ('SP01', N'Bàn', N'cái')")
        TestDatabase.Exec("INSERT INTO dmdtpn (Ma_dtpn, Ten_dtpn) VALUES ('KH1', N'Công ty A')")
        TestDatabase.Exec("INSERT INTO Ct (ma_ct, so_ct, ngay_ct, tk_no, tk_co, ma_vt, so_luong, so_tien) VALUES ('PN', 'PN01', @p0, '156', '331', 'SP01', 20, 2000), ('PX', 'PX01', @p0, '632', '156', 'SP01', 5, 500)", #3/3/2026#)
        Using f As New ProductStockForm(), boxes As New MessageBoxes()
            f.Show()
            f.CategoryLookUp.EditValue = "SP01"
            PressKey(f.CategoryLookUp, Keys.Enter)
            Assert.Equal("15", f.VendorStockEdit.Text)
            f.StockEdit.Text = "20" : f.ExportPriceEdit.Text = "1000"
            PressKey(f.ExportPriceEdit, Keys.Enter)
            f.SaveButton.PerformClick()
            Assert.Single(boxes.Texts)
            f.TpnLookUp.EditValue = "KH1"
            f.SaveButton.PerformClick()
            Assert.Equal(5D, CDec(f.StockGridView.GetRowCellValue(0, "Thieu")))
        End Using
        Assert.Equal("KH1", TestDatabase.Scalar("SELECT ma_dt FROM BP_CHUNG_TU WHERE SC = 'BG00001'"))
        Assert.Equal(20000D, CDec(TestDatabase.Scalar("SELECT thanh_tien FROM BP_BH_CHI_TIET WHERE SC = 'BG00001' AND ma_vt = 'SP01'")))
    End Sub

    <Fact>
    Public Sub MaterialQuantitiesFromTheProductsNormsAreIssuedToTheAccountAndNeedAList()
        Seed()
        TestDatabase.Exec("INSERT INTO dmtk (Tk, Ten_tk) VALUES ('621', N'Chi phí NVL')")
        TestDatabase.Exec("INSERT INTO timnguyenlieu (Ma_vt, ten_nguyenlieu, dvt) VALUES ('NL01', N'Gỗ', 'm3'), ('NL02', N'Đinh', 'kg')")
        TestDatabase.Exec("INSERT INTO Sl_thanh_pham (Thang, Giai_doan, Ma_dtgt, Ma_vt, So_luong) VALUES ('202603', 1, 'HD01', 'SP01', 10)")
        TestDatabase.Exec("INSERT INTO ktmuahangck (giaidoan, ma_tp, ma_nl, dinhmuc_1_sp) VALUES ('202603', 'SP01', 'NL01', 0.5), ('202603', 'SP01', 'NL02', 2)")
        Using f As New MaterialQuantityForm(), boxes As New MessageBoxes()
            f.Show()
            f.SaveButton.PerformClick()
            Assert.Single(boxes.Texts)
            f.ListMaterialButton.PerformClick()
            f.IngredientGridView.FocusedRowHandle = 1
            PressKey(f.IngredientGrid, Keys.Enter)
            Assert.Equal("Đinh", f.MaterialNameBox.Text)
            f.MaterialQuantityBox.Text = "18"
            f.NextMaterialButton.PerformClick()
            f.SaveButton.PerformClick()
        End Using
        Dim t = TestDatabase.Table("SELECT ma_vt, tk_no, so_luong FROM Ct WHERE so_ct = 'NL202603-1' AND ngay_ct = @p0 AND tk_co = '152' ORDER BY ma_vt", #3/31/2026#)
        Assert.Equal({"NL01", "NL02"}, AccountFormsTests.Col(t, "ma_vt"))
        Assert.Equal({5D, 18D}, AccountFormsTests.Amounts(t, "so_luong"))
    End Sub
End Class
