Imports App
Imports App.Tests.AccountFormsTests

''' <summary>The revenue analysis forms, on sales of February and March 2026: invoices to KH01 and KH02 (with their VAT lines) and an interest receipt.</summary>
Public Class RevenueFormsTests
    Private Shared Sub Seed()
        TestDatabase.Create("rev")
        G.Von_bang_ngay = #3/31/2026#
        For Each a In {"111", "131", "3331", "511", "5111", "515"}
            TestDatabase.Exec("INSERT INTO dmtk (Tk, Ten_tk) VALUES (@p0, @p0)", a)
        Next
        TestDatabase.Exec("INSERT INTO dmkh (Ma_kh, ten_kh, Nhom_Kh_char01) VALUES ('KH01', N'Công ty A', 'N1'), ('KH02', N'Công ty B', 'N2')")
        TestDatabase.Exec("INSERT INTO dmvt (Ma_vt, Ten_vt, Dvt) VALUES ('VT01', N'Thép', 'kg'), ('VT02', N'Xi măng', 'bao')")
        Line("HD0001", #2/10/2026#, "131", "511", 1000000, "KH01", "VT01", 2, 0, 100000)
        Line("HD0002", #3/5/2026#, "131", "511", 2000000, "KH01", "VT02", 1, 200000, 180000)
        Line("HD0002", #3/5/2026#, "131", "3331", 180000, "KH01", Nothing, 0, 0, 0)
        Line("HD0003", #3/20/2026#, "131", "5111", 3000000, "KH02", "VT01", 3, 0, 300000, 120)
        Line("BC0004", #3/25/2026#, "111", "515", 50000, Nothing, Nothing, 0, 0, 0)
    End Sub

    Private Shared Sub Line(soCt As String, ngay As Date, tkNo As String, tkCo As String, amount As Decimal, kh As String, vt As String, qty As Decimal, ck As Decimal, thue As Decimal, Optional nt As Decimal = 0)
        TestDatabase.Exec("INSERT INTO Ct (ma_ct, so_ct, ngay_ct, dien_giai, tk_no, tk_co, so_tien, ma_kh, ma_vt, so_luong, chiet_khau, tien_thue, tien_nt, so_hoadon) VALUES (LEFT(@p0, 2), @p0, @p1, @p0, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, @p10, RIGHT(@p0, 3))",
                          soCt, ngay, tkNo, tkCo, amount, kh, vt, qty, ck, thue, nt)
    End Sub

    ''' <summary>Seeds, shows the form as the menu does, sets its fields (field, value, ...), clicks the button and gives the rows of the report shown (Nothing for none).</summary>
    Private Shared Function Run(f As Form, button As Button, ParamArray sets() As Object) As DataTable
        Seed()
        Return RunReport(f, button, sets)
    End Function

    <Fact>
    Public Sub RevenueByMonthSumsEachMonthsSales()
        Dim f As New MonthlyReportForm()
        Dim t = Run(f, f.CmdPrint, f.FromMonthCombo, 0, f.ToMonthCombo, 2)
        Assert.Equal({"2", "3", ""}, Col(t, "Ma"))
        Assert.Equal({1000000D, 5000000D, 6000000D}, Amounts(t, "Doanh_thu"))
        Assert.Equal({1100000D, 5280000D, 6380000D}, Amounts(t, "Tong"))
    End Sub

    <Fact>
    Public Sub RevenueByPeriodGoesCustomerByCustomer()
        Dim f As New MonthlyReportForm2()
        Dim t = Run(f, f.PrintButton, f.FromDateEdit, "01/02/2026", f.txt_den_ngay, "31/03/2026")
        Assert.Equal({"KH01", "KH02", ""}, Col(t, "Ma"))
        Assert.Equal({3000000D, 3000000D, 6000000D}, Amounts(t, "Doanh_thu"))
        Assert.Equal({200000D, 0D, 200000D}, Amounts(t, "Chiet_khau"))
    End Sub

    <Fact>
    Public Sub FinancialIncomeKeepsTheIncomeAccountsLines()
        Dim f As New MonthlyReportForm3()
        Dim t = Run(f, f.ProcessButton, f.MonthEditor, 2)
        Assert.Equal({"BC0004", ""}, Col(t, "so_ct"))
        Assert.Equal("1 dòng", f.CountLabel.Text)
    End Sub

    <Fact>
    Public Sub RevenueByCategoryGoesItemByItem()
        Dim f As New CategoryReportForm()
        Dim t = Run(f, f.OkButton, f.MonthEditor, 2)
        Assert.Equal({"VT01", "VT02", ""}, Col(t, "Ma"))
        Assert.Equal({3D, 1D, 4D}, Amounts(t, "So_luong"))
        Assert.Equal({3000000D, 2000000D, 5000000D}, Amounts(t, "Doanh_thu"))
    End Sub

    <Fact>
    Public Sub DetailedRevenueGoesToExcelLineByLine()
        Dim folder = NewExcelFolder()
        Dim f As New DetailedExportForm()
        Run(f, f.OkButton, f.MonthEditor, 2)
        Dim text = WorkbookText(IO.Path.Combine(folder, "doanh_thu_chi_tiet.xls"))
        Assert.Contains("DOANH THU CHI TIẾT TỪ 01/03/2026 ĐẾN 31/03/2026", text)
        Assert.Contains("|HD0002|", text)
        Assert.Contains("|HD0003|", text)
        Assert.DoesNotContain("3331", text)
        Assert.DoesNotContain("BC0004", text)
    End Sub

    <Fact>
    Public Sub APeriodWithADateThatDoesNotReadIsRefused()
        Dim f As New MonthlyReportForm2()
        Assert.Null(Run(f, f.PrintButton, f.FromDateEdit, "32/03/2026"))
        Assert.Equal({"Ngày phải ghi dạng dd/MM/yyyy"}, Refusals)
    End Sub
    <Fact>
    Public Sub RevenueByMonthRangeGoesToExcelMonthByMonth()
        Dim folder = NewExcelFolder()
        Dim f As New MonthRangeExportForm()
        Run(f, f.OkButton, f.FromMonthEdit, 1, f.ToMonthEdit, 2)
        Dim text = WorkbookText(IO.Path.Combine(folder, "doanh_thu_theo_thang.xls"))
        Assert.Contains("DOANH THU TỪ THÁNG 2 ĐẾN THÁNG 3/2026", text)
        Assert.Contains("|2|2|2|1000000|0|100000|1100000|3|3|4|5000000|200000|480000|5280000|", text)
    End Sub

    <Fact>
    Public Sub MonthEndSummaryGoesItemByItem()
        Dim f As New MonthEndReportForm()
        Dim t = Run(f, f.ButtonProcess, f.MonthComboEditor, 2)
        Assert.Equal({"VT01", "VT02", ""}, Col(t, "Ma"))
        Assert.Equal({3300000D, 1980000D, 5280000D}, Amounts(t, "Tong"))
        Assert.Equal("Đã tổng hợp 2 mặt hàng", f.LabelStatus.Text)
    End Sub

    <Fact>
    Public Sub TheItemTemplateWritesTheMonthsSalesItemByItem()
        Dim folder = NewExcelFolder()
        Dim f As New PrintTemplateForm()
        Run(f, f.PrintButton, f.MonthComboBox, 1, f.TemplateRadioGroup, 1)
        Dim text = WorkbookText(IO.Path.Combine(folder, "doanh_thu_mat_hang_202602.xls"))
        Assert.Contains("DOANH THU THEO MẶT HÀNG THÁNG 02/2026", text)
        Assert.Contains("|VT01|Thép|2|1000000|", text)
        Assert.DoesNotContain("VT02", text)
    End Sub

    <Fact>
    Public Sub RevenueByYearHasAColumnPerMonth()
        Dim folder = NewExcelFolder()
        Dim f As New ExcelExportForm2()
        Run(f, f.OkButton, f.MonthComboBox, 2, f.FileTypeGroup, 1)
        Dim text = WorkbookText(IO.Path.Combine(folder, "doanh_thu_nam_2026.xls"))
        Assert.Contains("|Ma|Ten|T01|T02|T03|Cong|", text)
        Assert.Contains("|KH01|Công ty A|0|1000000|2000000|3000000|KH02|Công ty B|0|0|3000000|3000000|", text)
    End Sub

    <Fact>
    Public Sub MonthsReversedAreRefused()
        Dim g As New MonthRangeExportForm()
        Run(g, g.OkButton, g.FromMonthEdit, 3, g.ToMonthEdit, 2)
        Assert.Equal({"Tháng đầu phải trước tháng cuối."}, Refusals)
    End Sub
    <Fact>
    Public Sub RevenueByVoucherNumberKeepsThatVouchersLinesInForeignCurrency()
        Dim f As New VoucherReportForm()
        Dim t = Run(f, f.OkButton, f.TxtSoCT, "HD0003", f.OptionSet, 1)
        Assert.Equal({"HD0003", ""}, Col(t, "so_ct"))
        Assert.Equal({120D, 120D}, Amounts(t, "so_tien"))
    End Sub

    <Fact>
    Public Sub RevenueByVoucherGoesToExcelVoucherByVoucher()
        Dim folder = NewExcelFolder()
        Dim f As New VoucherExportForm()
        Run(f, f.RunButton, f.MonthCombo, 2, f.LanguageOption, 1)
        Dim text = WorkbookText(IO.Path.Combine(folder, "doanh_thu_theo_chung_tu.xls"))
        Assert.Contains("REVENUE BY VOUCHER 01/03/2026 - 31/03/2026", text)
        Assert.Contains("|HD0002|Công ty A|1|2000000|200000|180000|1980000|HD0003|Công ty B|3|3000000|0|300000|3300000|", text)
    End Sub

    <Fact>
    Public Sub RevenueToExcelTakesTheItemAndItsOriginalWhenMerged()
        Dim folder = NewExcelFolder()
        Dim f As New ExcelExportForm()
        Run(f, f.PrintButton, f.StageComboBox, 1, f.TemplateRadioGroup, 1, f.CategoryLookUp, "VT01", f.CboMatp_Goc, "VT02", f.MergeCheckBox, True)
        Dim text = WorkbookText(IO.Path.Combine(folder, "doanh_thu_excel.xls"))
        Assert.Contains("DOANH THU TỪ 01/01/2026 ĐẾN 31/03/2026 - VT01, VT02", text)
        Assert.Contains("|KH01|Công ty A|3|3000000|", text)
        Assert.Contains("|KH02|Công ty B|3|3000000|", text)
    End Sub

    <Fact>
    Public Sub AVoucherNumberNoneOrUnknownIsRefused()
        Dim f As New VoucherReportForm()
        Assert.Null(Run(f, f.OkButton))
        Assert.Equal({"Chưa nhập số chứng từ."}, Refusals)
        f = New VoucherReportForm()
        Assert.Null(Run(f, f.OkButton, f.TxtSoCT, "HD0001"))
        Assert.Equal({"Không có chứng từ số HD0001 trong kỳ."}, Refusals)
    End Sub
    <Fact>
    Public Sub VoucherSummaryListsTheMonthsVouchersShowsOneAndSavesItsDescription()
        Seed()
        Using boxes As New MessageBoxes(), shown As New VoucherSummaryForm()
            shown.Show()
            shown.CboThang.SelectedIndex = 2
            shown.CmdListTongHop.PerformClick()
            Assert.Equal({"HD0002", "HD0003", ""}, Col(CType(shown.ListChungTu.DataSource, DataTable), "Ma"))
            shown.CmdXemChiTiet.PerformClick()
            Assert.Equal({"HD0002", "Công ty A", "1,980,000", "9"}, {shown.TxtSoctChiTiet.Text, shown.TxtTenkh.Text, shown.TxtVndTongTien.Text, shown.TxtTsGtgt.Text})
            shown.CmdCtuSau.PerformClick()
            Assert.Equal({"HD0003", "120"}, {shown.TxtSoctChiTiet.Text, shown.TxtUsdTienHang.Text})
            shown.TxtDiengiai.Text = "Bán thép"
            shown.CmdSave.PerformClick()
            Assert.Equal("Bán thép", TestDatabase.Scalar("SELECT dien_giai FROM Ct WHERE so_ct = 'HD0003'"))
            TestDatabase.Exec("INSERT INTO Khoa_so (Ngay_khoa) VALUES ('2026-03-31')")
            shown.TxtDiengiai.Text = "Khác"
            shown.CmdSave.PerformClick()
            Assert.Equal("Bán thép", TestDatabase.Scalar("SELECT dien_giai FROM Ct WHERE so_ct = 'HD0003'"))
            Application.DoEvents()
            Assert.Equal({"Sổ đã khoá đến ngày 31/03/2026."}, boxes.Texts)
        End Using
    End Sub
End Class
