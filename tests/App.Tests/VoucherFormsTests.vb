Imports App

''' <summary>The voucher-entry forms (issue 19) on a database of their own: a chart of accounts, partners and items.</summary>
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
        Assert.Equal({900000D, 100000D}, t.Rows.Cast(Of DataRow)().Select(Function(r) CDec(r("so_tien"))))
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
        Using f As New VoucherEntryForm(), boxes As New MessageBoxes()
            f.Show()
            f.ContractNumberEdit.Text = "HD01" : f.ContractDateEdit.Text = "01/04/2026" : f.VoucherCodeEdit.Text = "KH01" : f.ValueVndEdit.Text = "50000000"
            f.Dddk621Edit.Text = "1000" : f.Dddk627Edit.Text = "500"
            Assert.Equal("1,500", f.TotalDddkEdit.Text)
            f.AddButton.PerformClick()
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
End Class
