Imports Microsoft.Office.Interop

''' <summary>
''' The book of the working year's months From..To (the postings of VIEW_CT) to an Excel workbook, laid out as
''' each posting or as the sums by debit and credit account (OptCachlay), month by month with each month's sum
''' or as one table (OptCachLay_BRAVALIA), then the period's total.
''' </summary>
Partial Public NotInheritable Class LayoutExportForm
    ''' <summary>
    ''' Defaults the range to month 1 through the month of G.Von_bang_ngay, and the file to So_ plus
    ''' N() in ExcelFolder.
    ''' </summary>
    Private Sub LayoutExportForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        FromMonthBox.Text = "1" : ToMonthBox.Text = CStr(G.Von_bang_ngay.Month)
        SourceFileBox.Text = IO.Path.Combine(ExcelFolder, "So_" & N() & ".xls")
    End Sub

    Private Sub BrowseButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BrowseButton.Click
        ' The dialog opens at the current path; only OK replaces it.
        Using d As New SaveFileDialog With {.Filter = "Excel (*.xls)|*.xls", .FileName = SourceFileBox.Text}
            If d.ShowDialog(Me) = DialogResult.OK Then SourceFileBox.Text = d.FileName
        End Using
    End Sub

    ''' <summary>Months outside 1..12, the first after the last, or no file are refused.</summary>
    Private Sub OkButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OkButton.Click
        Dim a, b As Integer
        ' Checking a >= 1, b <= 12 and a <= b keeps both months within 1..12.
        If Not Integer.TryParse(FromMonthBox.Text, a) OrElse Not Integer.TryParse(ToMonthBox.Text, b) OrElse a < 1 OrElse b > 12 OrElse a > b OrElse SourceFileBox.Text.Trim() = "" Then
            MsgBox("Chọn tệp và tháng từ 1 đến 12, tháng đầu không sau tháng cuối.", MsgBoxStyle.Exclamation)
            Return
        End If
        ' Index 1 gives three columns (debit, credit, summed amount); any other index lists each
        ' posting in six. In both, so_tien is the last column. Each range includes @p0 and
        ' excludes @p1.
        Dim sql = If(OptCachlay.CheckedIndex = 1, "SELECT TK_No, TK_Co, SUM(so_tien) AS so_tien FROM VIEW_CT WHERE ngay_ct >= @p0 AND ngay_ct < @p1 GROUP BY TK_No, TK_Co ORDER BY TK_No, TK_Co",
            "SELECT ngay_ct, so_ct, dien_giai, TK_No, TK_Co, so_tien FROM VIEW_CT WHERE ngay_ct >= @p0 AND ngay_ct < @p1 ORDER BY ngay_ct, so_ct")
        ' Row 1 holds the title, row 2 stays blank, and data starts at row 3.
        Dim byMonth = OptCachLay_BRAVALIA.CheckedIndex = 0, row = 3, total As Decimal = 0
        Dim xl As Excel.Application = CreateObject("Excel.Application"), book = xl.Workbooks.Add(), ws As Excel.Worksheet = book.ActiveSheet
        ws.Cells(1, 1).Value = "SỔ CÁC BÚT TOÁN TỪ THÁNG " & a & " ĐẾN THÁNG " & b & " NĂM " & N()
        ws.Cells(1, 1).Font.Bold = True
        ExportProgress.Maximum = b - a + 1 : ExportProgress.Value = 0
        ' For example, with months 3..5, byMonth makes three passes (3, 4, 5). Otherwise a single
        ' pass queries from month 3's start to the start of month 6.
        For Each m In If(byMonth, Enumerable.Range(a, b - a + 1), {a})
            ' SUM over no rows gives DBNull, which is counted as 0.
            Dim t = AccQuery(sql, {Dau_thang(m), Dau_thang(If(byMonth, m, b)).AddMonths(1)}), v = t.Compute("SUM(so_tien)", ""), sum = If(IsDBNull(v), 0D, CDec(v))
            If byMonth Then ws.Cells(row, 1).Value = "Tháng " & m & "/" & N() : row += 1
            WriteTable(ws, t, row)
            row += t.Rows.Count + 1
            ' The month's sum goes in the last column, under so_tien. Adding 2 to row leaves a
            ' blank row.
            If byMonth Then ws.Cells(row, 1).Value = "Cộng tháng " & m : ws.Cells(row, t.Columns.Count).Value = sum : row += 2
            total += sum
            ExportProgress.Value = If(byMonth, m - a + 1, ExportProgress.Maximum)
        Next
        ' Column 3 or 6 is where so_tien sits for the chosen layout.
        ws.Cells(row, 1).Value = "Tổng cộng" : ws.Cells(row, 1).Font.Bold = True : ws.Cells(row, If(OptCachlay.CheckedIndex = 1, 3, 6)).Value = total
        ' Creates any missing folders on the path before saving.
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(IO.Path.GetFullPath(SourceFileBox.Text)))
        book.SaveAs(SourceFileBox.Text)
        ' Excel is shown only after the save and is left open.
        xl.Visible = True
    End Sub

    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ExitButton.Click
        Close()
    End Sub
End Class
