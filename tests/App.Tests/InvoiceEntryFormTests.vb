Imports App

''' <summary>InvoiceEntryForm on VoucherFormsTests' database: lines typed into the line fields, saved to Ct with their VAT lines, browsed and deleted.</summary>
Public Class InvoiceEntryFormTests
    Private Shared Sub Line(f As InvoiceEntryForm, item As String, qty As String, price As String, vat As String)
        f.txtMADMNO.Text = item : f.TxtLUONG.Text = qty : f.DongUnitPriceEditor.Text = price : f.VatRateEditor.Text = vat
    End Sub

    <Fact>
    Public Sub SalesInvoiceIsSavedWithItsVatLinesBrowsedAndDeleted()
        VoucherFormsTests.Seed()
        Using f As New InvoiceEntryForm(), boxes As New MessageBoxes()
            f.Show()
            Assert.Equal("HD0000000001", f.VoucherNumberEditor.Text)
            f.CustomerCodeCombo.Text = "KH01" : f.InvoiceEditor.Text = "0000123" : f.InvoiceSerialEditor.Text = "AA/26E" : f.DescriptionCombo.Text = "Bán thép"
            f.DebitAccountCombo.Text = "131" : f.DebitPartnerCombo.Text = "KH01" : f.CreditAccountCombo.Text = "511"
            Line(f, "VT01", "10", "50000", "10")
            Assert.Equal("Thép", f.ItemNameEditor.Text)
            Assert.Equal("500000", f.DongTotalEditor.Text)
            Assert.Equal("550000", f.TxtTTVND_TT.Text)
            PressKey(f, Keys.F2)
            Assert.Equal("131", f.DebitAccountCombo.Text)
            Line(f, "VT02", "4", "25000", "10")
            f.TaxAccountEditor.Text = "3331"
            Assert.Equal("600000", f.TotalGoodsEditor.Text)
            Assert.Equal("660000", f.TotalPayableEditor.Text)
            f.SaveButton.PerformClick()
            Assert.Empty(boxes.Texts)
            PressKey(f, Keys.F5)
            f.DebitAccountCombo.Text = "111" : f.CreditAccountCombo.Text = "511"
            Line(f, "VT01", "1", "1000", "0")
            f.SaveButton.PerformClick()
            f.CmdQuayLai.PerformClick()
            Assert.Equal("HD0000000001", f.VoucherNumberEditor.Text)
            Assert.Equal(2, f.ItemGrid.Rows.Count)
            Assert.Equal("3331", f.TaxAccountEditor.Text)
            f.ClearTextEditor.Text = "HD0000000002"
            PressKey(f.ClearTextEditor, Keys.Enter)
            Assert.Equal({"Xoá chứng từ HD0000000002?"}, boxes.Texts)
        End Using
        Dim t = TestDatabase.Table("SELECT tk_no, ma_dtpn_no, tk_co, so_tien, tien_thue, ma_vt, so_hoadon, ma_kh FROM Ct ORDER BY Id")
        Assert.Equal({"131|KH01|511|500000|50000|VT01|0000123|KH01", "131|KH01|511|100000|10000|VT02|0000123|KH01", "131|KH01|3331|50000|0||0000123|KH01", "131|KH01|3331|10000|0||0000123|KH01"},
                     t.Rows.Cast(Of DataRow)().Select(Function(r) String.Join("|", r.ItemArray.Select(Function(x) If(TypeOf x Is Decimal, CDec(x).ToString("0"), Convert.ToString(x))))))
        Assert.Equal(660000D, CDec(TestDatabase.Scalar("SELECT SUM(Ps_no) FROM v_so_cai WHERE Tk = '131'")))
    End Sub

    <Fact>
    Public Sub LoadListsTheCustomersVouchersOfTheCodeToCopy()
        VoucherFormsTests.Seed()
        For Each v In {"HD0000000001|KH01", "HD0000000002|NCC1", "HD0000000003|KH01"}
            TestDatabase.Exec("INSERT INTO Ct (ma_ct, so_ct, ngay_ct, tk_no, tk_co, ma_kh, so_tien) VALUES ('HD', @p0, '2026-04-02', '131', '511', @p1, 1000)", v.Split("|"c))
        Next
        Using f As New InvoiceEntryForm()
            f.Show()
            f.CommandTabs.SelectedTab = f.UltraTabPageControl4
            f.CopyTransactionCodeCombo.Text = "HD" : f.CopyCustomerCodeEditor.Text = "KH01"
            f.CopyLoadButton.PerformClick()
            Assert.Equal({"HD0000000001", "HD0000000003"}, CType(f.CopyVoucherCombo.DataSource, DataTable).Rows.Cast(Of DataRow)().Select(Function(r) CStr(r(0))))
            Assert.Equal("Công ty A", f.CopyCustomerNameEditor.Text)
        End Using
    End Sub
    <Fact>
    Public Sub InvoiceWithTaxButNoTaxAccountOrInALockedMonthIsRefused()
        VoucherFormsTests.Seed()
        VoucherFormsTests.LockMonth(4)
        Using f As New InvoiceEntryForm(), boxes As New MessageBoxes()
            f.Show()
            f.DebitAccountCombo.Text = "152" : f.CreditAccountCombo.Text = "331" : f.CreditPartnerCombo.Text = "NCC1"
            Line(f, "VT01", "2", "1000", "10")
            f.SaveButton.PerformClick()
            f.TaxAccountEditor.Text = "133"
            f.SaveButton.PerformClick()
            f.VoucherDateEditor.Value = #5/2/2026#
            f.SaveButton.PerformClick()
            Assert.Equal({"Nhập TK thuế cho tiền thuế.", "Tháng 04/2026 đã khoá: không được ghi chứng từ vào tháng này."}, boxes.Texts)
        End Using
        Dim t = TestDatabase.Table("SELECT tk_no, tk_co, ma_dtpn_co, so_tien FROM Ct ORDER BY Id")
        Assert.Equal({"152|331|NCC1|2000", "133|331|NCC1|200"}, t.Rows.Cast(Of DataRow)().Select(Function(r) String.Join("|", r.ItemArray.Select(Function(x) If(TypeOf x Is Decimal, CDec(x).ToString("0"), Convert.ToString(x))))))
    End Sub

    <Fact>
    Public Sub CustomerEnteredInTheCatalogShowsInTheInvoiceFormAndTheSalesBook()
        VoucherFormsTests.Seed()
        Using f As New PartnerEditForm()
            f.Show()
            f.PartnerCodeEditor.Text = "KH09" : f.TxtTendtpn.Text = "Công ty Chín" : f.TaxCodeEditor.Text = "0109"
            f.AddButton.PerformClick()
        End Using
        Using f As New InvoiceEntryForm()
            f.Show()
            f.CustomerCodeCombo.Value = "KH09"
            Assert.Equal("Công ty Chín|0109", f.TxtTENKH.Text & "|" & f.TaxCodeEditor.Text)
            f.DebitAccountCombo.Text = "131" : f.CreditAccountCombo.Text = "511" : f.TaxAccountEditor.Text = "3331"
            Line(f, "VT01", "1", "1000", "10")
            f.SaveButton.PerformClick()
        End Using
        Dim s As New SalesReportForm()
        Assert.Equal({"Công ty Chín", "Cộng"}, SalesBooksTests.Col(SalesBooksTests.Print(s, s.OkButton), "ten_kh"))
    End Sub

    <Fact>
    Public Sub NewVoucherStartsWithItsChoicesEmpty()
        VoucherFormsTests.Seed()
        Using f As New InvoiceEntryForm()
            f.Show()
            f.DebitAccountCombo.Text = "131" : f.CreditPartnerCombo.Text = "NCC1"
            PressKey(f, Keys.F5)
            Assert.Equal("||", f.DebitAccountCombo.Text & "|" & f.CreditPartnerCombo.Text & "|" & f.CreditAccountCombo.Text)
        End Using
    End Sub
End Class
