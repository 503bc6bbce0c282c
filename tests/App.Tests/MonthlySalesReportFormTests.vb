Imports App

Public Class MonthlySalesReportFormTests
    Implements IDisposable
    ' The form reads dates written day first, as the program's Vietnamese users write them.
    Private ReadOnly culture As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture

    Public Sub New()
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("vi-VN")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Threading.Thread.CurrentThread.CurrentCulture = culture
    End Sub
    Private Shared Function Open() As MonthlySalesReportForm
        TestDatabase.Create()
        TestDatabase.Exec("INSERT INTO Vc_hop_dong (So_hop_dong) VALUES ('HD02'), ('HD01')")
        Global.App.My.MyProject.Forms.RibbonForm = Nothing
        Dim f As New MonthlySalesReportForm()
        f.Show()
        Return f
    End Function

    <Fact>
    Public Sub OpeningChoosesTheFirstContractAndAMonthGivesThePeriod()
        Using f = Open()
            Assert.Equal("HD01", f.ContractNumberLookup.EditValue)
            f.MonthEditor.Value = 2
            Dim y = f.FromDateEditor.DateTime.Year
            Assert.Equal(New Date(y, 2, 1), f.FromDateEditor.DateTime.Date)
            Assert.Equal(New Date(y, 3, 1).AddDays(-1), f.ToDateEditor.DateTime.Date)
        End Using
    End Sub

    <Fact>
    Public Sub PrintingAllCustomersLocksTheirLookupAndExitKeepsTheFormForLater()
        Using f = Open()
            f.PrintAllCustomersCheck.Checked = True
            Assert.True(f.CustomerLookup.ReadOnly)
            Assert.False(f.CustomerCodeLabel.Enabled)
            f.ExitButton.PerformClick()
            Assert.False(f.Visible)
            Assert.False(f.IsDisposed)
        End Using
    End Sub

    <Fact>
    Public Sub OkSumsThePeriodsInvoicesPerContractIntoAWorkbookAndTheList()
        Dim folder = NewExcelFolder()
        Using f = Open()
            TestDatabase.Exec("INSERT INTO dmdtpn (Ma_dtpn, Ten_dtpn) VALUES ('KH01', N'Công ty A'), ('KH02', N'Công ty B')")
            For Each l In {"HD0001|05|KH01|HD01|300000", "HD0002|10|KH02|HD02|1000000", "HD0003|10|KH02|HD02|200000"}
                Dim v = l.Split("|"c)
                TestDatabase.Exec("INSERT INTO Ct (ma_ct, so_ct, ngay_ct, kieu_ct, tk_no, tk_co, ma_kh, so_hop_dong, so_tien, tien_thue) VALUES ('HD', @p0, @p1, @p2, '131', @p3, @p4, @p5, @p6, @p7)",
                                  v(0), New Date(2026, 12, CInt(v(1))), "Hoá đơn", "511", v(2), v(3), CDec(v(4)), CDec(v(4)) / 10)
                TestDatabase.Exec("INSERT INTO Ct (ma_ct, so_ct, ngay_ct, kieu_ct, tk_no, tk_co, ma_kh, so_hop_dong, so_tien) VALUES ('HD', @p0, @p1, N'Thuế GTGT', '131', '3331', @p2, @p3, @p4)", v(0), New Date(2026, 12, CInt(v(1))), v(2), v(3), CDec(v(4)) / 10)
            Next
            f.FromDateEditor.Value = #12/1/2026# : f.ToDateEditor.Value = #12/12/2026# : f.RevenueListEditor.Text = "511"
            f.OkButton.PerformClick()
            f.ListAllButton.PerformClick()
        End Using
        Assert.Contains("HD02|KH02|Công ty B|2|1200000", WorkbookText(IO.Path.Combine(folder, "Data.xls")))
        Assert.EndsWith("Thanh_toan|HD01|KH01|Công ty A|1|300000|0|30000|330000|HD02|KH02|Công ty B|2|1200000|0|120000|1320000", WorkbookText(IO.Path.Combine(folder, "Bangtam_" & Global.App.My.MyProject.Forms.SMenu.Lbl_nguoi_su_dung.Text & ".xls")))
    End Sub
End Class
