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
        TestDatabase.Exec("INSERT INTO bDanhMucMaKhoHang (MK_Kho, Ten_Kho, Ren_Dong) VALUES ('K1', N'Kho 1', 'K1'), ('K2', N'Kho 2', 'K2')")
        Using f As New WarehouseTransferForm()
            f.Show()
            Assert.StartsWith("Sổ tổng hợp: " & tenDB, f.DatabaseListLabel.Text)
            Assert.Equal(Format(Now, "MM"), f.MonthComboBox.Text)
            Assert.False(f.MonthComboBox.Enabled)
            Assert.Equal("K1,K2", f.UnprocessedWarehouseEdit.Text)
        End Using
    End Sub
    <Fact>
    Public Sub ProcessingBeforeTheOpeningStockSaysSo()
        TestDatabase.Create()
        Using f As New WarehouseTransferForm(), boxes As New MessageBoxes()
            f.Show()
            f.ProcessButton.PerformClick()
            Assert.StartsWith("Chưa tính tồn đầu kỳ", Assert.Single(boxes.Texts))
        End Using
    End Sub

    <Fact>
    Public Sub ProcessingHandsTheChoicesToTheTransferDialogWhichLogsTheRequest()
        TestDatabase.Create()
        TestDatabase.Exec("CREATE TABLE Tmp_tkTonKho (Mk_Kho nvarchar(20) NULL)")
        TestDatabase.Exec("INSERT INTO Tmp_tkTonKho (Mk_Kho) VALUES ('K1')")
        Using f As New WarehouseTransferForm()
            f.Show()
            f.UnprocessedWarehouseEdit.Text = "K9"
            f.ExportToExcelCheck.Checked = True
            Dim seen As String = Nothing
            WhenShown(Of mm)(Sub(d)
                                 seen = d.Txt_KhoKPXL.Text & "|" & d.i_Thang & "|" & d.opt_XuatExcel.Checked & "|" & d.Opt_GopTheoHoaDon.Checked
                                 d.OkButton.PerformClick()
                             End Sub)
            f.ProcessButton.PerformClick()
            Assert.Equal("K9|" & Today.Month & "|True|False", seen)
        End Using
        Assert.Equal("19", TestDatabase.Scalar("SELECT Ma_CN FROM BrariTor_DACID"))
    End Sub
End Class
