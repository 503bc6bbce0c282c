Imports App

''' <summary>The debt catalogs: partners and their banks, invoices and their lines, sales orders, opening balances, reconciliation, contracts.</summary>
Public Class DebtCatalogTests
    Private Shared Sub Seed()
        TestDatabase.Create("debt")
        G.Von_bang_ngay = #3/31/2026#
        TestDatabase.Exec("INSERT INTO dmtk (Tk, Ten_tk) VALUES ('131', N'Phải thu của khách hàng'), ('331', N'Phải trả người bán'), ('511', N'Doanh thu')")
        TestDatabase.Exec("INSERT INTO dmdtpn (Ma_dtpn, Ten_dtpn, Ma_nhom, Ten_nhom) VALUES ('KH01', N'Công ty A', 'N1', N'Khách lớn'), ('KH02', N'Công ty B', NULL, NULL)")
        TestDatabase.Exec("INSERT INTO dmvt (Ma_vt, Ten_vt, Dvt) VALUES ('VT01', N'Thép', 'kg')")
        TestDatabase.Exec("INSERT INTO Vc_hop_dong (So_hop_dong, Ma_kh, Ngay_hop_dong, Gia_tri) VALUES ('HD-01', 'KH01', '2026-01-10', 9000000)")
        For Each l In {"HD01|2026-03-05|KH01|VT01|10|2000000|0001|DH01|HD-01", "HD02|2026-03-05|KH01|VT01|5|1000000|0001|DH01|HD-01", "HD03|2026-03-12|KH02|VT01|1|500000|0002||"}
            Dim v = l.Split("|"c)
            TestDatabase.Exec("INSERT INTO Ct (ma_ct, so_ct, ngay_ct, tk_no, ma_dtpn_no, tk_co, ma_vt, so_luong, so_tien, tien_thue, so_hoadon, lenhsx, so_hop_dong) VALUES ('HD', @p0, @p1, '131', @p2, '511', @p3, @p4, @p5, @p5 / 10, @p6, @p7, @p8)",
                              v(0), CDate(v(1)), v(2), v(3), CDec(v(4)), CDec(v(5)), v(6), If(v(7) = "", Nothing, v(7)), If(v(8) = "", Nothing, v(8)))
        Next
    End Sub

    Private Shared Function Rows(grid As DevExpress.XtraGrid.GridControl, column As String) As String()
        Return CType(grid.DataSource, DataTable).Rows.Cast(Of DataRow)().Select(Function(r) Convert.ToString(r(column))).ToArray()
    End Function

    <Fact>
    Public Sub PartnerIsAddedWithItsGroupBankAndDiscountAndATakenCodeIsRefused()
        Seed()
        Using f As New PartnerEditForm(), boxes As New MessageBoxes()
            f.Show()
            f.PartnerCodeEditor.Text = "NCC01" : f.TxtTendtpn.Text = "Nhà cung cấp C"
            f.GroupCodeCombo.SelectedIndex = 0
            Assert.Equal("Khách lớn", f.TxtTenNhom.Text)
            f.BankNameEditor.Text = "Vietcombank" : f.BankAccountEditor.Text = "0011" : f.TxtPT_CK.Text = "2.5"
            f.AddButton.PerformClick()
            f.PartnerCodeEditor.Text = "KH01"
            f.AddButton.PerformClick()
            Assert.Single(boxes.Texts)
        End Using
        Dim r = TestDatabase.Table("SELECT Ten_dtpn, Ma_nhom, Ten_nh, So_tk_nh, Pt_ck FROM dmdtpn WHERE Ma_dtpn = 'NCC01'").Rows(0)
        Assert.Equal({"Nhà cung cấp C", "N1", "Vietcombank", "0011", 2.5D}, {r(0), r(1), r(2), r(3), r(4)})
    End Sub

    <Fact>
    Public Sub BankAccountsOfThePayingAndReceivingUnitsAreSavedAndAnUnknownUnitIsRefused()
        Seed()
        Using f As New BankAccountForm(), boxes As New MessageBoxes()
            f.Show()
            f.UnitCodeCombo.Text = "KH01"
            PressKey(f.UnitCodeCombo, Keys.Enter)
            Assert.Equal("Công ty A", f.UnitNameTextBox.Text)
            f.TxtTenNHNO.Text = "ACB" : f.BankAccountTextBox.Text = "111"
            f.UnitCodeNtCombo.Text = "KH02"
            Raise(f.SaveButton, "OnEnter", EventArgs.Empty)
            Assert.Equal("Công ty B", f.UnitNameNtTextBox.Text)
            f.BankNameCoTextBox.Text = "BIDV" : f.TxtTKNHCO.Text = "222"
            f.SaveButton.PerformClick()
            f.UnitCodeNtCombo.Text = "XX"
            f.SaveButton.PerformClick()
            Assert.Single(boxes.Texts)
        End Using
        Assert.Equal("ACB 111|BIDV 222", String.Join("|", TestDatabase.Table("SELECT Ten_nh + ' ' + So_tk_nh FROM dmdtpn WHERE Ma_dtpn IN ('KH01', 'KH02') ORDER BY Ma_dtpn").Rows.Cast(Of DataRow)().Select(Function(r) r(0))))
    End Sub

    <Fact>
    Public Sub InvoiceListOpensTheLinesOfTheInvoiceInFocus()
        Seed()
        Using f As New InvoiceGridForm()
            f.Show()
            Assert.Equal({"0001", "0002"}, Rows(f.InvoiceGrid, "so_hoadon"))
            Assert.Equal({"3000000.00", "500000.00"}, Rows(f.InvoiceGrid, "so_tien").Select(Function(x) CDec(x).ToString("0.00")).ToArray())
            Dim shown = ""
            WhenShown(Of ItemDetailForm)(Sub(d)
                                             shown = String.Join(",", Rows(d.ItemGrid, "so_ct")) & " " & d.ItemNameLabel.Text
                                             d.Close()
                                         End Sub)
            PressKey(f.InvoiceGrid, Keys.Enter)
            Assert.Equal("HD01,HD02 Công ty A", shown)
        End Using
    End Sub

    <Fact>
    Public Sub SalesOrderListSumsTheOrdersLines()
        Seed()
        Using f As New DhbListForm()
            f.Show()
            Assert.Equal({"DH01"}, Rows(f.Grid_DHB, "lenhsx"))
            Assert.Equal(15D, CDec(Rows(f.Grid_DHB, "so_luong")(0)))
        End Using
    End Sub

    <Fact>
    Public Sub OpeningBalanceIsWrittenForThePartnerAndAccountAndAnUnknownPartnerIsRefused()
        Seed()
        Using f As New DebtBalanceForm(), boxes As New MessageBoxes()
            f.Show()
            f.PartnerLookUp.EditValue = "KH01" : f.AccountLookUp.EditValue = "131"
            f.VndDebtEdit.Text = "4000000" : f.UsdDebtEdit.Text = "160"
            f.SaveButton.PerformClick()
            Assert.Equal({"KH01"}, Rows(f.CheckGrid, "Ma_dtpn"))
            f.PartnerLookUp.EditValue = "XX" : f.AccountLookUp.EditValue = "131"
            f.SaveButton.PerformClick()
            Assert.Single(boxes.Texts)
        End Using
        Dim r = TestDatabase.Table("SELECT Ngay, Du_no, Du_no_nt FROM So_du_dtpn WHERE Ma_dtpn = 'KH01' AND Tk = '131'").Rows(0)
        Assert.Equal({#1/1/2026#, 4000000D, 160D}, {r(0), r(1), r(2)})
    End Sub

    <Fact>
    Public Sub ReconciliationShowsEachContractsOpeningMovementsAndClosingBalance()
        Seed()
        Using f As New DebtMatchForm(), boxes As New MessageBoxes()
            f.Show()
            f.PartnerCodeLookUp.EditValue = "KH01" : f.AccountCodeLookUp.EditValue = "131" : f.DocumentCodeLookUp.EditValue = "HD-01"
            f.VendorDebtNoEdit.Text = "1000000"
            f.SaveButton.PerformClick()
            f.DocumentCodeLookUp.EditValue = "XX"
            f.SaveButton.PerformClick()
            Assert.Single(boxes.Texts)
            f.PartnerCodeLookUp.EditValue = "KH01" : f.AccountCodeLookUp.EditValue = "131"
            f.ListButton.PerformClick()
            Assert.Equal({"HD-01"}, Rows(f.DetailGrid, "So_hop_dong"))
            Assert.Equal(4000000D, CDec(Rows(f.DetailGrid, "Du_cuoi")(0)))
        End Using
    End Sub

    <Fact>
    Public Sub ContractTakenIsOpenedFromTheContractCatalogAndChangedThere()
        Seed()
        Using f As New ContractEntryForm(), boxes As New MessageBoxes()
            f.Show()
            Dim shown = ""
            WhenShown(Of ContractEditForm)(Sub(d)
                                               shown = d.ContractValueVndEdit.Text
                                               d.ContractNameEdit.Text = "Cung cấp thép" : d.PaymentDateEdit.Text = "15/04/2026" : d.Limit621Edit.Text = "300" : d.Limit622Edit.Text = "200"
                                               d.UpdateButton.PerformClick()
                                               shown &= " " & d.LimitTotalEdit.Text
                                               d.Close()
                                           End Sub)
            f.TxtSoHopdong.Text = "HD-01"
            f.Cmd_Them.PerformClick()
            Assert.Equal("9000000.00 500", shown)
        End Using
        Dim r = TestDatabase.Table("SELECT Ten_hop_dong, Ngay_tt, Han_muc_621, Gia_tri FROM Vc_hop_dong WHERE So_hop_dong = 'HD-01'").Rows(0)
        Assert.Equal({"Cung cấp thép", #4/15/2026#, 300D, 9000000D}, {r(0), r(1), r(2), r(3)})
    End Sub
End Class
