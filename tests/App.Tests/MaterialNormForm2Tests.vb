Imports App

Public Class MaterialNormForm2Tests
    ''' <summary>Product TP1 received this month (the month the list opens on) and material NL1; one norm line entered.</summary>
    Private Shared Function EnterOneNorm() As MaterialNormForm2
        TestDatabase.Create()
        TestDatabase.Exec("INSERT INTO dsthanhpham (sophat, mahang, tenhang, ngayNK) VALUES ('P1', 'TP1', N'Bánh', @p0)", New Date(Today.Year, Today.Month, 5))
        TestDatabase.Exec("INSERT INTO timnguyenlieu (Ma_vt, ten_nguyenlieu, dvt) VALUES ('NL1', N'Bột', 'kg')")
        Dim f As New MaterialNormForm2()
        f.Show()
        f.PrintButton.PerformClick()
        f.ProductCodeLookUp.EditValue = "TP1"
        Raise(f.MaterialCodeLookUp, "OnEnter", EventArgs.Empty)
        f.MaterialCodeLookUp.EditValue = "NL1"
        f.TxtLuongNhap.Text = "100"
        f.NormPerProductEdit.Text = "2"
        PressKey(f.NormPerProductEdit, Keys.Enter)
        Return f
    End Function

    <Fact>
    Public Sub NormLinesEnteredForAProductArePrintedToAWorkbook()
        Dim folder = NewExcelFolder()
        Using f = EnterOneNorm()
            Assert.Equal("Bánh", f.ProductNameEdit.Text)
            Assert.Null(f.MaterialCodeLookUp.EditValue)
            f.PrintAllButton.PerformClick()
        End Using
        Dim text = WorkbookText(IO.Path.Combine(folder, "Dinh_muc_nguyen_lieu.xls"))
        Assert.Equal("Ma_thanh_pham|Ten_thanh_pham|Ma_nguyen_lieu|Ten_nguyen_lieu|Don_vi_tinh|So_luong|TP1|Bánh|NL1|Bột|kg|100", text)
    End Sub
End Class
