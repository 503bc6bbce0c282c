Imports App

''' <summary>The account forms, each on a database of its own: a chart of accounts, partners and vouchers of February and March 2026.</summary>
Public Class AccountFormsTests
    Public Shared Sub Seed()
        TestDatabase.Create("acc")
        G.Von_bang_ngay = #3/31/2026#
        For Each a In {"111|Tiền mặt|", "131|Phải thu của khách hàng|", "1311|Phải thu ngắn hạn|131", "152|Nguyên liệu, vật liệu|", "331|Phải trả người bán|", "511|Doanh thu bán hàng|", "911|Xác định kết quả kinh doanh|"}
            Dim s = a.Split("|"c)
            TestDatabase.Exec("INSERT INTO dmtk (Tk, Ten_tk, Tk_me) VALUES (@p0, @p1, @p2)", s(0), s(1), If(s(2) = "", Nothing, s(2)))
        Next
        TestDatabase.Exec("INSERT INTO dmdtpn (Ma_dtpn, Ten_dtpn, Ma_nhom) VALUES ('KH01', N'Công ty A', 'N1'), ('KH02', N'Công ty B', 'N2')")
        TestDatabase.Exec("INSERT INTO dmvt (Ma_vt, Ten_vt, Dvt) VALUES ('VT01', N'Thép', 'kg')")
        Voucher("PT0001", #2/20/2026#, "131", "KH01", "511", Nothing, 5000000)
        Voucher("HD0002", #3/5/2026#, "131", "KH01", "511", Nothing, 2000000, hd:="HD-01")
        Voucher("PT0003", #3/10/2026#, "111", Nothing, "131", "KH01", 3000000)
        Voucher("HD0004", #3/12/2026#, "1311", "KH02", "511", Nothing, 1000000)
        Voucher("PN0005", #3/15/2026#, "152", Nothing, "331", "KH02", 4000000, "VT01", 10)
    End Sub

    Private Shared Sub Voucher(soCt As String, ngay As Date, tkNo As String, dtNo As String, tkCo As String, dtCo As String, amount As Decimal, Optional vt As String = Nothing, Optional qty As Decimal = 0, Optional hd As String = Nothing)
        TestDatabase.Exec("INSERT INTO Ct (ma_ct, so_ct, ngay_ct, dien_giai, tk_no, ma_dtpn_no, tk_co, ma_dtpn_co, so_tien, ma_vt, so_luong, so_hop_dong) VALUES (LEFT(@p0, 2), @p0, @p1, @p0, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9)",
                          soCt, ngay, tkNo, dtNo, tkCo, dtCo, amount, vt, qty, hd)
    End Sub

    ''' <summary>Shows the form as the menu does, sets its fields (field, value, ...), clicks print and gives the rows of the report shown (its preview closed).</summary>
    Friend Shared Function Print(f As Form, button As Button, ParamArray sets() As Object) As DataTable
        Seed()
        Return RunReport(f, button, sets)
    End Function

    Friend Shared Refusals As List(Of String)

    ''' <summary>Shows the form as the menu does, sets its fields (field, value, ...), clicks the button, keeps the messages shown (Refusals) and gives the rows of the report shown (its preview closed), or Nothing.</summary>
    Friend Shared Function RunReport(f As Form, button As Control, ParamArray sets() As Object) As DataTable
        AccountForms.AccLastReport = Nothing
        Using boxes As New MessageBoxes(), shown = f
            f.Show()
            For i = 0 To sets.Length - 1 Step 2
                Dim c = sets(i), v = sets(i + 1)
                If TypeOf c Is CheckBox Then
                    c.Checked = v
                ElseIf TypeOf c Is Infragistics.Win.UltraWinEditors.UltraOptionSet Then
                    c.CheckedIndex = v
                ElseIf TypeOf v Is Integer AndAlso (TypeOf c Is ComboBox OrElse TypeOf c Is DevExpress.XtraEditors.RadioGroup OrElse TypeOf c Is DevExpress.XtraEditors.ComboBoxEdit) Then
                    c.SelectedIndex = v
                ElseIf TypeOf c Is DevExpress.XtraEditors.GridLookUpEdit Then
                    c.EditValue = v
                Else
                    c.Text = v
                End If
            Next
            CType(button, Object).PerformClick()
            Refusals = boxes.Texts
        End Using
        For Each p In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Text = "Xem trước").ToList()
            p.Close()
        Next
        Return If(AccountForms.AccLastReport Is Nothing, Nothing, CType(AccountForms.AccLastReport.DataSource, DataTable))
    End Function

    Friend Shared Function Col(t As DataTable, name As String) As String()
        Return t.Rows.Cast(Of DataRow)().Select(Function(r) If(IsDBNull(r(name)), "", Convert.ToString(r(name)))).ToArray()
    End Function

    Friend Shared Function Amounts(t As DataTable, name As String) As Decimal()
        Return t.Rows.Cast(Of DataRow)().Select(Function(r) If(IsDBNull(r(name)), 0D, CDec(r(name)))).ToArray()
    End Function

    <Fact>
    Public Sub PartnerLedgerShowsThePartnersRowsAndBalances()
        Dim f As New AccountPrintForm()
        Dim t = Print(f, f.CmdIn, f.TxtMatk, "131", f.TxtMadtpn, "KH01")
        Assert.Equal({"", "HD0002", "PT0003", ""}, Col(t, "so_ct"))
        Assert.Equal({5000000D, 7000000D, 4000000D, 4000000D}, Amounts(t, "Du"))
        f = New AccountPrintForm()
        t = Print(f, f.CmdIn, f.TxtMatk, "131", f.OptInNhieu, 1)
        Assert.Equal({"KH01", "KH01", "KH01", "KH02", "KH02", ""}, Col(t, "Ma_dtpn"))
        Assert.Equal({5000000D, 7000000D, 4000000D, 0D, 1000000D, 5000000D}, Amounts(t, "Du"))
    End Sub

    <Fact>
    Public Sub AccountLedgerTakesTheSubAccountsAndTheColumnsChecked()
        Dim f As New AccountPrintForm2()
        Dim t = Print(f, f.CmdIn, f.TxtMatk, "131")
        Assert.Equal({"", "HD0002", "PT0003", "HD0004", ""}, Col(t, "so_ct"))
        Assert.Equal(5000000D, Amounts(t, "Du").Last())
        Assert.Contains(CType(AccountForms.AccLastReport.Bands(2), DevExpress.XtraReports.UI.Band).Controls, Function(c) c.DataBindings(0).DataMember = "Tk_du")
    End Sub

    <Fact>
    Public Sub ReceivablesSummaryOffsetsEachPartnersAccounts()
        Dim f As New AccountPrintForm3()
        Dim t = Print(f, f.CmdIn, f.TxtMatk, "131", f.OptXuLyButruKh, True)
        Assert.Equal({"KH01", "KH02", ""}, Col(t, "Ma"))
        Assert.Equal({4000000D, 1000000D, 5000000D}, Amounts(t, "Dn_cuoi"))
        Assert.Equal({3000000D, 0D, 3000000D}, Amounts(t, "Ps_co"))
    End Sub

    <Fact>
    Public Sub ContractLedgerKeepsTheContractsRows()
        Dim f As New AccountPrintForm4()
        Dim t = Print(f, f.PrintButton, f.AccountLookup, "131", f.ContractLookup, "HD-01")
        Assert.Equal({"", "HD0002", ""}, Col(t, "so_ct"))
    End Sub

    <Fact>
    Public Sub PartnerBalancesGoByGroupWithAccountsMerged()
        Dim f As New AccountPrintForm5()
        Dim t = Print(f, f.PrintButton, f.MatkLookup, "131", f.MauInOptions, 1, f.BtGopText, "0")
        Assert.Equal({"N1", "N2", ""}, Col(t, "Ma"))
        Assert.Equal({4000000D, 1000000D, 5000000D}, Amounts(t, "Dn_cuoi"))
    End Sub

    <Fact>
    Public Sub OffsetLedgerKeepsTheOffsetAccountsRows()
        Dim f As New AccountPrintForm6()
        Dim t = Print(f, f.PrintButton, f.AccountCodeLookup, "511", f.OffsetCodeLookup, "131")
        Assert.Equal({"", "HD0002", "HD0004", ""}, Col(t, "so_ct"))
        Assert.Equal(-8000000D, Amounts(t, "Du").Last())
    End Sub

    <Fact>
    Public Sub StockSummaryShowsTheItemsQuantitiesAndValues()
        Dim f As New AccountPrintForm7()
        Dim t = Print(f, f.Cmd_In, f.AccountCodeLookUp, "152", f.PrintStyleRadio, 1)
        Assert.Equal({"VT01", ""}, Col(t, "Ma"))
        Assert.Equal({10D, 10D}, Amounts(t, "Sl_cuoi"))
        Assert.Equal({4000000D, 4000000D}, Amounts(t, "Dn_cuoi"))
    End Sub

    <Fact>
    Public Sub ItemLedgerOfAnAccountKeepsThePartnersRows()
        Dim f As New AccountPrintForm8()
        Dim t = Print(f, f.PrintButton, f.AccountLookup, "331", f.PartnerLookup, "KH02")
        Assert.Equal({"PN0005", ""}, Col(t, "so_ct"))
        Assert.Equal({"VT01", ""}, Col(t, "ma_vt"))
    End Sub

    <Fact>
    Public Sub GeneralLedgerSumsPerDayWhenAsked()
        Dim f As New AccountReportForm()
        Dim t = Print(f, f.PrintButton, f.AccountLookUp, "511", f.CacheGroupOption, 1)
        Assert.Equal({"Số dư đầu kỳ", "Cộng ngày", "Cộng ngày", "Cộng phát sinh"}, Col(t, "dien_giai"))
        Assert.Equal({0D, 2000000D, 1000000D, 3000000D}, Amounts(t, "Ps_co"))
        ' A voucher number fits on one line of its column (sizes in hundredths of an inch).
        Dim cell = AccountForms.AccLastReport.Bands.OfType(Of DevExpress.XtraReports.UI.DetailBand)().Single().Controls.Single(Function(c) c.DataBindings(0).DataMember = "so_ct")
        Using b As New Drawing.Bitmap(1, 1)
            b.SetResolution(100, 100)
            Assert.InRange(Drawing.Graphics.FromImage(b).MeasureString("PK0000000001", cell.Font).Width, 0, cell.SizeF.Width)
        End Using
    End Sub

    <Fact>
    Public Sub ItemLedgerShowsTheItemsReceipts()
        Dim f As New AccountReportForm2()
        Dim t = Print(f, f.PrintButton, f.MaterialLookUp, "VT01")
        Assert.Equal({"", "PN0005", ""}, Col(t, "so_ct"))
        Assert.Equal({0D, 10D, 10D}, Amounts(t, "Sl_no"))
    End Sub

    <Fact>
    Public Sub StockReportTotalsPerAccount()
        Dim f As New AccountReportForm3()
        Dim t = Print(f, f.Cmd_In, f.txt_Matk, "152", f.Opt_ToTal_Matk, True)
        Assert.Equal({"152 / VT01", ""}, Col(t, "Ma"))
        Assert.Equal({10D, 10D}, Amounts(t, "Sl_no"))
    End Sub

    <Fact>
    Public Sub ChartOfAccountsPrintsWithBalancesOfSubAccounts()
        Dim f As New AccountListPrintForm()
        Dim t = Print(f, f.PrintButton, f.AccountCodeLookup, "131", f.AccountBalancePrintCheck, True)
        Assert.Equal({"131", "1311"}, Col(t, "Tk"))
        Assert.Equal({5000000D, 1000000D}, Amounts(t, "Dn_cuoi"))
    End Sub

    <Fact>
    Public Sub LookupHandsTheChosenAccountBackToTheFormThatAsks()
        Seed()
        Using f As New AccountPrintForm7()
            f.Show()
            WhenShown(Of AccountLookupForm)(Sub(d)
                                                Assert.Equal({"111", "131", "1311", "152", "331", "511"}, CType(d.ResultAccountLookup.Properties.DataSource, DataTable).Rows.Cast(Of DataRow)().Select(Function(r) CStr(r(0))))
                                                d.ResultAccountLookup.EditValue = "1311"
                                                d.PrintButton.PerformClick()
                                            End Sub)
            f.PickAccountsButton.PerformClick()
            Assert.Equal("1311", f.AccountListEdit.Text)
        End Using
    End Sub

    <Fact>
    Public Sub LookupFromTheMainWindowShowsTheAccountsBalances()
        Seed()
        Dim m = MainMenuAlias.f_L_Menu
        Try
            m.Show()
            m.Bar_Soketoan_11.PerformClick()
            Using d = Application.OpenForms.OfType(Of AccountLookupForm)().Single()
                d.AccountCodeLookup.EditValue = "131"
                d.PrintButton.PerformClick()
            End Using
            Dim t = CType(AccountForms.AccLastReport.DataSource, DataTable)
            Assert.Equal({"131", "1311", ""}, Col(t, "Ma"))
            Assert.Equal({4000000D, 1000000D, 5000000D}, Amounts(t, "Dn_cuoi"))
        Finally
            For Each p In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Text = "Xem trước").ToList()
                p.Close()
            Next
            m.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub AddedAccountGoesUnderItsParentAndATakenCodeIsRefused()
        Seed()
        Using f As New AccountEntryForm(), boxes As New MessageBoxes()
            f.Show()
            f.TxtAccountCode.Text = "13111" : f.TxtAccountName.Text = "Phải thu khách lẻ"
            f.CmdAdd.PerformClick()
            Assert.Equal("1311", TestDatabase.Scalar("SELECT Tk_me FROM dmtk WHERE Tk = '13111'"))
            f.TxtAccountCode.Text = "131" : f.TxtAccountName.Text = "Trùng"
            f.CmdAdd.PerformClick()
            Assert.Single(boxes.Texts)
            Assert.Equal("Phải thu của khách hàng", TestDatabase.Scalar("SELECT Ten_tk FROM dmtk WHERE Tk = '131'"))
            f.TxtAccountCode.Text = ""
        End Using
    End Sub

    <Fact>
    Public Sub PostingMovesTheMonthsRevenueToTheResultAccount()
        Seed()
        Using f As New AccountPostingForm(), boxes As New MessageBoxes()
            f.Show()
            Assert.Equal({"202603", "03"}, {f.StageTextBox.Text, CStr(f.MonthComboBox.SelectedItem)})
            f.txt_tkno.EditValue = "511" : f.CreditLookUp.EditValue = "911"
            f.OkButton.PerformClick()
            f.OkButton.Enabled = True
            f.OkButton.PerformClick()
        End Using
        Dim t = TestDatabase.Table("SELECT ngay_ct, tk_no, tk_co, so_tien FROM Ct WHERE ma_ct = 'KC'")
        Assert.Equal(1, t.Rows.Count)
        Assert.Equal({"511", "911"}, {CStr(t.Rows(0)("tk_no")), CStr(t.Rows(0)("tk_co"))})
        Assert.Equal(3000000D, CDec(t.Rows(0)("so_tien")))
        Assert.Equal(#3/31/2026#, CDate(t.Rows(0)("ngay_ct")))
    End Sub

    <Fact>
    Public Sub ClosingLocksThePeriodAndKeepsItsBalances()
        Seed()
        Using f As New AccountingClosingForm(), boxes As New MessageBoxes()
            f.Show()
            f.EndDateEditor.DateTime = #3/31/2026#
            f.CloseAccountsButton.PerformClick()
            f.CloseAccountsButton.PerformClick()
            Assert.Equal(2, boxes.Texts.Count)
            Assert.StartsWith("Sổ đã khoá", boxes.Texts(1))
        End Using
        Assert.Equal(1, CInt(TestDatabase.Scalar("SELECT COUNT(*) FROM Khoa_so")))
        Assert.Equal(4000000D, CDec(TestDatabase.Scalar("SELECT Du_no FROM So_du_tk WHERE Tk = '131'")))
        Assert.Equal(8000000D, CDec(TestDatabase.Scalar("SELECT Du_co FROM So_du_tk WHERE Tk = '511'")))
    End Sub

    Private Shared Sub AddLine(f As AccountingVoucherForm, ngay As Date, tkNo As String, tkCo As String, amount As Decimal)
        f.AddNewRowButton.PerformClick()
        Dim h = f.LedgerGridView.FocusedRowHandle
        f.LedgerGridView.SetRowCellValue(h, "ngay_ct", ngay)
        f.LedgerGridView.SetRowCellValue(h, "tk_no", tkNo)
        f.LedgerGridView.SetRowCellValue(h, "tk_co", tkCo)
        f.LedgerGridView.SetRowCellValue(h, "so_tien", amount)
    End Sub

    <Fact>
    Public Sub VoucherIsSavedCopiedBrowsedAndDeleted()
        Seed()
        Using f As New AccountingVoucherForm(), boxes As New MessageBoxes()
            f.Show()
            AddLine(f, #4/2/2026#, "111", "511", 500000)
            AddLine(f, #4/2/2026#, "131", "511", 700000)
            f.SaveButton.PerformClick()
            Assert.Empty(boxes.Texts)
            Assert.Equal("1,200,000", f.TotalVndText.Text)
            Dim saved = TestDatabase.Table("SELECT so_ct, tk_no, so_tien FROM Ct WHERE ma_ct = 'PK' AND ngay_ct = @p0 ORDER BY Id", #4/2/2026#)
            Assert.Equal({"PK0000000001", "PK0000000001"}, Col(saved, "so_ct"))
            Assert.Equal({500000D, 700000D}, Amounts(saved, "so_tien"))
            f.ToBravaliaButton.PerformClick()
            Assert.Equal("PK0000000002", f.VoucherNoText.Text)
            f.SaveButton.PerformClick()
            f.ViewOtherVoucherButton.PerformClick()
            Assert.Equal("PK0000000001", f.VoucherNoText.Text)
            Assert.Equal(2, f.LedgerGridView.RowCount)
            f.ClearRowsButton.PerformClick()
            Assert.Equal("PK0000000003", f.VoucherNoText.Text)
        End Using
        Assert.Equal(0, CInt(TestDatabase.Scalar("SELECT COUNT(*) FROM Ct WHERE so_ct = 'PK0000000001'")))
        Assert.Equal(2, CInt(TestDatabase.Scalar("SELECT COUNT(*) FROM Ct WHERE so_ct = 'PK0000000002'")))
    End Sub

    <Fact>
    Public Sub VoucherInAClosedPeriodOrOnAnUnknownAccountIsRefused()
        Seed()
        TestDatabase.Exec("INSERT INTO Khoa_so (Ngay_khoa) VALUES (@p0)", #3/31/2026#)
        Using f As New AccountingVoucherForm(), boxes As New MessageBoxes()
            f.Show()
            AddLine(f, #3/20/2026#, "111", "511", 100)
            f.SaveButton.PerformClick()
            f.LedgerGridView.SetRowCellValue(0, "ngay_ct", #4/1/2026#)
            f.LedgerGridView.SetRowCellValue(0, "tk_co", "999")
            f.SaveButton.PerformClick()
            Assert.Equal(2, boxes.Texts.Count)
            Assert.StartsWith("Sổ đã khoá", boxes.Texts(0))
            Assert.Contains("999", boxes.Texts(1))
        End Using
        Assert.Equal(0, CInt(TestDatabase.Scalar("SELECT COUNT(*) FROM Ct WHERE so_tien = 100")))
    End Sub

    <Fact>
    Public Sub VoucherInAMonthLockedForTheUserIsRefused()
        Seed()
        Using l As New LockPermissionForm(), boxes As New MessageBoxes()
            l.Show()
            l.LockListSecond.SetSelected(3, True)
            l.LockButton.PerformClick()
        End Using
        Using f As New AccountingVoucherForm(), boxes As New MessageBoxes()
            f.Show()
            AddLine(f, #4/20/2026#, "111", "511", 100)
            f.SaveButton.PerformClick()
            Assert.StartsWith("Tháng 04/2026 đã khoá", Assert.Single(boxes.Texts))
            f.LedgerGridView.SetRowCellValue(0, "ngay_ct", #5/4/2026#)
            f.SaveButton.PerformClick()
            Assert.Single(boxes.Texts)
        End Using
        Assert.Equal(#5/4/2026#, CDate(TestDatabase.Scalar("SELECT ngay_ct FROM Ct WHERE so_tien = 100")))
    End Sub
End Class
