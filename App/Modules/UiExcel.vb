Imports Microsoft.Office.Interop

''' <summary>
''' Reports written to Excel through its automation objects (CreateObject("Excel.Application"); here the
''' stand-in under stubs/Excel). Each report goes to a new workbook saved under ExcelFolder.
''' </summary>
Public Module UiExcel
    Public ExcelFolder As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "Excel")
    ''' <summary>The workbook of the last monthly ledger (THUC_HIEN_IN_1_THANG).</summary>
    Public WB_HT As Excel.Workbook

    Private Function NewBook(ByRef xl As Excel.Application) As Excel.Workbook
        If xl Is Nothing Then xl = CType(CreateObject("Excel.Application"), Excel.Application)
        Return xl.Workbooks.Add()
    End Function

    Private Sub SaveBook(ByVal book As Excel.Workbook, ByVal fileName As String)
        IO.Directory.CreateDirectory(ExcelFolder)
        book.SaveAs(IO.Path.Combine(ExcelFolder, fileName))
        book.Application.Visible = True
    End Sub

    ''' <summary>A table from a row down: the column names in bold, then the rows (nulls left empty).</summary>
    Friend Sub WriteTable(ByVal ws As Excel.Worksheet, ByVal t As DataTable, ByVal row As Integer, Optional ByVal rowCount As Integer = -1, Optional ByVal colCount As Integer = -1)
        If rowCount < 0 Then rowCount = t.Rows.Count + 1
        If colCount < 0 Then colCount = t.Columns.Count
        For c As Integer = 1 To colCount
            ws.Cells(row, c).Value = t.Columns(c - 1).ColumnName
            ws.Cells(row, c).Font.Bold = True
            For r As Integer = 1 To rowCount - 1
                Dim v As Object = t.Rows(r - 1)(c - 1)
                If Not IsDBNull(v) Then ws.Cells(row + r, c).Value = v
            Next
        Next
    End Sub

    ''' <summary>The table's first rows and columns (header included) into a new workbook, from the start row.</summary>
    Public Sub Sd_xls_with_format_through_datatable(ByRef xl As Excel.Application, ByVal t As DataTable, ByVal rowCount As Integer, ByVal colCount As Integer, ByVal startRow As Integer)
        Dim book As Excel.Workbook = NewBook(xl)
        WriteTable(book.ActiveSheet, t, startRow, rowCount, colCount)
        SaveBook(book, If(t.TableName = "", "Data", t.TableName) & ".xls")
    End Sub

    ''' <summary>A title in one cell of a sheet of the active workbook (from 1), merged over the next cells, its column widened.</summary>
    Public Sub Sd_Add_title_to_excel(ByVal xl As Excel.Application, ByVal column As String, ByVal row As Integer, ByVal fontName As String, ByVal text As String, ByVal mergeCells As Integer, ByVal columnWidth As Integer, ByVal bold As Boolean, ByVal italic As Boolean, ByVal sheet As String)
        Dim ws As Excel.Worksheet = xl.ActiveWorkbook.Worksheets(CInt(sheet))
        Dim cell As Excel.Range = ws.Range(column & row)
        cell.Value = text
        cell.Font.Name = fontName
        cell.Font.Bold = bold
        cell.Font.Italic = italic
        ws.Columns(column).ColumnWidth = columnWidth
        If mergeCells > 1 Then ws.Range(cell, ws.Cells(row, cell.Column + mergeCells - 1)).Merge()
        If xl.ActiveWorkbook.FullName <> "" Then xl.ActiveWorkbook.Save()
    End Sub

    ''' <summary>A catalog table into a grid (a GridControl, when given) and into an Excel 97-2003 workbook named after it.</summary>
    Public Sub ExportGridTOExcel_Version2003(ByVal grid As Object, ByVal table As String, ParamArray options() As String)
        Dim t As New DataTable
        Using da As New SqlClient.SqlDataAdapter("SELECT * FROM " & table, SqlConn)
            da.Fill(t)
        End Using
        If TypeOf grid Is DevExpress.XtraGrid.GridControl Then CType(grid, DevExpress.XtraGrid.GridControl).DataSource = t
        Dim xl As Excel.Application = Nothing
        Dim book As Excel.Workbook = NewBook(xl)
        WriteTable(book.ActiveSheet, t, 1)
        SaveBook(book, table.Trim("["c, "]"c).Replace("\", "_") & ".xls") ' a user "domain\name" names no folder
    End Sub

    ''' <summary>The revenue ledger: unit and period on top, then the table's rows; "0" in colorMode prints in black.</summary>
    Public Sub ExcelGiaiPhapSelrozo(ByVal t As DataTable, ByVal unit As String, ByVal colorMode As String, ByVal period As String)
        Dim xl As Excel.Application = Nothing
        Dim book As Excel.Workbook = NewBook(xl)
        Dim ws As Excel.Worksheet = book.ActiveSheet
        ws.Cells(1, 1).Value = "SỔ CÁI CHI TIẾT DOANH THU"
        ws.Cells(1, 1).Font.Bold = True
        ws.Cells(2, 1).Value = "Đơn vị: " & unit
        ws.Cells(3, 1).Value = "Kỳ: " & period
        If t IsNot Nothing Then WriteTable(ws, t, 5)
        SaveBook(book, "so_cai_chi_tiet_doanh_thu " & period & ".xls")
    End Sub

    ''' <summary>
    ''' The monthly cost ledger in Excel: the unit's name and address, the month and period, the accounts,
    ''' the grids that fill_to_Grid_vw filled (GridControl1, GridControl2), the place and date; saved as
    ''' the template's file name (a unit without one: "so_chi_phi month-year.xls"). Progress runs to its end.
    ''' </summary>
    Public Sub THUC_HIEN_IN_1_THANG(ByVal toDate As String, ByVal accounts As String, ByVal fromDate As String, ByVal year As String, ByVal month As String, ByVal progress As DevExpress.XtraEditors.ProgressBarControl, ByVal printDate As String, ByRef book As Excel.Workbook, ByVal unitName As String, ByVal template As String, ByVal placeAndDate As String, ByVal unitCode As String, ByVal address As String)
        Dim xl As Excel.Application = Nothing
        book = NewBook(xl)
        Dim ws As Excel.Worksheet = book.ActiveSheet
        Dim head() As String = {unitName, address, "", Convert_font_Unicode("SỔ CHI PHÍ THÁNG " & month & "/" & year), fromDate & " - " & toDate, accounts}
        For i As Integer = 0 To head.Length - 1
            ws.Cells(i + 1, 1).Value = head(i)
        Next
        ws.Cells(4, 1).Font.Bold = True
        Dim row As Integer = head.Length + 2
        For Each name As String In {"GridControl1", "GridControl2"}
            Dim g As DevExpress.XtraGrid.GridControl = Nothing
            If FilledGrids.TryGetValue(name, g) AndAlso TypeOf g.DataSource Is DataTable Then
                Dim t As DataTable = g.DataSource
                WriteTable(ws, t, row)
                row += t.Rows.Count + 2
            End If
        Next
        ws.Cells(row, 1).Value = placeAndDate
        SaveBook(book, If(template, "so_chi_phi " & month & "-" & year & ".xls"))
        progress.Position = progress.Properties.Maximum
    End Sub
End Module

''' <summary>Queries of the cost ledger (ChargeReportForm).</summary>
Public Module UiLedger
    ''' <summary>
    ''' The query a description names ("group_/_group_/_amount"): the ledger's amounts by debit and credit
    ''' account, up to the date (the balance) or between the two dates (the month's postings), for the
    ''' accounts given (all when none), as a derived table named after the amount, ended by ";".
    ''' </summary>
    Public Function call_don_tu_nhieu_mo_ta(ByVal count As Integer, ByVal accounts() As String, ByVal description As String, ByVal fromDate As String, Optional ByVal toDate As String = Nothing) As String
        Dim parts() As String = description.Split("/"c)
        Dim amount As String = parts(parts.Length - 1).Trim("_"c)
        Dim codes = accounts.Take(count + 1).Where(Function(a) a <> "").Select(Function(a) gbDBQuote(a)).ToList()
        Dim dayAfter As String = gbDBQuote(CDate(If(toDate, fromDate)).AddDays(1).ToString("yyyy-MM-dd"))
        Dim where As String = If(toDate Is Nothing, "", "Ngay_ct >= " & gbDBQuote(fromDate) & " AND ") & "Ngay_ct < " & dayAfter &
            If(codes.Count = 0, "", " AND (TK_No IN (" & String.Join(",", codes) & ") OR TK_Co IN (" & String.Join(",", codes) & "))")
        Return "SELECT * FROM (SELECT TK_No, TK_Co, SUM(So_tien) AS [" & amount & "] FROM VIEW_CT WHERE " & where & " GROUP BY TK_No, TK_Co) AS " & amount & ";"
    End Function

    Public Function thaytheochuoi(ByVal s As String, ByVal find As String, ByVal replacement As String) As String
        Return Replace(s, find, replacement)
    End Function
End Module

''' <summary>The keys of a form's fields.</summary>
Public NotInheritable Class p
    ''' <summary>Enter moves on to the next field.</summary>
    Public Shared Sub ConvertKey(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
    End Sub
End Class
