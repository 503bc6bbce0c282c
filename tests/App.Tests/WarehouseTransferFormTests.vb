Imports App

Public Class WarehouseTransferFormTests
    Implements IDisposable
    ' The form reads dates written day first, in the culture that the program's start sets.
    Private ReadOnly culture As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture

    Public Sub New()
        App.My.MyApplication.UseCulture()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Threading.Thread.CurrentThread.CurrentCulture = culture
        Globalization.CultureInfo.DefaultThreadCurrentCulture = Nothing
    End Sub

    <Fact>
    Public Sub OpensFromItsMenuItemOnTheYearsFirstAndLastDay()
        TestDatabase.Create()
        Dim m = MainMenuAlias.f_L_Menu
        Try
            m.Show()
            m.Bar_xlct_02_01.PerformClick()
            Using f = Application.OpenForms.OfType(Of WarehouseTransferForm)().Single()
                Assert.Equal("01/01/" & Today.Year, f.FromDateEdit.Text)
                Assert.Equal("31/12/" & Today.Year, f.txt_Den_ngay.Text)
            End Using
        Finally
            m.Dispose()
        End Try
    End Sub
    <Fact>
    Public Sub OpeningShowsTheBookTheMonthAndTheWarehousesLeftOut()
        TestDatabase.Create()
        TestDatabase.Exec("INSERT INTO bDanhMucMaKhoHang (MK_Kho, Ten_Kho, Ren_Dong) VALUES ('K1', N'Kho 1', 'K1'), ('K2', N'Kho 2', 'K2'), ('K3', N'Kho 3', 'K3')")
        Using f As New WarehouseTransferForm()
            f.Show()
            Assert.StartsWith("Sổ tổng hợp: " & tenDB, f.DatabaseListLabel.Text)
            Assert.Equal(Format(Now, "MM"), f.MonthComboBox.Text)
            Assert.False(f.MonthComboBox.Enabled)
            Assert.Equal("K1,K2,K3", f.UnprocessedWarehouseEdit.Text)
            f.WarehouseCodeEdit.EditValue = "K1,K2" : f.TransferCheck.Checked = True
            Assert.Equal("K3", f.UnprocessedWarehouseEdit.Text)
        End Using
    End Sub
    <Fact>
    Public Sub ProcessingPricesTheMonthsIssuesAtTheAverage()
        TestDatabase.Create()
        TestDatabase.Exec("INSERT INTO Ct (ma_ct, so_ct, ngay_ct, tk_no, tk_co, ma_vt, ma_kho, so_luong, so_tien) VALUES ('PN', 'PN01', @p0, '156', '331', 'VT01', 'K1', 10, 1000000), ('PN', 'PN02', @p0, '156', '331', 'VT01', 'K1', 10, 1400000), ('PX', 'PX01', @p0, '632', '156', 'VT01', 'K1', 5, 0)", New Date(N(), Today.Month, 1))
        Using f As New WarehouseTransferForm(), boxes As New MessageBoxes()
            f.Show()
            WhenShown(Of mm)(Sub(d) d.OkButton.PerformClick())
            f.ProcessButton.PerformClick()
        End Using
        Assert.Equal(600000D, CDec(TestDatabase.Scalar("SELECT so_tien FROM Ct WHERE so_ct = 'PX01'")))
    End Sub
End Class
