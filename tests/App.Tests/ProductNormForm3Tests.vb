Imports App

Public Class ProductNormForm3Tests
    <Fact>
    Public Sub OpensOnTheLatestPeriodShowsItsMaterialNormsAndSavesTheNormTyped()
        TestDatabase.Create()
        Using f As New ProductNormForm3(), boxes As New MessageBoxes()
            f.Show()
            f.ProductNormTextBox.Text = "4" : f.SaveButton.PerformClick() ' no period listed: refused
            Assert.Equal("Chưa có kỳ để lưu định mức.", boxes.Texts.Single())
        End Using
        TestDatabase.Exec("INSERT INTO dsthanhpham (sophat, mahang, tenhang, ngayNK, soluong) VALUES ('20071201', 'TP1', N'Bánh', @p0, 10), ('20071101', 'TP1', N'Bánh', @p1, 4)", New Date(2007, 12, 10), New Date(2007, 11, 10))
        TestDatabase.Exec("INSERT INTO timnguyenlieu (Ma_vt, ma1, mahang, ten_nguyenlieu, dvt) VALUES ('NL1', 'NL1', 'BOT', N'Bột', 'kg'), ('NL2', 'NL2', 'DUONG', N'Đường', 'kg')")
        TestDatabase.Exec("INSERT INTO ktmuahangck (giaidoan, ma_tp, ma_nl, dinhmuc_1_sp) VALUES ('200712', 'TP1', 'NL1', 2), ('200711', 'TP1', 'NL2', 3)")
        TestDatabase.Exec("INSERT INTO Ct (ma_ct, so_ct, ngay_ct, tk_no, tk_co, ma_vt, so_luong, so_tien) VALUES ('PN', '1', '2007-12-01', '1521', '331', 'NL1', 100, 500000), ('PX', '2', '2007-12-05', '154', '1521', 'NL1', 50, 250000), ('PN', '3', '2007-12-02', '1521', '331', 'NL2', 10, 20000)")
        Using f As New ProductNormForm3(), boxes As New MessageBoxes()
            f.Show()
            Assert.Equal("Tháng 12 năm 2007", f.StageLabel.Text)
            Dim v = f.NormGridView
            Assert.Equal(1, v.RowCount)
            Assert.Equal("BOT", v.GetRowCellValue(0, "mahang"))
            Assert.Equal(20.0, CDbl(v.GetRowCellValue(0, "soluong")))
            Assert.Equal(100000.0, CDbl(v.GetRowCellValue(0, "tonggiatri")))
            f.Cmd_next_nl.PerformClick()
            Assert.Equal(100000.0, CDbl(v.GetRowCellValue(0, "tonggiatri")))
            For Each nl In {"NL1", "NL2"}
                f.ProductCodeLookUp.EditValue = "TP1" : f.MaterialCodeLookUp.EditValue = nl : f.ProductNormTextBox.Text = If(nl = "NL1", "4", "3")
                f.SaveButton.PerformClick()
            Next
            f.MaterialCodeLookUp.EditValue = "NL1" : f.ProductNormTextBox.Text = ""
            f.SaveButton.PerformClick() ' refused: NL1's norm stays
            Assert.Equal("Định mức không hợp lệ.", boxes.Texts.Single())
        End Using
        Assert.Equal(2, TestDatabase.Scalar("SELECT COUNT(*) FROM ktmuahangck WHERE giaidoan = '200712'"))
        Using f As New ProductNormForm3()
            f.Show()
            Assert.Equal({"BOT=40", "DUONG=30"}, CType(f.NormGrid.DataSource, DataTable).Rows.Cast(Of DataRow)().Select(Function(r) r("mahang") & "=" & CDbl(r("soluong"))))
        End Using
    End Sub
End Class
