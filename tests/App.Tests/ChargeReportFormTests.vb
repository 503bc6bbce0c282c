Imports App

Public Class ChargeReportFormTests
    <Fact>
    Public Sub OkWritesTheMonthsCostLedgerForTheUnitToItsWorkbook()
        TestDatabase.Create()
        Dim folder = NewExcelFolder()
        TestDatabase.Exec("INSERT INTO tb_nh_thuong_mai (ma_nh_thuong_mai, ten_nh_thuong_mai, hang_muc) VALUES ('818', N'Cơ quan 818', 'CO_QUAN'), ('900', N'Cơ quan 900', 'CO_QUAN'), ('M1', N'Máy 1', 'MAY_NH')")
        TestDatabase.Exec("INSERT INTO dmtk (Tk, Ten_tk) VALUES ('6271', N'Chi phí'), ('6272', N'Vật liệu')")
        TestDatabase.Exec("INSERT INTO Ct (ma_ct, so_ct, ngay_ct, tk_no, tk_co, so_tien) VALUES ('PC', '1', @p0, '6271', '111', 300)", Today)
        Using f As New ChargeReportForm()
            f.Show()
            Assert.False(f._txt_Madmco.Enabled)
            f.CheckEdit_Madmco.Checked = False
            Assert.True(f._txt_Madmco.Enabled)
            f.CmdOK.PerformClick()
            Assert.Equal(1000, f.Prg.Position)
            f._txt_Madmco.EditValue = "900" : f.CmdOK.PerformClick()
        End Using
        Assert.Equal(2, IO.Directory.GetFiles(folder).Length) ' 900's ledger goes to the default workbook
        Dim text = WorkbookText(IO.Path.Combine(folder, "8612.xls"))
        Assert.StartsWith("Cty CPTM WeldaLix|", text)
        Assert.Contains("|6271|111|300|", text)
    End Sub

    <Fact>
    Public Sub AccountListIsTheChartAndDecemberGivesItsCosts()
        TestDatabase.Create()
        Dim folder = NewExcelFolder()
        G.Von_bang_ngay = #12/31/2026#
        TestDatabase.Exec("INSERT INTO dmtk (Tk, Ten_tk) VALUES ('152', N'NVL kho'), ('331', N'Phải trả'), ('334', N'Lương'), ('621', N'NVL'), ('622', N'Nhân công'), ('627', N'Sản xuất chung')")
        TestDatabase.Exec("INSERT INTO Ct (ma_ct, so_ct, ngay_ct, tk_no, tk_co, so_tien) VALUES ('PC', '1', @p0, '622', '334', 8000000), ('PC', '2', @p0, '627', '334', 5600000), ('PN', '3', @p0, '152', '331', 9000000)", #12/20/2026#)
        Using f As New ChargeReportForm()
            f.Show()
            Assert.Equal(7, f.Txt_Matk.Properties.GetDataSourceRowCount())
            f._txt_tu_ngay.Text = #12/1/2026# : f._txt_den_ngay.Text = #12/31/2026# : f._txt_dstk_chiphi.Text = "621; 62-2;627"
            f.CmdOK.PerformClick()
        End Using
        Dim text = WorkbookText(IO.Path.Combine(folder, "so_chi_phi 12-2026.xls"))
        Assert.Contains("|Phanbochiphitrongthangnay|622|334|8000000|627|334|5600000", text)
        Assert.DoesNotContain("|152|331|", text) ' only the pairs of the accounts typed
    End Sub
End Class
