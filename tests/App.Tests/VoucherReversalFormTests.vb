Imports App

Public Class VoucherReversalFormTests
    ''' <summary>A sales invoice of this month whose lines came from goods receipt P7.</summary>
    Private Shared Sub Seed()
        TestDatabase.Create()
        TestDatabase.Exec("INSERT INTO BP_CHUNG_TU (SC, ma_ct, so_ct, ngay_ct, gio_ct, mau_in, kieu_in, so_ct_goc, ma_kho, ma_qs, ma_dt) VALUES ('S1', 'HD', 'HD001', @p0, '08:00', 'M1', 'A4', 'G1', 'K1', 'Q1', 'KH1')", New Date(Today.Year, Today.Month, 1))
        TestDatabase.Exec("INSERT INTO BP_BH_CHI_TIET (SC, Ma_ct_lq, So_trang_lq, Md_lq, ma_vt, ten_vt, so_luong, don_gia, thanh_tien) VALUES ('S1', 'PN', 'P7', '', 'VT1', N'Gạo', 2, 10, 20)")
    End Sub

    <Fact>
    Public Sub RebuiltLinksShowTheVoucherItsReceiptAndTheReceiptsLines()
        Seed()
        Using f As New VoucherReversalForm(), boxes As New MessageBoxes()
            f.Show()
            f.MonthComboBox.SelectedIndex = 0
            Assert.Equal({New Date(Today.Year, 1, 1), New Date(Today.Year, 1, 31)}, {CDate(f.txt_tu_ngay.EditValue), CDate(f.ToDateEdit.EditValue)})
            f.MonthComboBox.Text = CStr(Today.Month)
            f.Lst_DanhMuc_XuLy.SelectedIndex = 3
            f.ProcessButton.PerformClick()
            Assert.Equal({"Mo nguoc hoan tat"}, boxes.Texts.ToArray())
            Assert.Equal(1, CInt(TestDatabase.Scalar("SELECT COUNT(*) FROM BP_CHUNG_TU_LQ WHERE SC = 'S1' AND ma_ct_lq = 'PN' AND So_trang = 'P7'")))
            f.OpenFixedAssetButton.PerformClick()
            Assert.Equal(1, f.DmGridView.RowCount)
            Assert.Equal("P7", f.VoucherGridView.GetFocusedRowCellValue("So_trang"))
            Assert.Equal("VT1", f.DetailGridView.GetFocusedRowCellValue("ma_vt"))
        End Using
    End Sub

    <Fact>
    Public Sub F3ListsTheMonthsVouchersFromTheDatesAsTheProgramsCultureShowsThem()
        Seed()
        TestDatabase.Exec("INSERT INTO BP_CHUNG_TU (SC, ma_ct, so_ct, ngay_ct) VALUES ('S0', 'HD', 'HD000', @p0)", New Date(Today.Year, Today.Month, 1).AddDays(-1))
        Dim culture = Threading.Thread.CurrentThread.CurrentCulture
        App.My.MyApplication.UseCulture()
        Try
            Using f As New VoucherReversalForm(), boxes As New MessageBoxes()
                f.Show()
                f.OpenFixedAssetButton.PerformClick()
                Assert.Empty(boxes.Texts)
                Assert.Equal(1, f.DmGridView.RowCount)
            End Using
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = culture : Globalization.CultureInfo.DefaultThreadCurrentCulture = Nothing
        End Try
    End Sub

    <Fact>
    Public Sub CtrlEOpensTheRelatedReceiptWithItsLines()
        Seed()
        TestDatabase.Exec("INSERT INTO BP_CHUNG_TU_LQ (SC, ma_ct_lq, So_trang, Md_lq) VALUES ('S1', 'PN', 'P7', '')")
        Using f As New VoucherReversalForm()
            f.Show()
            f.OpenFixedAssetButton.PerformClick()
            PressKey(f.VoucherGridControl, Keys.E Or Keys.Control)
            Dim screen = Application.OpenForms.Cast(Of Form)().Single(Function(x) x.Text = "Phiếu nhập hàng hóa P7")
            Dim grid = screen.Controls.OfType(Of DevExpress.XtraGrid.GridControl)().Single()
            Assert.Equal(1, CType(grid.MainView, DevExpress.XtraGrid.Views.Grid.GridView).RowCount)
            screen.Close()
        End Using
    End Sub
End Class
