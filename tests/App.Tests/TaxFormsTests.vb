Imports App

''' <summary>The tax forms, on March 2026's invoices: HD0001 (goods 1,000,000 with its VAT line on 3331) and HD0002 (goods without tax); a purchase PN0003 with its VAT on 1331.</summary>
Public Class TaxFormsTests
    Private Shared Sub Seed()
        TestDatabase.Create("tax")
        G.Von_bang_ngay = #3/31/2026#
        For Each a In {"131", "3331", "511"}
            TestDatabase.Exec("INSERT INTO dmtk (Tk, Ten_tk) VALUES (@p0, @p0)", a)
        Next
        Line("HD0001", "", "511", 1000000, 100000)
        Line("HD0001", "Thuế GTGT", "3331", 100000, 0)
        Line("HD0002", "", "511", 400000, 0)
        Line("HD0002", "", "511", 200000, 0)
        TestDatabase.Exec("INSERT INTO dmkh (Ma_kh, ten_kh) VALUES ('KH01', N'Công ty A')")
        TestDatabase.Exec("UPDATE Ct SET ma_kh = 'KH01' WHERE so_ct = 'HD0001'")
        Line("PN0003", "", "331", 300000, 15000, "152")
        Line("PN0003", "Thuế GTGT", "331", 15000, 0, "1331")
    End Sub

    Private Shared Sub Line(soCt As String, kieu As String, tkCo As String, amount As Decimal, thue As Decimal, Optional tkNo As String = "131")
        TestDatabase.Exec("INSERT INTO Ct (ma_ct, so_ct, ngay_ct, kieu_ct, tk_no, tk_co, so_tien, tien_thue, so_hoadon) VALUES (LEFT(@p0, 2), @p0, @p1, @p2, @p6, @p3, @p4, @p5, RIGHT(@p0, 3))",
                          soCt, #3/10/2026#, If(kieu = "", "Hoá đơn", kieu), tkCo, amount, thue, tkNo)
    End Sub

    ''' <summary>Shows the form, lets act fill it, and gives the messages shown meanwhile.</summary>
    Private Shared Function Run(f As Form, act As Action) As List(Of String)
        AccountForms.AccLastReport = Nothing
        Using boxes As New MessageBoxes(), shown = f
            f.Show()
            act()
            For Each p In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Text = "Xem trước").ToList()
                p.Close()
            Next
            Return boxes.Texts
        End Using
    End Function

    Private Shared Function Report() As DataTable
        Return CType(AccountForms.AccLastReport.DataSource, DataTable)
    End Function

    <Fact>
    Public Sub VatDeclarationTakesTheMonthsTaxAndPrintsIt()
        Seed()
        Dim f As New VatDeclarationForm()
        Run(f, Sub()
                   Assert.Equal(1000000D, CDec(f.TxtTTVND.Value))
                   Assert.Equal(100000D, CDec(f.TxtTHUEVND.Value))
                   Assert.Equal(10D, CDec(f.TxtTS_GTGT.Value))
                   f.TxtTS_GTGT.Text = "5"
                   f.CmdOk.PerformClick()
               End Sub)
        Assert.Equal({1000000D, 5D, 50000D, 1050000D}, Report().Rows.Cast(Of DataRow)().Select(Function(r) CDec(r("Gia_tri"))).ToArray())
    End Sub

    <Fact>
    Public Sub AVatDeclarationOnAnAccountTheChartLacksIsRefused()
        Seed()
        Dim f As New VatDeclarationForm()
        Dim said = Run(f, Sub()
                              f.TxtTKThue.Text = "3339"
                              f.CmdOk.PerformClick()
                          End Sub)
        Assert.Equal({"Tài khoản '3339' không có trong danh mục."}, said)
        Assert.Null(AccountForms.AccLastReport)
    End Sub

    <Fact>
    Public Sub TaxOfAVoucherGoesOnItsGoodsLines()
        Seed()
        Dim f As New TaxForm()
        Run(f, Sub()
                   f.NoteTextEditor.Text = "HD0002"
                   f.TaxRateEditor.Text = "10"
                   PressKey(f.TaxRateEditor, Keys.Enter)
                   Assert.Equal(60000D, CDec(f.TaxAmountEditor.Value))
                   f.OkButton.PerformClick()
               End Sub)
        Assert.Equal({40000D, 20000D}, TestDatabase.Table("SELECT tien_thue FROM Ct WHERE so_ct = 'HD0002' ORDER BY Id").Rows.Cast(Of DataRow)().Select(Function(r) CDec(r(0))).ToArray())
    End Sub

    <Fact>
    Public Sub TaxListGivesThePurchaseInvoicesWithTheirVat()
        Seed()
        Dim f As New TaxListForm()
        Run(f, Sub()
                   f.ListComboBox.SelectedIndex = 1
                   f.TaxOfficeNameBox.Text = "Chi cục thuế Q1"
                   f.PrintButton.PerformClick()
               End Sub)
        Assert.Equal({"003", ""}, Report().Rows.Cast(Of DataRow)().Select(Function(r) Convert.ToString(r("so_hoadon"))).ToArray())
        Assert.Equal({15000D, 15000D}, Report().Rows.Cast(Of DataRow)().Select(Function(r) CDec(r("tien_thue"))).ToArray())
        Assert.Contains("Chi cục thuế Q1", AccountForms.AccLastReport.Bands(0).Controls(1).Text)
    End Sub

    <Fact>
    Public Sub TaxByRateKeepsTheSalesAtTheRateChosen()
        Seed()
        Dim folder = NewExcelFolder()
        Dim f As New TaxReportForm()
        Run(f, Sub()
                   f.TaxRateLookUp.EditValue = 10D
                   f.TaxIncludedCheck.Checked = True
                   f.CmdIn.PerformClick()
               End Sub)
        Dim text = WorkbookText(IO.Path.Combine(folder, "thue_theo_thue_suat.xls"))
        Assert.Contains("|HD0001|001|", text)
        Assert.Contains("Công ty A", text)
        Assert.Contains("1100000", text)
        Assert.DoesNotContain("PN0003", text)
    End Sub

    <Fact>
    Public Sub VatListsGoToExcelSalesAndPurchases()
        Seed()
        Dim folder = NewExcelFolder()
        Dim f As New VatReportForm()
        Run(f, Sub() f.ExportExcelButton.PerformClick())
        Dim sales = WorkbookText(IO.Path.Combine(folder, "bang_ke_ban_ra.xls")), purchases = WorkbookText(IO.Path.Combine(folder, "bang_ke_mua_vao.xls"))
        Assert.Contains("|HD0001|001|", sales)
        Assert.DoesNotContain("PN0003", sales)
        Assert.Contains("|PN0003|003|", purchases)
        Assert.Contains("15000", purchases)
    End Sub

    ''' <summary>Invoice 004 of KH02 (12 Lê Lợi) on two vouchers: HD0004, 3,000,000 less 100,000 discount with 300,000 VAT, and HD1004, 1,000,000 with 100,000 VAT; PN0003 with 20,000 discount.</summary>
    Private Shared Sub DiscountSeed()
        Seed()
        TestDatabase.Exec("INSERT INTO dmdtpn (Ma_dtpn, Ten_dtpn, Dia_chi) VALUES ('KH02', N'Công ty B', N'12 Lê Lợi')")
        For Each v In {("HD0004", 3000000D), ("HD1004", 1000000D)}
            Line(v.Item1, "", "511", v.Item2, v.Item2 / 10)
            Line(v.Item1, "Thuế GTGT", "3331", v.Item2 / 10, 0)
        Next
        TestDatabase.Exec("UPDATE Ct SET ma_kh = 'KH02' WHERE so_hoadon = '004'")
        TestDatabase.Exec("UPDATE Ct SET chiet_khau = CASE so_ct WHEN 'HD0004' THEN 100000 ELSE 20000 END WHERE so_tien IN (3000000, 300000) AND kieu_ct <> N'Thuế GTGT'")
    End Sub

    <Fact>
    Public Sub TaxByRateAddsTheDiscountAddressAndPayableColumnsAndMergesAnInvoicesVouchers()
        DiscountSeed()
        Dim file = IO.Path.Combine(NewExcelFolder(), "thue_theo_thue_suat.xls"), texts As New List(Of String)
        Dim f As New TaxReportForm()
        Run(f, Sub()
                   f.TaxIncludedCheck.Checked = True : f.DiscountIncludedCheck.Checked = True : f.AddressIncludedCheck.Checked = True
                   f.CmdIn.PerformClick()
                   texts.Add(WorkbookText(file))
                   f.Opt_GopTheoSohd.Checked = True
                   f.CmdIn.PerformClick()
                   texts.Add(WorkbookText(file))
               End Sub)
        Assert.Contains("|HD0004|004|KH02|Công ty B|12 Lê Lợi|3000000|100000|10|300000|3200000|", texts(0))
        Assert.Contains("|HD1004|004|KH02|Công ty B|12 Lê Lợi|1000000|0|10|100000|1100000|", texts(0))
        Assert.Contains("|HD1004|004|KH02|Công ty B|12 Lê Lợi|4000000|100000|10|400000|4300000|", texts(1))
        Assert.DoesNotContain("HD0004", texts(1))
    End Sub

    <Fact>
    Public Sub VatListsLessTheDiscountWhenTicked()
        DiscountSeed()
        Dim folder = NewExcelFolder()
        Dim f As New VatReportForm()
        Run(f, Sub()
                   f.DiscountOutCheck.Checked = True : f.DiscountInCheck.Checked = True
                   f.ExportExcelButton.PerformClick()
               End Sub)
        Assert.Contains("|HD0004|004|KH02|Công ty B|2900000|10|300000|", WorkbookText(IO.Path.Combine(folder, "bang_ke_ban_ra.xls")))
        Assert.Contains("|PN0003|003|280000|5|15000|", WorkbookText(IO.Path.Combine(folder, "bang_ke_mua_vao.xls")))
    End Sub

    <Fact>
    Public Sub VatListsWithNoListTickedAreRefused()
        Seed()
        Dim f As New VatReportForm()
        Dim said = Run(f, Sub()
                              f.OutInvoiceCheck.Checked = False
                              f.InInvoiceCheck.Checked = False
                              f.ExportExcelButton.PerformClick()
                          End Sub)
        Assert.Equal({"Chọn bảng kê bán ra hoặc mua vào."}, said)
    End Sub

    <Fact>
    Public Sub TaxDeclarationPrintsTheMonthsPurchasesSalesAndTheVatDue()
        Seed()
        Dim f As New TaxDeclarationPrintForm()
        Run(f, Sub() f.PrintButton.PerformClick())
        Assert.Equal({"[23]", "[24]", "[34]", "[35]", "[40]"}, Report().Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("Ma"))).ToArray())
        Assert.Equal({300000D, 15000D, 1000000D, 100000D, 85000D}, Report().Rows.Cast(Of DataRow)().Select(Function(r) CDec(r("Gia_tri"))).ToArray())
    End Sub

    ''' <summary>Fixed assets: TS01 (cost 1,200,000, 100,000 a month from January 2026, expense 6274, depreciation 2141), accounts of the disposal.</summary>
    Private Shared Sub AssetSeed()
        TestDatabase.Create("asset")
        G.Von_bang_ngay = #3/31/2026#
        For Each a In {"6274", "2141", "211", "811"}
            TestDatabase.Exec("INSERT INTO dmtk (Tk, Ten_tk) VALUES (@p0, @p0)", a)
        Next
        TestDatabase.Exec("INSERT INTO dmtaisan (Ma_ts, Ten_ts, Nguyen_gia, Kh_thang, Thoi_gian_kh, Ngay_trich, Tk_ts, Tk_cp, Tk_kh) VALUES ('TS01', N'Máy tiện', 1200000, 100000, 12, @p0, '211', '6274', '2141')", #1/1/2026#)
    End Sub

    <Fact>
    Public Sub DepreciationOfTheMonthIsPostedAsAVoucher()
        AssetSeed()
        Dim f As New PostingForm()
        Run(f, Sub()
                   f.txt_thang.SelectedIndex = 2
                   f.Cmd_HachToan.PerformClick()
               End Sub)
        Dim t = TestDatabase.Table("SELECT so_ct, ngay_ct, tk_no, tk_co, so_tien FROM Ct WHERE ma_ct = 'KH'")
        Assert.Equal(1, t.Rows.Count)
        Assert.Equal({"KH0326", "6274", "2141"}, {CStr(t.Rows(0)("so_ct")), CStr(t.Rows(0)("tk_no")), CStr(t.Rows(0)("tk_co"))})
        Assert.Equal(#3/31/2026#, CDate(t.Rows(0)("ngay_ct")))
        Assert.Equal(100000D, CDec(t.Rows(0)("so_tien")))
    End Sub

    <Fact>
    Public Sub DepreciationOfALockedMonthIsRefused()
        AssetSeed()
        TestDatabase.Exec("INSERT INTO BrariTor_ThangDaoDong_Khoa (SoPhieu, Nam_So, Thang, User_ID, ACTIVE) VALUES ('K1', 2026, 3, @p0, 1)", giaidieu.Ten_Nhan_Vien)
        Dim f As New PostingForm()
        Dim said = Run(f, Sub() f.Cmd_HachToan.PerformClick())
        Assert.Equal({"Tháng 03/2026 đã khoá: không được ghi chứng từ vào tháng này."}, said)
        Assert.Equal(0, CInt(TestDatabase.Scalar("SELECT COUNT(*) FROM Ct")))
    End Sub

    <Fact>
    Public Sub ASaleTakesTheAssetOffItsAccountsAndMarksItSold()
        AssetSeed()
        Dim f As New SaleForm()
        Run(f, Sub()
                   f.MatsCombo.Text = "TS01"
                   PressKey(f.MatsCombo, Keys.Enter)
                   Assert.Equal(300000D, CDec(f.KhlkEditor.Value))
                   f.UnitPriceVndEditor.Value = 950000D
                   f.UpdateButton.PerformClick()
               End Sub)
        Assert.Equal({"2141|300000", "811|900000"}, TestDatabase.Table("SELECT tk_no, so_tien FROM Ct WHERE ma_ct = 'TL' AND tk_co = '211' ORDER BY tk_no").Rows.Cast(Of DataRow)().Select(Function(r) r(0) & "|" & Format(r(1), "0")).ToArray())
        Dim a = TestDatabase.Table("SELECT Ngay_ban, Gia_ban FROM dmtaisan").Rows(0)
        Assert.Equal(#3/31/2026#, CDate(a(0)))
        Assert.Equal(950000D, CDec(a(1)))
    End Sub

    <Fact>
    Public Sub TheAssetCatalogAddsAnAssetAndDeletesOne()
        AssetSeed()
        Dim f As New FixedAssetEditForm()
        Run(f, Sub()
                   f.AssetCodeCombo.Text = "TS02"
                   f.TentsTextBox.Text = "Xe tải"
                   f.QuantityEditor.Value = 2D
                   f.UnitPriceVndEditor.Value = 1200000D
                   f.DepreciationPeriodEditor.Value = 24D
                   f.CmdAuto.PerformClick()
                   f.UpdateButton.PerformClick()
                   f.AssetGrid.CurrentCell = f.AssetGrid.Rows(0).Cells(0)
                   PressKey(f.AssetGrid, Keys.Delete)
               End Sub)
        Assert.Equal({"TS02|2400000|100000"}, TestDatabase.Table("SELECT Ma_ts, Nguyen_gia, Kh_thang FROM dmtaisan").Rows.Cast(Of DataRow)().Select(Function(r) r(0) & "|" & Format(r(1), "0") & "|" & Format(r(2), "0")).ToArray())
    End Sub

    <Fact>
    Public Sub AnAssetCodeAlreadyInTheCatalogIsRefused()
        AssetSeed()
        Dim f As New FixedAssetEditForm()
        Dim said = Run(f, Sub()
                              f.AssetCodeCombo.Text = "TS01"
                              f.TentsTextBox.Text = "Máy khác"
                              f.UpdateButton.PerformClick()
                          End Sub)
        Assert.Equal({"Mã này đã có."}, said)
        Assert.Equal("Máy tiện", CStr(TestDatabase.Scalar("SELECT Ten_ts FROM dmtaisan")))
    End Sub

    <Fact>
    Public Sub AnAssetsDetailsShowItsDepreciationByMonthFromItsLife()
        AssetSeed()
        Dim f As New AssetDetailForm()
        Run(f, Sub()
                   f.TxtMaTS.Text = "TS01"
                   PressKey(f.TxtMaTS, Keys.Enter)
                   Assert.Equal("Máy tiện", f.TxtTents.Text)
                   f.TxtThoiGianKH.Value = 10D
                   f.CmdAuto.PerformClick()
                   Assert.Equal({120000D, 120000D, 0D}, {f.TxtVndKhT01.Value, f.TxtVndKh_T10.Value, f.TxtVndKhT11.Value}.Select(Function(v) CDec(v)).ToArray())
                   f.CmdCapnhat.PerformClick()
               End Sub)
        Assert.Equal(120000D, CDec(TestDatabase.Scalar("SELECT Kh_thang FROM dmtaisan")))
    End Sub
End Class
