Imports App

Public Class ReportPrintForm9Tests
    ''' <summary>What loadform's source grid offers: its filter, order and grouping.</summary>
    Public Class SourceGrid
        Public Property RowFilter As String
        Public Property SortString As String
        Public Property GroupByString As String
    End Class

    <Fact>
    Public Sub OkOnTheRevenueLedgerOrdersAndFiltersTheSourceGrid()
        TestDatabase.Create()
        TestDatabase.Exec("INSERT INTO Ct (ma_ct, so_ct, ngay_ct, tk_no, tk_co, so_tien) VALUES ('HD', '1', @p0, '131', '5111', 100)", Today)
        Dim grid As New SourceGrid With {.SortString = "x", .GroupByString = "x"}
        Using src As New Form(), f As New ReportPrintForm9()
            f.loadform("so_cai_chi_tiet_doanh_thu", src, grid)
            f.CmdOK.PerformClick()
        End Using
        Assert.Equal(" and 1=1", grid.RowFilter)
        Assert.Equal("[ngay_ct]", grid.SortString)
        Assert.Equal("", grid.GroupByString)
    End Sub

    <Fact>
    Public Sub ListAllWritesTheRevenueLedgersWorkbook()
        TestDatabase.Create()
        Dim folder = NewExcelFolder()
        Using src As New Form(), f As New ReportPrintForm9()
            f.loadform("so_cai_chi_tiet_doanh_thu", src, New SourceGrid())
            f.ListAllButton.PerformClick()
        End Using
        Dim book = IO.Directory.GetFiles(folder).Single()
        Assert.StartsWith("SỔ CÁI CHI TIẾT DOANH THU|", WorkbookText(book))
    End Sub
End Class
