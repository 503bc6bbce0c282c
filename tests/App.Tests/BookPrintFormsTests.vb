Imports App
Imports App.Tests.AccountFormsTests

''' <summary>The account-book print forms, each on a database of its own: a chart of accounts and vouchers of February and March 2026.</summary>
Public Class BookPrintFormsTests
    Private Shared Sub Seed()
        TestDatabase.Create("book")
        G.Von_bang_ngay = #3/31/2026#
        For Each a In {"111|Tiền mặt", "131|Phải thu của khách hàng", "1311|Phải thu ngắn hạn", "511|Doanh thu bán hàng", "642|Chi phí quản lý", "911|Xác định kết quả"}
            TestDatabase.Exec("INSERT INTO dmtk (Tk, Ten_tk) VALUES (@p0, @p1)", a.Split("|"c))
        Next
        Voucher("HD0001", #2/20/2026#, "131", "511", 5000000, "KH01", "VV1", "HD-01")
        Voucher("PT0002", #3/10/2026#, "111", "131", 3000000, Nothing, Nothing, Nothing)
        Voucher("HD0003", #3/12/2026#, "1311", "511", 1000000, "KH02", "VV1", "HD-02")
        Voucher("PC0004", #3/20/2026#, "642", "111", 400000, Nothing, "VV2", Nothing)
        Voucher("KC0005", #3/31/2026#, "511", "911", 6000000, Nothing, Nothing, Nothing)
    End Sub

    Private Shared Sub Voucher(soCt As String, ngay As Date, tkNo As String, tkCo As String, amount As Decimal, dtpn As String, vv As String, hd As String)
        TestDatabase.Exec("INSERT INTO Ct (ma_ct, so_ct, ngay_ct, dien_giai, tk_no, tk_co, so_tien, tien_nt, ma_dtpn_no, ma_vv, so_hop_dong, nguoi_lap) VALUES (LEFT(@p0, 2), @p0, @p1, @p0, @p2, @p3, @p4, @p4 / 25000, @p5, @p6, @p7, 'ke toan')",
                          soCt, ngay, tkNo, tkCo, amount, dtpn, vv, hd)
    End Sub

    ''' <summary>Shows the form as the menu does, sets its fields (field, value, ...), clicks the button and gives the rows of the report shown (its preview closed).</summary>
    Private Shared Function Print(f As Form, button As Button, ParamArray sets() As Object) As DataTable
        Seed()
        Return RunReport(f, button, sets)
    End Function

    Private Shared Function Title() As String
        Return CType(AccountForms.AccLastReport.Bands(0), DevExpress.XtraReports.UI.Band).Controls(0).Text
    End Function

    <Fact>
    Public Sub GeneralJournalListsTheMonthsLinesWithoutTheClosingEntries()
        Dim f As New ReportPrintForm()
        Dim t = Print(f, f.CmdIn, f.OptInTatCaCT, False)
        Assert.Equal({"PT0002", "HD0003", "PC0004", ""}, Col(t, "so_ct"))
        Assert.Equal({"111", "1311", "642", ""}, Col(t, "tk_no"))
        Assert.Equal(4400000D, Amounts(t, "so_tien").Last())
    End Sub

    <Fact>
    Public Sub APeriodEndingBeforeItStartsOrABadDateIsRefused()
        Seed()
        AccountForms.AccLastReport = Nothing
        Using f As New ReportPrintForm(), boxes As New MessageBoxes()
            f.Show()
            f.TxtTuNgay.Text = "31/03/2026" : f.TxtDenNgay.Text = "01/03/2026"
            f.CmdIn.PerformClick()
            f.TxtDenNgay.Text = "2026-03-31"
            f.CmdIn.PerformClick()
            Assert.Equal({"Từ ngày phải trước đến ngày", "Ngày phải ghi dạng dd/MM/yyyy"}, boxes.Texts)
        End Using
        Assert.Null(AccountForms.AccLastReport)
    End Sub
    <Fact>
    Public Sub BookForADateRangeCrossesTheMonthsAndAnEmptyRangeGivesOnlyTheTotal()
        Dim f As New Accounting.DateRangePrintForm()
        Dim t = Print(f, f.OkButton, f.FromDateEdit, "15/02/2026", f.ToDateEdit, "10/03/2026")
        Assert.Equal({"HD0001", "PT0002", ""}, Col(t, "so_ct"))
        Dim g As New Accounting.DateRangePrintForm()
        Assert.Equal({0D}, Amounts(Print(g, g.OkButton, g.FromDateEdit, "01/01/2026", g.ToDateEdit, "31/01/2026"), "so_tien"))
    End Sub

    <Fact>
    Public Sub VoucherListOfSeveralMonthsForAProjectGoesToItsWorkbook()
        Dim folder = NewExcelFolder()
        Dim f As New Accounting.MonthlyVoucherPrintForm()
        Print(f, f.OkButton, f.PrintMultipleMonthsCheck, True, f.FromMonthEdit, 1, f.ToMonthEdit, 2, f.ProjectCheck, True, f.PrintAllProjectGroupsCheck, False, f.ProjectGroupLookUp, "VV1", f.TemplateOptions, 1)
        Dim text = WorkbookText(IO.Path.Combine(folder, "Bang_ke_chung_tu.xls"))
        Assert.Contains("HD0001", text)
        Assert.Contains("HD0003", text)
        Assert.DoesNotContain("PC0004", text)
    End Sub
    <Fact>
    Public Sub BilingualBookCaptionsInBothLanguagesWithALinePerAccount()
        Dim f As New LanguagePrintForm()
        Dim t = Print(f, f.PrintButton, f.LanguageRadio, 2, f.PrintStyleGroup, 1)
        Assert.Equal("SỔ NHẬT KÝ CHUNG / GENERAL JOURNAL", Title())
        Assert.Equal({"111", "131", "1311", "511", "642", "111", "511", "911", ""}, Col(t, "Tk"))
    End Sub

    <Fact>
    Public Sub BookByTemplateInBlackAndWhiteTakesTheForeignCurrency()
        Dim f As New SimplePrintForm()
        Dim t = Print(f, f.PrintButton, f.ColorChoice, 1, f.CurrencyChoice, 1)
        Assert.Equal({120D, 40D, 16D, 240D, 416D}, Amounts(t, "so_tien"))
        Assert.Equal(Drawing.Color.Black, CType(AccountForms.AccLastReport.Bands(0), DevExpress.XtraReports.UI.Band).Controls(0).ForeColor)
    End Sub
    <Fact>
    Public Sub BookByOptionsShowsTheAccountsLedgerWithItsSubAccountsAndOpeningBalance()
        Dim f As New PrintOptionsForm()
        Dim t = Print(f, f.PrintButton, f.AccountLookUp, "131")
        Assert.Equal({"", "PT0002", "HD0003", ""}, Col(t, "so_ct"))
        Assert.Equal({5000000D, 2000000D, 3000000D, 3000000D}, Amounts(t, "Du"))
    End Sub

    <Fact>
    Public Sub AccountDetailByRangeTotalsEachAccountOfTheRange()
        Dim f As New PrintOptionsForm2()
        Dim t = Print(f, f.PrintButton, f.AccountCodeEdit, "13", f.PrintStyleGroup, 1)
        Assert.Equal({"131", "1311", ""}, Col(t, "Ma"))
        Assert.Equal({2000000D, 1000000D, 3000000D}, Amounts(t, "Dn_cuoi"))
    End Sub

    <Fact>
    Public Sub BookByColourAndLanguageTakesTheColumnsCheckedAndTheAccountAlone()
        Dim f As New PrintOptionsForm3()
        Dim t = Print(f, f.PrintButton, f.AccountLookUp, "131", f.ChildAccountCheck, False, f.DocumentTypeCheck, True, f.LanguageGroup, 1)
        Assert.Equal({"", "PT0002", ""}, Col(t, "so_ct"))
        Assert.Equal("ACCOUNT LEDGER 131", Title())
        Assert.Contains(CType(AccountForms.AccLastReport.Bands(1), DevExpress.XtraReports.UI.Band).Controls, Function(c) c.Text = "Type")
    End Sub

    <Fact>
    Public Sub BookByAccountCodeTotalsByOffsetAccount()
        Dim f As New PrintOptionsForm4()
        Dim t = Print(f, f.PrintButton, f.AccountCodeLookup, "511", f.TemplateOptions, 1)
        Assert.Equal({"131", "1311", "911", ""}, Col(t, "Ma"))
        Assert.Equal({0D, 0D, 6000000D, 6000000D}, Amounts(t, "Ps_no"))
    End Sub

    <Fact>
    Public Sub ABookOfAnAccountWithNoAccountChosenIsRefused()
        Seed()
        AccountForms.AccLastReport = Nothing
        Using f As New PrintOptionsForm4(), boxes As New MessageBoxes()
            f.Show()
            f.PrintButton.PerformClick()
            Assert.Equal({"Chưa chọn tài khoản"}, boxes.Texts)
        End Using
        Assert.Null(AccountForms.AccLastReport)
    End Sub
    <Fact>
    Public Sub SelfSpendingLimitBookKeepsTheAccountsVouchersOfTheNumberGiven()
        Dim f As New VoucherPrintForm()
        Dim t = Print(f, f.PrintButton, f.CategoryLookUp, "111", f.VoucherNumberEdit, "PC")
        Assert.Equal({"PC0004", ""}, Col(t, "so_ct"))
        Assert.Equal({-400000D, -400000D}, Amounts(t, "Du"))
    End Sub

    <Fact>
    Public Sub GeneralLedgerGoesToItsWorkbookWithEachAccountsBalances()
        Dim folder = NewExcelFolder()
        Dim f As New LedgerExportForm()
        Print(f, f.PrintButton)
        Dim text = WorkbookText(IO.Path.Combine(folder, "So_cai.xls"))
        Assert.Contains("|111|Tiền mặt|0|0|3000000|400000|2600000|0|131|Phải thu của khách hàng|5000000|0|0|3000000|2000000|0|", text)
        Assert.EndsWith("|Cộng|5000000|5000000|10400000|10400000|6000000|6000000", text)
    End Sub

    ''' <summary>Sales on two days of December 2026, a receipt, a cost, two closing transfers (KC), a KC in November and one a year earlier.</summary>
    Private Shared Sub December()
        TestDatabase.Create("book")
        G.Von_bang_ngay = #12/31/2026#
        Voucher("HD0101", #12/10/2026#, "131", "511", 1000000, "KH01", Nothing, Nothing)
        Voucher("HD0102", #12/10/2026#, "131", "511", 500000, "KH02", Nothing, Nothing)
        Voucher("PT0103", #12/11/2026#, "111", "131", 700000, Nothing, Nothing, Nothing)
        Voucher("PC0104", #12/15/2026#, "621", "111", 200000, Nothing, Nothing, Nothing)
        Voucher("KC0105", #12/31/2026#, "511", "911", 1500000, Nothing, Nothing, Nothing)
        Voucher("KC0106", #12/31/2026#, "154", "621", 200000, Nothing, Nothing, Nothing)
        Voucher("KC0001", #11/30/2026#, "511", "911", 900000, Nothing, Nothing, Nothing)
        Voucher("KC0098", #12/31/2025#, "511", "911", 300000, Nothing, Nothing, Nothing)
        TestDatabase.Exec("INSERT INTO dmtk (Tk, Ten_tk) SELECT tk_no, tk_no FROM Ct UNION SELECT tk_co, tk_co FROM Ct")
    End Sub

    <Fact>
    Public Sub DailyJournalTotalsEachDayAndAccountPairOrListsEachLineBetweenTheNumbersTyped()
        December()
        Dim f As New Tonghop_ngay()
        Dim t = RunReport(f, f.Cmd_In)
        Assert.Equal({"10/12/2026", "11/12/2026", "15/12/2026", "31/12/2026", "31/12/2026", ""}, Col(t, "ngay_ct_s"))
        Assert.Equal({"131", "111", "621", "511", "154", ""}, Col(t, "tk_no"))
        Assert.Equal({1500000D, 700000D, 200000D, 1500000D, 200000D, 4100000D}, Amounts(t, "so_tien"))
        f = New Tonghop_ngay()
        Assert.Equal({"HD0101", "HD0102", "PT0103", "PC0104", "KC0105", "KC0106", ""}, Col(RunReport(f, f.Cmd_In, f.OptChonIn, 1), "so_ct"))
        f = New Tonghop_ngay()
        Assert.Equal({"HD0102", "KC0105", ""}, Col(RunReport(f, f.Cmd_In, f.OptChonIn, 1, f.Txt_TuSo, "HD0102", f.Txt_DenSo, "KC0105"), "so_ct"))
        f = New Tonghop_ngay()
        Assert.Null(RunReport(f, f.Cmd_In, f.txt_tu_ngay, "x"))
        Assert.Single(Refusals)
    End Sub

    <Fact>
    Public Sub ClosingTransferBookHoldsTheKcVouchersOrAllFromJanuaryOrAYearBackInTheLanguageAndTemplateChosen()
        December()
        Dim k As New Ket_Chuyen()
        Assert.Equal({"KC0105", "KC0106", ""}, Col(RunReport(k, k.Cmd_In), "so_ct"))
        k = New Ket_Chuyen()
        Assert.Equal(7, RunReport(k, k.Cmd_In, k.OptInTatCT, True).Rows.Count)
        k = New Ket_Chuyen()
        Assert.Equal({"KC0001", "KC0105", "KC0106", ""}, Col(RunReport(k, k.Cmd_In, k.opt_InLuyKe, True), "so_ct"))
        k = New Ket_Chuyen()
        Assert.Equal({"KC0098", ""}, Col(RunReport(k, k.Cmd_In, k.Opt_InPSNamTruoc, True), "so_ct"))
        k = New Ket_Chuyen()
        Assert.Equal({"511", "911", "154", "621", ""}, Col(RunReport(k, k.Cmd_In, k.OptNgonNgu, 1, k.OptMau_In, 1), "Tk"))
        Assert.Equal("CLOSING TRANSFER BOOK", Title())
    End Sub

    <Fact>
    Public Sub LedgerBuilderBuildsTheBookOfEachTemplateAndAnAccountNarrowsIt()
        December()
        Dim book = Function(template As Integer, tk As String) As DataTable
                       Dim f As New frmLapSoKeToan()
                       Return RunReport(f, f.CmdOK, f.Opt_chon_mau_in, template, f.CheckEdit_Matk, tk = "", f.Txt_Matk, tk, f.txt_dstk_chiphi, "621;")
                   End Function
        Assert.Equal({"HD0101", "HD0102", "PT0103", "PC0104", "KC0105", "KC0106", ""}, Col(book(0, ""), "so_ct"))
        Assert.Equal({"HD0101", "HD0102", "PT0103", ""}, Col(book(0, "131"), "so_ct"))
        Assert.Equal({"HD0101", "HD0102", ""}, Col(book(1, ""), "so_ct"))
        Dim byAccount = book(2, "")
        Assert.Equal({"111", "111", "111", "131", "131", "131", "131", "154", "154", "511", "511", "511", "511", "621", "621", "621", "911", "911", ""}, Col(byAccount, "Tk"))
        Assert.Equal({0D, 700000D, 500000D, 0D, 1000000D, 1500000D, 800000D, 0D, 200000D, 1200000D, 200000D, -300000D, 1200000D}, Amounts(byAccount, "Du").Take(13))
        Dim t = book(3, "131")
        Assert.Equal({"", "HD0101", "HD0102", "PT0103", ""}, Col(t, "so_ct"))
        Assert.Equal({0D, 1000000D, 1500000D, 800000D, 800000D}, Amounts(t, "Du"))
        Assert.Equal({"131", ""}, Col(book(4, "131"), "Ma"))
        Assert.Equal(7, book(4, "").Rows.Count)
        Assert.Equal({"", "PC0104", "KC0106", ""}, Col(book(5, ""), "so_ct"))
        t = book(6, "511")
        Assert.Equal({"511", "511", "511", "511", ""}, Col(t, "Tk"))
        Assert.Equal({1200000D, 200000D, -300000D, 1200000D, 1200000D}, Amounts(t, "Du"))
    End Sub
End Class
