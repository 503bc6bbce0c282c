Imports App
Imports App.Tests.AccountFormsTests

''' <summary>The debt books on the account forms' data: vouchers of February and March 2026 on 131, 1311 and 331.</summary>
Public Class DebtBookTests
    ''' <summary>Shows the form as the menu does, sets its fields and clicks as asked, and gives the rows of the report shown (its preview closed).</summary>
    Private Shared Function Shown(Of T As Form)(f As T, act As Action(Of T)) As DataTable
        AccountFormsTests.Seed()
        AccountForms.AccLastReport = Nothing
        Using f
            f.Show()
            act(f)
        End Using
        For Each p In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Text = "Xem trước").ToList()
            p.Close()
        Next
        Return CType(AccountForms.AccLastReport.DataSource, DataTable)
    End Function

    <Fact>
    Public Sub DetailBookGoesPartnerByPartnerEachAfterItsOwnOpeningBalance()
        Dim f As New ReportPrintForm11()
        Dim t = Print(f, f.PrintButton, f.AccountLookup, "131", f.PrintStyleRadio, 1)
        Assert.Equal({"", "HD0002", "PT0003", "", "HD0004", ""}, Col(t, "so_ct"))
        Assert.Equal({"KH01", "KH01", "KH01", "KH02", "KH02", ""}, Col(t, "Ma_dtpn"))
        Assert.Equal({5000000D, 7000000D, 4000000D, 0D, 1000000D, 5000000D}, Amounts(t, "Du"))
    End Sub

    <Fact>
    Public Sub DetailBookRefusesADateThatDoesNotReadAndAnEndBeforeTheStart()
        AccountFormsTests.Seed()
        Dim f As New ReportPrintForm11()
        Assert.Null(RunReport(f, f.PrintButton, f.AccountLookup, "131", f.FromDateEdit, "01/13/2026"))
        Assert.Equal({"Ngày phải ghi dạng dd/MM/yyyy"}, Refusals)
        Dim g As New ReportPrintForm11()
        Assert.Null(RunReport(g, g.PrintButton, g.AccountLookup, "131", g.FromDateEdit, "31/12/2026", g.ToDateEdit, "01/12/2026"))
        Assert.Equal({"Từ ngày phải trước đến ngày"}, Refusals)
    End Sub

    <Fact>
    Public Sub SummaryNetsEachPartnersAccountsOfTheList()
        Dim f As New ReportPrintForm12()
        Dim t = Print(f, f.PrintButton, f.PrintByListCheck, True, f.AccountListEdit, "131,331")
        Assert.Equal({"KH01", "KH02", ""}, Col(t, "Ma"))
        Assert.Equal({4000000D, 0D, 4000000D}, Amounts(t, "Dn_cuoi"))
        Assert.Equal({0D, 3000000D, 3000000D}, Amounts(t, "Dc_cuoi"))
    End Sub

    <Fact>
    Public Sub CustomerDetailTakesEveryDebtAccountOfTheCustomer()
        Dim f As New CustomerReportForm()
        Dim t = Print(f, f.PrintButton, f.PrintAllAccountsCheck, True, f.CustomerCodeLookup, "KH02", f.PrintTemplateRadio, 1)
        Assert.Equal({"", "HD0004", "PN0005", ""}, Col(t, "so_ct"))
        Assert.Equal({"", "1311", "331", ""}, Col(t, "Tk"))
        Assert.Equal(-3000000D, Amounts(t, "Du").Last())
    End Sub

    <Fact>
    Public Sub SummaryGoesByGroupOrAccountWithTheirTotalsLeavingOutPartnersWithNothing()
        Dim byGroup As String() = Nothing, t As DataTable
        Using New MessageBoxes()
            t = Shown(New ReportPrintForm12(), Sub(f)
                                                       TestDatabase.Exec("INSERT INTO Ct (ma_ct, so_ct, ngay_ct, tk_no, ma_dtpn_no, tk_co, ma_dtpn_co, so_tien) VALUES ('PK', 'PK0000', @p0, '331', 'KH01', '331', 'KH01', 500000)", #1/10/2026#)
                                                       f.ListAccountsButton.PerformClick() : f.TotalByGroupCheck.Checked = True
                                                       f.PrintButton.PerformClick()
                                                       byGroup = Col(CType(AccountForms.AccLastReport.DataSource, DataTable), "Ma")
                                                       f.TotalByGroupCheck.Checked = False : f.TotalByAccountCheck.Checked = True : f.PrintQuantityCheck.Checked = True
                                                       f.PrintButton.PerformClick()
                                                   End Sub)
        End Using
        Assert.Equal({"N1", "N1 / KH01", "N2", "N2 / KH02", ""}, byGroup)
        Assert.Equal({"131", "131 / KH01", "1311", "1311 / KH02", "331", "331 / KH02", ""}, Col(t, "Ma"))
        Assert.Equal({0D, 0D, 0D, 0D, 4000000D, 4000000D, 4000000D}, Amounts(t, "Dc_cuoi"))
        Assert.Contains(CType(AccountForms.AccLastReport.Bands(1), DevExpress.XtraReports.UI.Band).Controls, Function(c) c.Text = "SL có")
    End Sub

    <Fact>
    Public Sub CustomerSummaryTakesTheAccountsChosenPerAccountUnlessNetted()
        Dim t = Shown(New CustomerReportForm(), Sub(f)
                                                    f.InterestByAccountCheck.Checked = True : f.AccountListText.Text = "131" : f.Opt_XuLyBuTruKH.Checked = False
                                                    WhenShown(Of AccountLookupForm)(Sub(d)
                                                                                        d.AccountCodeLookup.EditValue = "331"
                                                                                        d.PrintButton.PerformClick()
                                                                                    End Sub)
                                                    f.SelectAccountsButton.PerformClick()
                                                    f.PrintButton.PerformClick()
                                                End Sub)
        Assert.Equal({"KH01 / 131", "KH02 / 1311", "KH02 / 331", ""}, Col(t, "Ma"))
        Assert.Equal({4000000D, 1000000D, 0D, 5000000D}, Amounts(t, "Dn_cuoi"))
    End Sub

    <Fact>
    Public Sub ReconciliationListsTheLedgersAccounts()
        AccountFormsTests.Seed()
        Using f As New ReportPrintForm10(), boxes As New MessageBoxes()
            f.Show()
            f.CmdListTk.PerformClick()
            Assert.Equal({"111,131,1311,152,331,511"}, boxes.Texts)
        End Using
    End Sub

    <Fact>
    Public Sub OpeningBalancesOfTheNextMonthAreWrittenPerPartner()
        AccountFormsTests.Seed()
        Using f As New OpeningBalanceForm()
            f.Show()
            f.AccountCodeLookup.EditValue = "131"
            f.ProcessBalanceButton.PerformClick()
            f.TabControl.SelectedTabPage = f.SecondTabPage : f.Cmd_LuuToTable.PerformClick()
        End Using
        Assert.Equal(2, CInt(TestDatabase.Scalar("SELECT COUNT(*) FROM So_du_dtpn WHERE Ngay = @p0 AND Tk = '131'", #4/1/2026#)))
        Using f As New OpeningBalanceForm()
            f.Show()
            f.AccountCodeLookup.EditValue = "131"
            f.LoadGridButton.PerformClick()
            Dim t = CType(f.Grid.DataSource, DataTable)
            Assert.Equal({"KH01", "KH02"}, Col(t, "Ma_dtpn"))
            Assert.Equal({4000000D, 1000000D}, Amounts(t, "Du_no"))
        End Using
    End Sub

    <Fact>
    Public Sub ReconciliationSetsTheMaterialsBoughtAgainstTheGoodsSold()
        Dim f As New ReportPrintForm10()
        Dim t = Print(f, f.CmdIn, f.TxtTknoTp, "131", f.TxtTkcoNl, "331")
        Assert.Equal({"", "HD0002", "HD0004", "", "", "PN0005", "", ""}, Col(t, "so_ct"))
        Assert.Equal({0D, 2000000D, 1000000D, 3000000D, 0D, 4000000D, 4000000D, -1000000D}, Amounts(t, "so_tien"))
    End Sub

    <Fact>
    Public Sub ContractSummaryGivesEachContractsBalances()
        Dim t = Shown(New ReportPrintForm6(), Sub(f)
                                                  f.ComboAccount.Value = "131"
                                                  f.ButtonPrint.PerformClick()
                                              End Sub)
        Assert.Equal({"HD-01", ""}, Col(t, "Ma"))
        Assert.Equal({2000000D, 2000000D}, Amounts(t, "Dn_cuoi"))
    End Sub

    <Fact>
    Public Sub ForeignCurrencyBookShowsTheOriginalCurrencyBesideVnd()
        Dim f As New ReportPrintForm7()
        Dim t = Shown(f, Sub(x)
                             TestDatabase.Exec("INSERT INTO Ct (ma_ct, so_ct, ngay_ct, tk_no, ma_dtpn_no, tk_co, so_tien, tien_nt) VALUES ('HD', 'HD0006', @p0, '131', 'KH01', '511', 2500000, 100)", #3/20/2026#)
                             x.AccountLookup.EditValue = "131" : x.PartnerLookup.EditValue = "KH01"
                             x.PrintButton.PerformClick()
                         End Sub)
        Assert.Equal({"", "HD0002", "PT0003", "HD0006", ""}, Col(t, "so_ct"))
        Assert.Equal({0D, 0D, 0D, 100D, 100D}, Amounts(t, "Du"))
        Assert.Equal({5000000D, 7000000D, 4000000D, 6500000D, 6500000D}, Amounts(t, "Du_vnd"))
    End Sub

    <Fact>
    Public Sub MonthlyDebtsGiveEachPartnersBalanceAtEachMonthsEnd()
        Dim t = Shown(New ReportPrintForm13(), Sub(f)
                                                   f.AccountCombo.Value = "131" : f.MonthTypeOptions.CheckedIndex = 1 : f.FromMonthCombo.SelectedIndex = 1
                                                   f.PrintButton.PerformClick()
                                               End Sub)
        Assert.Equal({"KH01", "KH02", ""}, Col(t, "Ma"))
        Assert.Equal({5000000D, 0D, 5000000D}, Amounts(t, "T02"))
        Assert.Equal({4000000D, 1000000D, 5000000D}, Amounts(t, "T03"))
    End Sub

    <Fact>
    Public Sub DebtListGoesGroupByGroupWithTheirTotals()
        Dim f As New ReportPrintForm14()
        Dim t = Print(f, f.PrintButton, f.AllAccountsCheck, True)
        Assert.Equal({"N1", "N1", "N2", "N2", ""}, Col(t, "Nhom"))
        Assert.Equal({"KH01", "", "KH02", "", ""}, Col(t, "Ma"))
        Assert.Equal({4000000D, 4000000D, 0D, 0D, 4000000D}, Amounts(t, "Dn_cuoi"))
        Assert.Equal({0D, 0D, 3000000D, 3000000D, 3000000D}, Amounts(t, "Dc_cuoi"))
    End Sub

    <Fact>
    Public Sub BookWithoutAccountIsRefused()
        AccountFormsTests.Seed()
        AccountForms.AccLastReport = Nothing
        Using f As New ReportPrintForm10(), boxes As New MessageBoxes()
            f.Show()
            f.TxtMadtpnNoTp.EditValue = "KH01"
            f.CmdIn.PerformClick()
            Assert.Equal({"Chưa chọn tài khoản."}, boxes.Texts)
        End Using
        Assert.Null(AccountForms.AccLastReport)
    End Sub
End Class
