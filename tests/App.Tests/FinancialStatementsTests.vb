Imports App
Imports App.Tests.AccountFormsTests

''' <summary>The financial statements' forms, on the vouchers of February and March 2026: capital and a credit sale in February; in March a cash sale with its VAT, its cost, an expense paid in cash and a customer's payment to the bank.</summary>
Public Class FinancialStatementsTests
    Private Shared Sub Seed()
        TestDatabase.Create("fs")
        G.Von_bang_ngay = #3/31/2026#
        For Each a In {"111", "112", "131", "156", "3331", "411", "511", "632", "642"}
            TestDatabase.Exec("INSERT INTO dmtk (Tk, Ten_tk) VALUES (@p0, @p0)", a)
        Next
        TestDatabase.Exec("INSERT INTO dmdtpn (Ma_dtpn, Ten_dtpn, Ma_nhom) VALUES ('KH01', N'Công ty A', 'N1'), ('KH02', N'Công ty B', 'N2')")
        Line("PT0001", #2/1/2026#, "111", "411", 300000)
        Line("HD0002", #2/10/2026#, "131", "511", 500000, "KH01")
        Line("PT0003", #3/2/2026#, "111", "511", 1000000)
        Line("PT0003", #3/2/2026#, "111", "3331", 100000)
        Line("PX0004", #3/5/2026#, "632", "156", 600000)
        Line("PC0005", #3/10/2026#, "642", "111", 200000)
        Line("BC0006", #3/15/2026#, "112", "131", 500000, Nothing, "KH01")
    End Sub

    Private Shared Sub Line(soCt As String, ngay As Date, tkNo As String, tkCo As String, amount As Decimal, Optional dtNo As String = Nothing, Optional dtCo As String = Nothing)
        TestDatabase.Exec("INSERT INTO Ct (ma_ct, so_ct, ngay_ct, dien_giai, tk_no, tk_co, so_tien, ma_dtpn_no, ma_dtpn_co) VALUES (LEFT(@p0, 2), @p0, @p1, @p0, @p2, @p3, @p4, @p5, @p6)",
                          soCt, ngay, tkNo, tkCo, amount, dtNo, dtCo)
    End Sub

    ''' <summary>The messages of the last Run.</summary>
    ''' <summary>Seeds, shows the form as the menu does, sets its fields (field, value, ...), clicks the button and gives the rows of the report shown (Nothing for none).</summary>
    Friend Shared Function Run(f As Form, button As Control, ParamArray sets() As Object) As DataTable
        Seed()
        Return RunReport(f, button, sets)
    End Function

    <Fact>
    Public Sub IncomeStatementComputesProfitFromTheTurnover()
        Dim f As New PeriodOptionsForm()
        Dim t = Run(f, f.OkButton, f.MonthCombo, 2, f.VatCheck, True)
        Assert.Equal({"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12"}, Col(t, "Ma"))
        Assert.Equal({1000000D, 600000D, 400000D, 0D, 0D, 0D, 200000D, 200000D, 0D, 0D, 200000D, 100000D}, Amounts(t, "So_tien"))
    End Sub

    <Fact>
    Public Sub CashFlowGoesByCounterAccountBetweenOpeningAndClosingCash()
        Dim f As New LedgerRangeDialog()
        Dim t = Run(f, f.OkButton, f.MonthComboBox, 2)
        Assert.Equal({"", "131", "3331", "511", "642", "", ""}, Col(t, "Ma"))
        Assert.Equal({300000D, 500000D, 100000D, 1000000D, 0D, 1600000D, 1700000D}, Amounts(t, "Ps_no"))
        Assert.Equal(200000D, Amounts(t, "Ps_co")(4))
    End Sub

    <Fact>
    Public Sub TrialBalanceGoesAccountByAccount()
        Dim f As New ReportPrintForm4()
        Dim t = Run(f, f.PrintButton, f.MonthComboBox, 2)
        Assert.Equal({"111", "112", "131", "156", "3331", "411", "511", "632", "642", ""}, Col(t, "Ma"))
        Dim r = t.Rows(0)
        Assert.Equal({300000D, 1100000D, 200000D, 1200000D}, {CDec(r("Dn_dau")), CDec(r("Ps_no")), CDec(r("Ps_co")), CDec(r("Dn_cuoi"))})
        Dim total = t.Rows(t.Rows.Count - 1)
        Assert.Equal(CDec(total("Dn_cuoi")), CDec(total("Dc_cuoi")))
    End Sub

    <Fact>
    Public Sub TrialBalanceOfOneAccountRefusesWithoutAnAccount()
        Dim f As New ReportPrintForm4()
        Assert.Null(Run(f, f.PrintButton, f.SingleOrMultiOptions, 0))
        Assert.Equal({"Chưa chọn tài khoản"}, Refusals)
    End Sub
    <Fact>
    Public Sub LedgerCheckFindsKeptBalancesThatTheVouchersNoLongerGiveAndAccountsOutOfTheChart()
        Dim f As New LedgerCheckForm()
        Run(f, f.ProcessButton, f.MonthCombo, 2)
        Assert.Equal(1200000D, CDec(TestDatabase.Scalar("SELECT Du_no FROM So_du_tk WHERE Ngay = @p0 AND Tk = '111'", #3/31/2026#)))
        Line("PC0007", #3/20/2026#, "999", "111", 50000)
        Dim g As New LedgerCheckForm()
        Dim t = RunReport(g, g.Cmd_KiemTra, g.MonthCombo, 2)
        Assert.Equal({"111", "999", "999"}, Col(t, "Tk"))
        Assert.Equal({"", "", "PC0007"}, Col(t, "So_ct"))
        Assert.Equal({1150000D, 50000D, 50000D}, Amounts(t, "So_tinh"))
    End Sub

    <Fact>
    Public Sub PartnerGroupShowsTheGroupsPartnersBalancesInTheGrid()
        Dim f As New PeriodSelectForm()
        Run(f, f.Cmd_OK, f.Cbo_Madtpn1, "N1")
        Dim t = CType(f.Grid_ktdtpn.DataSource, DataTable)
        Assert.Equal({"KH01", ""}, Col(t, "Ma"))
        Assert.Equal({500000D, 500000D}, Amounts(t, "Ps_no"))
        Assert.Equal({500000D, 500000D}, Amounts(t, "Ps_co"))
    End Sub
    <Fact>
    Public Sub MergedReportMergesSubAccountsIntoTheirLevelOneAccount()
        Dim f As New MergeReportForm()
        Dim t = Run(f, f.OkButton, f.MonthComboBox, 2)
        Assert.Equal({"111", "112", "131", "156", "333", "411", "511", "632", "642", ""}, Col(t, "Ma"))
        Assert.Equal(100000D, Amounts(t, "Dc_cuoi")(4))
    End Sub

    <Fact>
    Public Sub LedgerWindowPagesTheBookChosenAndSavesTheLineEdited()
        Seed()
        Using boxes As New MessageBoxes(), f As New LedgerForm()
            f.Show()
            f.MonthTextBox.Text = "3" : f.RowCountTextBox.Text = "2"
            f.SummaryItem01.PerformClick()
            Assert.Equal("3", f.PageCountTextBox.Text)
            f.NextPageButton.PerformClick()
            Dim g = f.LedgerGridControl
            Assert.Equal({"PX0004", "PC0005"}, Col(g.DataSource, "so_ct"))
            g.CurrentCell = g.Rows(0).Cells("dien_giai") : g.BeginEdit(True) : g.EditingControl.Text = "Giá vốn hàng bán"
            g.CurrentCell = g.Rows(1).Cells("dien_giai")
            Assert.Equal("Giá vốn hàng bán", TestDatabase.Scalar("SELECT dien_giai FROM Ct WHERE so_ct = 'PX0004'"))
            f.LastPageButton.PerformClick()
            Assert.Equal({"BC0006"}, Col(g.DataSource, "so_ct"))
            Assert.Equal("5", f.CurrentRowTextBox.Text)
        End Using
    End Sub

    <Fact>
    Public Sub LedgerWindowRefusesAnAccountOutOfTheChartAndABookWorkedOut()
        Seed()
        Using boxes As New MessageBoxes(), f As New LedgerForm()
            f.Show()
            f.MonthTextBox.Text = "3"
            f.SummaryItem01.PerformClick()
            Dim g = f.LedgerGridControl
            g.CurrentCell = g.Rows(0).Cells("tk_co") : g.BeginEdit(True) : g.EditingControl.Text = "999"
            g.CurrentCell = g.Rows(1).Cells("tk_co")
            Assert.Equal("511", TestDatabase.Scalar("SELECT tk_co FROM Ct WHERE Id = 3"))
            f.SummaryItem03.PerformClick()
            Assert.Equal("Cộng", Col(g.DataSource, "Ten").Last())
            g.CurrentCell = g.Rows(0).Cells("Ten")
            Assert.False(g.BeginEdit(True))
            Assert.Equal({"Tài khoản '999' không có trong danh mục.", "Sổ này tính từ chứng từ, không sửa ở đây được."}, boxes.Texts)
        End Using
    End Sub

    <Fact>
    Public Sub PagedLedgerWindowCarriesEachPagesTotalToTheNext()
        Seed()
        Using f As New LedgerForm2()
            f.Show() : Application.DoEvents()
            Assert.Equal({1000000D, 100000D, 600000D, 200000D, 500000D, 2400000D}, Amounts(f.BravaliaGridControl.DataSource, "so_tien"))
            f.RowCountEdit.Text = "2" : PressKey(f, Keys.Enter)
            f.BravaliaGridView.FocusedRowHandle = 2 : PressKey(f, Keys.PageDown) : PressKey(f.BravaliaGridControl, Keys.PageDown)
            Assert.Equal({1100000D, 600000D, 200000D, 1900000D}, Amounts(f.BravaliaGridControl.DataSource, "so_tien"))
            f.NextPageButton.PerformClick()
            Assert.Equal({"Số trang trước chuyển sang", "BC0006", "Tổng cộng"}, Col(f.BravaliaGridControl.DataSource, "dien_giai"))
            Assert.Equal("3", f.txt_TongSoTrang.Text)
        End Using
    End Sub

    <Fact>
    Public Sub StatementUpdateCopiesTheSalaryVoucherAgainIntoTheYearsDatabase()
        Dim yearDb = TestDatabase.Create("yr")
        For i = 1 To 2
            TestDatabase.Exec("INSERT INTO Chungtu (Sohieu, NgayHachToan, MaTK, MaTKDu, Amount_No, Amount_Co, Thanhtien) VALUES ('L01', @p0, '334', '111', 100000, 0, 100000)", #3/31/2026#)
        Next
        TestDatabase.Create("fs")
        TestDatabase.Exec("INSERT INTO HT_CongTy (TenDVCS, DBKeToan) VALUES (N'Công ty A', @p0); UPDATE HT_CauHinh SET DBNam = @p0", yearDb)
        strKeToanTemp_Luong = "L01"
        Dim f As New ReportSelectionForm2()
        Using boxes As New MessageBoxes() With {.Answer = DialogResult.Yes}, shown = f
            f.Show()
            f.UpdateButton.PerformClick()
            Assert.Equal({"Công ty A", "False", "True"}, {f.AccountingRegimeLabel.Text, f.UpdateButton.Enabled.ToString(), f.CloseButton.Enabled.ToString()})
        End Using
        Dim t = TestDatabase.Table("SELECT MaTK, Thanhtien FROM [" & yearDb & "].dbo.Chungtu ORDER BY Thanhtien")
        Assert.Equal({"334", "334", ""}, Col(t, "MaTK"))
        Assert.Equal({100000D, 100000D, 200000D}, Amounts(t, "Thanhtien"))
    End Sub

    <Fact>
    Public Sub StatementsTickedAreOpenedToBeBuilt()
        TestDatabase.Create("fs")
        Dim f As New ReportSelectionForm2()
        Using boxes As New MessageBoxes(), shown = f
            f.Show()
            f.IncomeStatementCheck.Checked = True : f.CheckKTTK.Checked = True
            f.UpdateButton.PerformClick()
        End Using
        Dim opened = Application.OpenForms.Cast(Of Form)().Where(Function(x) TypeOf x Is PeriodOptionsForm OrElse TypeOf x Is LedgerCheckForm OrElse TypeOf x Is ReportPrintForm4).ToList()
        Assert.Equal({"LedgerCheckForm", "PeriodOptionsForm"}, opened.Select(Function(x) x.GetType().Name).OrderBy(Function(n) n).ToArray())
        opened.ForEach(Sub(x) x.Close())
    End Sub

    <Fact>
    Public Sub NotesGiveThePartnersBalancesOfTheAccount()
        Seed()
        Line("HD0008", #3/20/2026#, "131", "511", 300000, "KH02")
        Dim f As New ReportPrintForm3()
        Dim t = RunReport(f, f.CmdIn, f.txt_thang, 2, f.TxtMatk, "131", f.OptMau_In, 1)
        Assert.Equal({"KH01", "KH02", ""}, Col(t, "Ma"))
        Assert.Equal({500000D, 0D, 500000D}, Amounts(t, "Dn_dau"))
        Assert.Equal({0D, 300000D, 300000D}, Amounts(t, "Dn_cuoi"))
    End Sub
End Class
