Imports App

Public Class ReportPrintForm9Tests
    Implements IDisposable
    ' The form reads back its dates day first, in the culture that the program's start sets.
    Private ReadOnly culture As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture

    Public Sub New()
        App.My.MyApplication.UseCulture()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Threading.Thread.CurrentThread.CurrentCulture = culture
        Globalization.CultureInfo.DefaultThreadCurrentCulture = Nothing
    End Sub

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
    Public Sub AMonthFirstDateFormatOpensOnTheCurrentMonth()
        TestDatabase.Create()
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-US")
        Using src As New Form(), f As New ReportPrintForm9()
            f.loadform("so_cai_chi_tiet_doanh_thu", src, New SourceGrid())
            Assert.Equal(New Date(Today.Year, Today.Month, 1), CDate(f.FromDateEditor.Value))
            Assert.Equal(Today.Month, CInt(f.cboThang.Value))
        End Using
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
    <Fact>
    Public Sub TheMenuOpensItOverTheContractLedgerWhichShowsTheChosenMonthsContractRows()
        TestDatabase.Create()
        For Each r In {"1|3|5|C1", "2|3|20|C2", "3|4|2|C1", "4|3|7|"}
            Dim v = r.Split("|"c)
            TestDatabase.Exec("INSERT INTO Ct (ma_ct, so_ct, ngay_ct, tk_no, tk_co, so_tien, so_hop_dong) VALUES ('HD', @p0, @p1, '131', '511', 100, @p2)", v(0), New Date(Today.Year, CInt(v(1)), CInt(v(2))), If(v(3) = "", Nothing, v(3)))
        Next
        TestDatabase.Exec("INSERT INTO Vc_hop_dong (So_hop_dong) VALUES ('C1'), ('C2')")
        TestDatabase.Exec("INSERT INTO dmtk (Tk, Ten_tk) VALUES ('111', N'Tiền mặt')")
        Dim m = MainMenuAlias.f_L_Menu, before = Application.OpenForms.Cast(Of Form)().ToList()
        Try
            m.Show()
            m.Bar_So_kthd_07.PerformClick()
            Dim f = Application.OpenForms.OfType(Of ReportPrintForm9)().Single()
            f.cboThang.Value = 3
            f.ContractNoCombo.Value = "C1"
            f.CmdOK.PerformClick()
            Dim report = Application.OpenForms.Cast(Of Form)().Single(Function(x) x.Text = m.Bar_So_kthd_07.Caption)
            Dim rows = CType(report.Controls.OfType(Of ReportGrid)().Single().DataSource, DataTable)
            Assert.Equal({"1"}, rows.Rows.Cast(Of DataRow)().Select(Function(x) CStr(x("So_ct"))).ToArray())
        Finally
            For Each x In Application.OpenForms.Cast(Of Form)().Except(before).ToList()
                x.Dispose()
            Next
            m.Dispose()
        End Try
    End Sub
End Class
