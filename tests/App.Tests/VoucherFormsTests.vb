Imports App

''' <summary>The voucher-entry forms on a database of their own: a chart of accounts, partners and items.</summary>
Public Class VoucherFormsTests
    Public Shared Sub Seed()
        TestDatabase.Create("vc")
        G.Von_bang_ngay = #4/15/2026#
        For Each a In {"111", "131", "133", "152", "331", "3331", "511", "5211", "5212", "632"}
            TestDatabase.Exec("INSERT INTO dmtk (Tk, Ten_tk) VALUES (@p0, @p0)", a)
        Next
        TestDatabase.Exec("INSERT INTO dmdtpn (Ma_dtpn, Ten_dtpn) VALUES ('KH01', N'Công ty A'), ('NCC1', N'Nhà cung cấp 1')")
        TestDatabase.Exec("INSERT INTO dmvt (Ma_vt, Ten_vt, Dvt) VALUES ('VT01', N'Thép', 'kg'), ('VT02', N'Xi măng', 'bao')")
    End Sub

    Friend Shared Function Lines(ByVal maCt As String) As DataTable
        Return TestDatabase.Table("SELECT * FROM Ct WHERE ma_ct = @p0 ORDER BY Id", maCt)
    End Function

    <Fact>
    Public Sub JournalEntryIsAddedAndATakenCodeOrUnknownAccountIsRefused()
        Seed()
        Using f As New JournalEntryForm(), boxes As New MessageBoxes()
            f.Show()
            f.OperationCodeEditor.Text = "BH" : f.DescriptionEditor.Text = "Bán hàng" : f.DebitAccountEditor.Text = "131" : f.CreditAccountEditor.Text = "511"
            f.AddButton.PerformClick()
            Assert.Empty(boxes.Texts)
            Assert.Equal("", f.OperationCodeEditor.Text)
            f.OperationCodeEditor.Text = "BH" : f.DebitAccountEditor.Text = "131" : f.CreditAccountEditor.Text = "511"
            f.AddButton.PerformClick()
            f.OperationCodeEditor.Text = "MH" : f.DebitAccountEditor.Text = "999"
            f.AddButton.PerformClick()
            Assert.Equal(2, boxes.Texts.Count)
            Assert.Contains("đã có", boxes.Texts(0))
            Assert.Contains("999", boxes.Texts(1))
        End Using
        Dim t = TestDatabase.Table("SELECT * FROM Dm_nghiep_vu")
        Assert.Equal(1, t.Rows.Count)
        Assert.Equal("511", t.Rows(0)("Tk_co"))
    End Sub

    <Fact>
    Public Sub InvoiceVatIsComputedAndSavedAsTwoLines()
        Seed()
        Using f As New VoucherEntryForm2(), boxes As New MessageBoxes()
            f.Show()
            f.DebitAccountLookup1.EditValue = "131" : f.CreditAccountLookup1.EditValue = "511"
            f.TxtTienhang1.EditValue = "1000000" : f.DiscountRate1.EditValue = "10"
            Assert.Equal("900000", f.GoodsAfterDiscount1.Text)
            Assert.Equal("90000", f.TotalTax.Text)
            Assert.Equal("990000", f.GrandTotal.Text)
            f.DebitAccountLookup2.EditValue = "131" : f.CreditAccountLookup2.EditValue = "511" : f.GoodsAmountEdit2.EditValue = "100000"
            f.OkButton.PerformClick()
            Assert.Equal({"Đã lưu chứng từ GT0000000001."}, boxes.Texts)
        End Using
        Dim t = VoucherFormsTests.Lines("GT")
        Assert.Equal({1000000D, 100000D}, t.Rows.Cast(Of DataRow)().Select(Function(r) CDec(r("so_tien")))) ' before the discount, as the invoice form
        Assert.Equal({90000D, 10000D}, t.Rows.Cast(Of DataRow)().Select(Function(r) CDec(r("tien_thue"))))
        Assert.Equal(100000D, CDec(t.Rows(0)("chiet_khau")))
    End Sub

    <Fact>
    Public Sub DiscountBeforeOrAfterTaxIsSavedAndNoDiscountIsRefused()
        Seed()
        Using f As New DiscountVoucherForm(), boxes As New MessageBoxes()
            f.Show()
            f.CmdOK.PerformClick()
            f._txt_TKNO.EditValue = "5211" : f._txt_TKCO.EditValue = "131" : f._txt_CoDienGiai.Text = "KH01"
            f.Txt_TienHang.EditValue = "2000000" : f.Txt_PTCK.EditValue = "5"
            Assert.Equal("1900000", f.Txt_TienHangSau.Text)
            Assert.Equal("2090000", f.Txt_TongThanhToan.Text)
            f._opt_TinhChietKhau.SelectedIndex = 1
            Assert.Equal("2100000", f.Txt_TongThanhToan.Text)
            f._opt_TinhChietKhau.SelectedIndex = 0
            f.CmdOK.PerformClick()
            Assert.Equal({"Chưa có tiền chiết khấu.", "Đã lưu chứng từ CK0000000001."}, boxes.Texts)
        End Using
        Dim r = VoucherFormsTests.Lines("CK").Rows.Cast(Of DataRow)().Single()
        Assert.Equal({"5211", "131", "KH01"}, {r("tk_no"), r("tk_co"), r("ma_dtpn_co")})
        Assert.Equal({100000D, 10000D}, {CDec(r("so_tien")), CDec(r("tien_thue"))})
        Assert.Equal(#4/15/2026#, CDate(r("ngay_ct")))
    End Sub

    <Fact>
    Public Sub ContractIsAddedWithItsOpeningWorkInProgressAndATakenNumberIsRefused()
        Seed()
        Using inv As New InvoiceEntryForm(), boxes As New MessageBoxes()
            inv.Show()
            inv.ContractCombo.Text = "HD01" : inv.CustomerCodeCombo.Text = "KH01"
            WhenShown(Of VoucherEntryForm)(Sub(f)
                                               f.ContractDateEdit.Text = "01/04/2026" : f.ValueVndEdit.Text = "50000000"
                                               f.Dddk621Edit.Text = "1000" : f.Dddk627Edit.Text = "500"
                                               Assert.Equal("1,500", f.TotalDddkEdit.Text)
                                               f.AddButton.PerformClick()
                                           End Sub)
            PressKey(inv.ContractCombo, Keys.F2)
            Assert.Equal("HD01", inv.ContractCombo.Text)
            Assert.Empty(boxes.Texts)
        End Using
        Using f As New VoucherEntryForm(), boxes As New MessageBoxes()
            f.Show()
            f.ContractNumberEdit.Text = "HD01"
            f.AddButton.PerformClick()
            Assert.Equal({"Hợp đồng 'HD01' đã có."}, boxes.Texts)
        End Using
        Dim r = TestDatabase.Table("SELECT * FROM Vc_hop_dong").Rows.Cast(Of DataRow)().Single()
        Assert.Equal({"KH01", "154"}, {r("Ma_kh"), r("Tk_chi_phi")})
        Assert.Equal({50000000D, 1000D, 500D}, {CDec(r("Gia_tri")), CDec(r("Dddk_621")), CDec(r("Dddk_627"))})
    End Sub

    ''' <summary>Locks month m of 2026 for the test's user as LockPermissionForm does.</summary>
    Friend Shared Sub LockMonth(ByVal m As Integer)
        Using l As New LockPermissionForm(), boxes As New MessageBoxes()
            l.Show()
            l.LockListSecond.SetSelected(m - 1, True)
            l.LockButton.PerformClick()
        End Using
    End Sub

    <Fact>
    Public Sub VatAndDiscountInAMonthLockedForTheUserAreRefused()
        Seed()
        LockMonth(4)
        Using f As New VoucherEntryForm2(), d As New DiscountVoucherForm(), boxes As New MessageBoxes()
            f.Show()
            f.DebitAccountLookup1.EditValue = "131" : f.CreditAccountLookup1.EditValue = "511" : f.TxtTienhang1.EditValue = "1000"
            f.OkButton.PerformClick()
            d.Show()
            d._txt_TKNO.EditValue = "5211" : d._txt_TKCO.EditValue = "131" : d.Txt_TienChietKhau.EditValue = "100"
            d.CmdOK.PerformClick()
            Assert.Equal(2, boxes.Texts.Count)
            Assert.All(boxes.Texts, Sub(t) Assert.StartsWith("Tháng 04/2026 đã khoá", t))
        End Using
        Assert.Equal(0, CInt(TestDatabase.Scalar("SELECT COUNT(*) FROM Ct")))
    End Sub
    ''' <summary>A sales invoice of KH01: 10 kg of VT01 at 50,000 with 10% VAT on 3331 and a 2% discount.</summary>
    Private Shared Sub SalesInvoice()
        TestDatabase.Exec("INSERT INTO Ct (ma_ct, so_ct, ngay_ct, tk_no, ma_dtpn_no, tk_co, ma_vt, so_luong, so_tien, tien_thue, chiet_khau, so_hoadon, serial_hd) VALUES ('HD', 'HD0000000001', @p0, '131', 'KH01', '511', 'VT01', 10, 500000, 50000, 10000, '0000123', 'AA/26E')", #4/2/2026#)
        TestDatabase.Exec("INSERT INTO Ct (ma_ct, so_ct, ngay_ct, kieu_ct, tk_no, ma_dtpn_no, tk_co, so_tien) VALUES ('HD', 'HD0000000001', @p0, @p1, '131', 'KH01', '3331', 50000)", #4/2/2026#, VcTaxKind)
    End Sub

    <Fact>
    Public Sub ReturnedGoodsArePostedWithTheirVatAndDiscountAndMoreThanSoldIsRefused()
        Seed()
        SalesInvoice()
        Using f As New VoucherForm(), boxes As New MessageBoxes()
            f.Show()
            f.CustomerCodeLookup.EditValue = "KH01" : f.InvoiceNumberLookup.EditValue = "HD0000000001"
            f.ViewButton.PerformClick()
            Assert.Equal("0000123", f.InvoiceNumberEdit.Text)
            f.DebitAccountEdit.Text = "5212" : f.CreditAccountEdit.Text = "131" : f.DiscountAccountEdit.Text = "5211"
            f.DetailGridView.SetRowCellValue(0, "sl_tra", 12D)
            Using g As New GridAppearanceForm()
                g.Show() : g.TotalCheck.Checked = True : g.SaveButton.PerformClick()
            End Using
            Dim footer = Function() CDec(f.DetailGridView.Columns("tien_tra").SummaryItem.SummaryValue)
            Assert.True(f.DetailGridView.OptionsView.ShowFooter) : Assert.Equal(600000D, footer())
            f.AccountingButton.PerformClick()
            f.DetailGridView.SetRowCellValue(0, "sl_tra", 2D)
            Assert.Equal(100000D, footer()) : Assert.Equal(1, f.DetailGridView.RowCount)
            f.AccountingButton.PerformClick()
            f.UpdateQuantityCheck.Checked = False : f.ViewButton.PerformClick()
            f.DetailGridView.SetRowCellValue(0, "sl_tra", 1D)
            f.AccountingButton.PerformClick()
            Assert.Equal({"Số lượng trả lại của VT01 vượt số lượng bán.", "Đã hạch toán chứng từ TL0000000001.", "Đã hạch toán chứng từ TL0000000002."}, boxes.Texts)
        End Using
        Dim t = TestDatabase.Table("SELECT tk_no, ma_dtpn_no, tk_co, ma_dtpn_co, so_tien, so_luong FROM Ct WHERE ma_ct = 'TL' ORDER BY Id")
        Assert.Equal({"5212||131|KH01|100000|2", "3331||131|KH01|10000|0", "131|KH01|5211||2000|0", "5212||131|KH01|50000|0", "3331||131|KH01|5000|0", "131|KH01|5211||1000|0"},
                     t.Rows.Cast(Of DataRow)().Select(Function(r) String.Join("|", r.ItemArray.Select(Function(x) If(TypeOf x Is Decimal, CDec(x).ToString("0"), Convert.ToString(x))))))
    End Sub

    ''' <summary>The VAT rate of a GT voucher (VAT on the goods after the discount) and of an invoice of the invoice form (on the goods before it).</summary>
    <Fact>
    Public Sub VoucherSummaryShowsTheVatRateOnTheGoodsTheVatWasReckonedOn()
        Seed()
        SalesInvoice()
        Using f As New VoucherEntryForm2(), boxes As New MessageBoxes()
            f.Show()
            f.DebitAccountLookup1.EditValue = "131" : f.CreditAccountLookup1.EditValue = "511" : f.TxtTienhang1.EditValue = "1000000" : f.DiscountRate1.EditValue = "5"
            f.DebitAccountLookup2.EditValue = "131" : f.CreditAccountLookup2.EditValue = "511" : f.GoodsAmountEdit2.EditValue = "500000"
            f.OkButton.PerformClick()
        End Using
        Using f As New VoucherSummaryForm()
            f.Show()
            f.CmdListTongHop.PerformClick()
            f.CmdXemChiTiet.PerformClick()
            Dim gt = f.TxtSoctChiTiet.Text & "|" & f.TxtTsGtgt.Text
            f.CmdCtuSau.PerformClick()
            Assert.Equal({"GT0000000001|10", "HD0000000001|10"}, {gt, f.TxtSoctChiTiet.Text & "|" & f.TxtTsGtgt.Text})
        End Using
    End Sub
    <Fact>
    Public Sub ReceiptTakesOpenInvoicesAndMoreThanOwedIsRefused()
        Seed()
        For Each v In {("HD1", "0000123", "131", "KH01", "511", "", 550000), ("HD2", "0000124", "131", "KH01", "511", "", 300000), ("PT0", "0000123", "111", "", "131", "KH01", 200000)}
            TestDatabase.Exec("INSERT INTO Ct (ma_ct, so_ct, ngay_ct, so_hoadon, tk_no, ma_dtpn_no, tk_co, ma_dtpn_co, so_tien) VALUES (LEFT(@p0, 2), @p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7)",
                              v.Item1, #4/3/2026#, v.Item2, v.Item3, If(v.Item4 = "", Nothing, v.Item4), v.Item5, If(v.Item6 = "", Nothing, v.Item6), v.Item7)
        Next
        Using f As New DebtPaymentForm(), boxes As New MessageBoxes()
            f.Show()
            f.AccountCodeLookUp.EditValue = "131" : f.PaymentCodeLookUp.EditValue = "KH01"
            Assert.Equal("650000", f.VndDuNoEdit.Text)
            Assert.Equal(2, f.InvoiceGridView.RowCount)
            PressKey(f.InvoiceGrid, Keys.Enter)
            f.InvoiceGridView.SetRowCellValue(1, "thu", 400000D)
            f.SaveButton.PerformClick()
            f.InvoiceGridView.SetRowCellValue(1, "thu", 100000D)
            f.SaveButton.PerformClick()
            Assert.Equal({"Số thu vượt số còn nợ của hoá đơn 0000124.", "Đã lưu phiếu thu PT0000000001."}, boxes.Texts)
            Assert.Equal("200000", f.VndDuNoEdit.Text)
        End Using
        Dim t = TestDatabase.Table("SELECT tk_no, tk_co, ma_dtpn_co, so_hoadon, so_tien FROM Ct WHERE so_ct = 'PT0000000001' ORDER BY Id")
        Assert.Equal({"111|131|KH01|0000123|350000", "111|131|KH01|0000124|100000"},
                     t.Rows.Cast(Of DataRow)().Select(Function(r) String.Join("|", r.ItemArray.Select(Function(x) If(TypeOf x Is Decimal, CDec(x).ToString("0"), Convert.ToString(x))))))
    End Sub
    <Fact>
    Public Sub PaymentVoucherIsSavedBrowsedAndALineWithoutAmountIsRefused()
        Seed()
        Using f As New PayableVoucherForm(), boxes As New MessageBoxes()
            f.Show()
            f.CategoryLookup.EditValue = "111"
            PressKey(f.DetailGrid, Keys.Insert)
            PressKey(f.DetailGrid, Keys.Insert)
            Assert.Equal("2", f.AddWaitEdit.Text)
            f.DetailGridView.SetRowCellValue(0, "tk_no", "331") : f.DetailGridView.SetRowCellValue(0, "ma_dtpn_no", "NCC1") : f.DetailGridView.SetRowCellValue(0, "so_tien", 700000D)
            f.DetailGridView.SetRowCellValue(1, "tk_no", "331")
            f.SaveButton.PerformClick()
            f.DetailGridView.SetRowCellValue(1, "so_tien", 50000D)
            f.SaveButton.PerformClick()
            Assert.Equal("0", f.AddWaitEdit.Text)
            f.NextButton.PerformClick()
            Assert.Equal("Số PC0000000001", f.HeaderLabel.Text)
            Assert.Equal({"Mỗi dòng cần ngày và số tiền lớn hơn 0."}, boxes.Texts)
        End Using
        Dim t = TestDatabase.Table("SELECT tk_no, ma_dtpn_no, tk_co, so_tien, ngay_ct FROM Ct WHERE so_ct = 'PC0000000001' ORDER BY Id")
        Assert.Equal({"331|NCC1|111|700000", "331||111|50000"}, t.Rows.Cast(Of DataRow)().Select(Function(r) String.Join("|", r.ItemArray.Take(4).Select(Function(x) If(TypeOf x Is Decimal, CDec(x).ToString("0"), Convert.ToString(x))))))
        Assert.Equal(#4/15/2026#, CDate(t.Rows(1)("ngay_ct")))
    End Sub
End Class
