Imports App
Imports App.Tests.AccountFormsTests

''' <summary>The book forms' options, on the account forms' vouchers with a second line of HD0002, a transfer of 500,000 from KH01 to KH02 on 131 and KH02's prepayment.</summary>
Public Class BookOptionsTests
    Private Shared Sub Seed()
        AccountFormsTests.Seed()
        For Each l In {"HD0002|05/03/2026|131|KH01|3331||200000", "BT0006|20/03/2026|131|KH02|131|KH01|500000", "PT0007|25/03/2026|111||131|KH02|600000"}
            Dim s = l.Split("|"c)
            TestDatabase.Exec("INSERT INTO Ct (ma_ct, so_ct, ngay_ct, dien_giai, tk_no, ma_dtpn_no, tk_co, ma_dtpn_co, so_tien) VALUES (LEFT(@p0, 2), @p0, @p1, @p0, @p2, @p3, @p4, @p5, @p6)",
                              s(0), Date.ParseExact(s(1), "dd/MM/yyyy", Nothing), s(2), If(s(3) = "", Nothing, s(3)), s(4), If(s(5) = "", Nothing, s(5)), CDec(s(6)))
        Next
    End Sub

    Private Shared Function Run(f As Form, button As Control, ParamArray sets() As Object) As DataTable
        Seed()
        Return RunReport(f, button, sets)
    End Function

    <Fact>
    Public Sub GeneralJournalLeavesOutALineOnOneAccountBothSidesUnlessAsked()
        Dim f As New ReportPrintForm(), g As New ReportPrintForm(), h As New ReportPrintForm()
        Assert.Equal({"HD0002", "HD0002", "PT0003", "HD0004", "PN0005", "PT0007", ""}, Col(Run(f, f.CmdIn), "so_ct"))
        Assert.DoesNotContain("BT0006", Col(Run(g, g.CmdIn, g.OptMauIn, 1), "so_ct"))
        Assert.Contains("BT0006", Col(Run(h, h.CmdIn, h.OptXuLyKhongBuTru, True), "so_ct"))
    End Sub

    <Fact>
    Public Sub GeneralLedgerKeepsThePartnersSidesApartOrMergesTheSubAccounts()
        Dim f As New LedgerExportForm(), g As New LedgerExportForm()
        Dim folder = NewExcelFolder()
        Run(f, f.PrintButton, f.NoOffsetCheck, True)
        Dim text = WorkbookText(IO.Path.Combine(folder, "So_cai.xls"))
        Assert.Contains("|131|Phải thu của khách hàng|5000000|0|2700000|4100000|3700000|100000|1311|Phải thu ngắn hạn|0|0|1000000|0|1000000|0|", text)
        folder = NewExcelFolder()
        Run(g, g.PrintButton, g.MergeBravaliaCheck, True)
        text = WorkbookText(IO.Path.Combine(folder, "So_cai.xls"))
        Assert.Contains("|131|Phải thu của khách hàng|5000000|0|3700000|4100000|4600000|0|152|", text)
    End Sub

    <Fact>
    Public Sub DebtBalancesKeepTheLotChosenFromTheLots()
        Seed()
        TestDatabase.Exec("UPDATE Ct SET so_lo = 'L1' WHERE so_ct = 'HD0004'")
        TestDatabase.Exec("INSERT INTO ktdmlo (Madm, Solo) VALUES ('VT01', 'L1'), ('VT01', 'L2')")
        NewExcelFolder()
        Dim f As New LedgerExportForm2()
        f.Show()
        FormTestSupport.Raise(f.LotLookup, "OnEnter", EventArgs.Empty)
        Assert.Equal({"L1", "L2"}, Col(CType(f.LotLookup.Properties.DataSource, DataTable), "Solo"))
        RunReport(f, f.OkButton, f.Txt_MATK, "131", f.LotLookup, "L1")
        Dim t = CType(f.BalanceGrid.DataSource, DataTable)
        Assert.Equal({"KH02", ""}, Col(t, "Ma"))
        Assert.Equal({1000000D, 1000000D}, Amounts(t, "Dn_cuoi"))
    End Sub

    <Fact>
    Public Sub NotesListThePartnersChosenWithTheirSubAccountsNamesSubtotalsAndCreditPartners()
        Dim f As New ReportPrintForm3()
        Assert.Equal({"KH01 / 131", "KH02 / 131", "KH02 / 1311", ""}, Col(Run(f, f.CmdIn, f.TxtMatk, "131", f.OptMau_In, 1, f.OptGopTuTkcon, False), "Ma"))
        Dim g As New ReportPrintForm3()
        RunReport(g, g.CmdChonDsDtpn, g.TxtDsDtpnIn, "KH01", g.TxtMadtpn, "KH02")
        Assert.Equal("KH01,KH02", g.TxtDsDtpnIn.Text)
        Dim h As New ReportPrintForm3()
        Dim t = RunReport(h, h.CmdIn, h.TxtMatk, "131", h.OptInNhieu, 1, h.TxtDsDtpnIn, "KH01,KH02", h.Opt_In_DTPNCO, True, h.OptThayDiengiaiByTendm, True, h.OptSubtotalSoct, True)
        Assert.Equal({"HD0002", "HD0002", "", "PT0003", "", "BT0006", "", "HD0004", "", "BT0006", "", "PT0007", "", ""}, Col(t, "so_ct"))
        Assert.Equal({"Công ty A", "Công ty A", "Cộng HD0002", "Công ty A", "Cộng PT0003", "Công ty A", "Cộng BT0006", "Công ty B", "Cộng HD0004", "Công ty B", "Cộng BT0006", "Công ty B", "Cộng PT0007", "Cộng phát sinh"}, Col(t, "dien_giai"))
        Assert.Equal({"", "", "", "KH01", "", "KH01", "", "", "", "KH01", "", "KH02", "", ""}, Col(t, "ma_dtpn_co"))
        Assert.Equal({2200000D, 0D, 0D, 1000000D, 500000D, 0D, 3700000D}, Amounts(t, "Ps_no").Where(Function(x, i) Col(t, "so_ct")(i) = ""))
    End Sub
End Class
