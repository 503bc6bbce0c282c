Imports App

Public Class WarehouseTransferFormTests
    Implements IDisposable
    ' The form reads dates written day first, as the program's Vietnamese users write them.
    Private ReadOnly culture As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture

    Public Sub New()
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("vi-VN")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Threading.Thread.CurrentThread.CurrentCulture = culture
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
End Class
