#Region "Imports"
Imports System.Data.SqlClient
#End Region
''' <summary>
''' Ledger window. The designer half declares the menus, header fields and paging controls, and the
''' constructor here attaches their click and edit handlers.
''' </summary>
Public NotInheritable Class LedgerForm
    ''' <summary>
    ''' Set only when ReadBook loads a book from a table; Nothing for books worked out from
    ''' vouchers, so EditEnding can only save rows of a table book.
    ''' </summary>
    Dim adp As SqlDataAdapter
    ''' <summary>
    ''' dt holds every row of the current book; dt_NhomVT_paging is a separate copy of just the rows
    ''' on the page shown, and it is the grid's data source.
    ''' </summary>
    Dim dt, dt_DVT, dt_NhomVT, dt_NhomVT_paging, dt_Config As DataTable
    Dim myCon As System.Data.SqlClient.SqlConnection
    Private Kenh As String, CnStr As String
    Dim DanhMuc As String
    Dim ChungTu As String
    Dim ID As String
    Dim ID_DMKH As String
    Dim Makho As String
    Dim MaLO As String
    Dim strSQL As String
    Dim msql, sqlktra As String
    Dim st_SoDong_DuocHienThi, st_SoDong_La As String
    ''' <summary>
    ''' Paging state set by ShowPage: rows in the book, rows per page, page count and current page
    ''' (1-based, always within 1 to the page count).
    ''' </summary>
    Dim i_Tong_So_Dong As Integer
    Dim i_So_Dong_Tren_Trang As Integer
    Dim i_Tong_So_Trang As Integer
    Dim i_Trang_Hien_Hanh As Integer
    ''' <summary>
    ''' Grid index, within the page, of the row being edited; EditBegun sets it and EditEnding reads
    ''' it.
    ''' </summary>
    Dim i_Dong_Hien_Hanh As Integer
    Dim st_SoDong_Le As String

    Dim strLinkCell, strThangHang As String
    Dim strMaCV, strMaLoSXCV As String

    Dim strSoDuoi0_, strSoDuoi1_, strSoDuoi2_ As String
    Dim strSoDuoi3_, strSoDuoi4_, strSoDuoi5_ As String
    Dim strSoDuoi6_ As String
    Dim ArrConfig() As String
    Dim strSoDuoi7_, strSoDuoi8_ As String

    Dim strCongCuoi0_, strCongCuoi1_, strCongCuoi2_ As String
    Dim dlgKQ As System.Windows.Forms.DialogResult
    Dim CommandBuilder As SqlCommandBuilder
    Dim Ngay_dau_ky, Ngay_cuoi_ky As Integer

    ''' <summary>
    ''' Zero-based index in dt of the first row on the shown page; GoRow and EditEnding add it to a
    ''' page index to get a book index.
    ''' </summary>
    Dim Tu_Dong_Dau As Integer
    Dim Tu_Dong_Cuoi As Integer
    Dim Kiem_Tra_Phan_Trang As Integer
    Dim Kiem_Tra_Phan_Trang_Tu As Integer

    Dim Tu_Trang_Dau As Integer
    Dim Tu_Trang_Cuoi As Integer
    Dim Tu_Trang_Truoc As Integer
    Dim Tu_Trang_Sau As Integer

    Dim Kiem_Tra_Ds_ChiTiet As Boolean
    Dim DynamicConditional_Grouping As Boolean
    Dim CoTinhToanButToanThue As Boolean

    Dim DS_TK_NO_0 As List(Of String)
    Dim DS_TK_CO_0 As List(Of String)
    Dim DS_TK_NO_1 As List(Of String)
    Dim DS_TK_CO_1 As List(Of String)
    Dim Assign_Config As Double

    Public CompanyCode As String
    Public BranchCode As String
    Public FiscalYear As String
    Public AccountCode As String
    Public UserCode As String
    Public UnitCode As String

    '--------
    Private strC_Makho As String
    Private strC_Tenkho As String
    Private strC_MaLo As String
    Private strC_Tenlo As String

    Private Dong_Hien_Hanh As String
    Private Trang_Hien_Hanh As String
    Private Tong_So_Trang As String
    Private Tong_So_Dong As String

    Dim strCongCuoi3_, strCongCuoi4_, strCongCuoi5_ As String

    'Tổng cộng
    Dim Tong_Cong_So_Dau As Xceed.Grid.SummaryRow
    Dim m_SoNgayDauKy As Date
    Dim m_SoNgayCuoiKy As Date
    Private bln_rows As Boolean
    Private bln_CoColumnFill As Boolean

    'Tìm kiếm trên lưới tìm kiếm
    Private bln_SetAutoFilter As Boolean
    Private bln_CheckFillter As Boolean
    Private bln_Enable_filter As Boolean
    Private bln_MoNhomVatTu As Boolean

    Dim ds_The As Xceed.Grid.InsertionRow

    Dim strMaBangCauHinh As String
    Dim strSQL_3 As String
    Public SelectedRowIndex As Integer

#Region "New"
    Public Sub New()
        MyBase.New()
        ' ReDim takes the upper bound, not the length, so the array holds exactly
        ' GetConstant(283316) elements, indexed from zero. A result of 5 gives ArrConfig(0) to
        ' ArrConfig(4). The array is sized before InitializeComponent, so it already exists when
        ' designer-created controls raise their first events.
        ReDim ArrConfig(ConstantLookup.GetConstant(283316) - 1)
        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ' The handlers must be attached after InitializeComponent. Before it, these WithEvents
        ' fields are Nothing and AddHandler would throw. Each AddHandler adds one more
        ' subscription, so attaching the same handler again to an event makes it run twice per
        ' click.
        AddHandler Me.DetailItem02.ItemClick, AddressOf Me.DetailItem02_ItemClick
        AddHandler Me.SummaryItem01.ItemClick, AddressOf Me.SummaryItem01_ItemClick
        AddHandler Me.SummaryItem02.ItemClick, AddressOf Me.SummaryItem02_ItemClick
        AddHandler Me.SummaryItem03.ItemClick, AddressOf Me.SummaryItem03_ItemClick
        AddHandler Me.SummaryItem05.ItemClick, AddressOf Me.SummaryItem05_ItemClick
        AddHandler Me.OtherItem04.ItemClick, AddressOf Me.OtherItem04_ItemClick
        AddHandler Me.OtherItem05.ItemClick, AddressOf Me.OtherItem05_ItemClick
        AddHandler Me.OtherItem06.ItemClick, AddressOf Me.OtherItem06_ItemClick
        AddHandler Me.OtherItem07.ItemClick, AddressOf Me.OtherItem07_ItemClick
        AddHandler Me.OtherItem08.ItemClick, AddressOf Me.OtherItem08_ItemClick
        ' Grid edits go through these three handlers on the row template, in the order beginning,
        ' begun, ending.
        AddHandler Me.DataRowTemplate.EditBeginning, AddressOf Me.DataRowTemplate_EditBeginning
        AddHandler Me.DataRowTemplate.EditBegun, AddressOf Me.DataRowTemplate_EditBegun
        AddHandler Me.DataRowTemplate.EditEnding, AddressOf Me.DataRowTemplate_EditEnding
        ' Paging buttons only compute a target page or row; ShowPage and GoRow clamp it, so a
        ' click at either end does nothing harmful.
        AddHandler Me.LastRowButton.Click, AddressOf Me.LastRowButton_Click
        AddHandler Me.FirstRowButton.Click, AddressOf Me.FirstRowButton_Click
        AddHandler Me.RefreshButton.Click, AddressOf Me.RefreshButton_Click
        AddHandler Me.CurrentPageTextBox.Enter, AddressOf Me.CurrentPageTextBox_Enter
        AddHandler Me.LastPageButton.Click, AddressOf Me.LastPageButton_Click
        AddHandler Me.NextPageButton.Click, AddressOf Me.NextPageButton_Click
        AddHandler Me.PreviousPageButton.Click, AddressOf Me.PreviousPageButton_Click
        AddHandler Me.FirstPageButton.Click, AddressOf Me.FirstPageButton_Click
        AddHandler Me.ShowAllButton.Click, AddressOf Me.ShowAllButton_Click
        AddHandler Me.DetailItem13.ItemClick, AddressOf Me.DetailItem13_ItemClick
        AddHandler Me.OtherItem09.ItemClick, AddressOf Me.OtherItem09_ItemClick
        AddHandler Me.OtherItem10.ItemClick, AddressOf Me.OtherItem10_ItemClick
        AddHandler Me.DetailItem14.ItemClick, AddressOf Me.DetailItem14_ItemClick
    End Sub
#End Region

#Region "Book"
    ''' <summary>The book chosen last (Nothing before one is): its rows in dt, the page shown in dt_NhomVT_paging; a table's book (DanhMuc its query) is saved by adp, a book worked out from the vouchers has none.</summary>
    Private Book As DevExpress.XtraBars.BarItem

    ''' <summary>
    ''' Each menu handler passes its own item to ShowBook, and ReadBook's Select Case picks the
    ''' query or computation by comparing that item to the fields.
    ''' </summary>
    Private Sub DetailItem02_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        ShowBook(e.Item)
    End Sub

    Private Sub DetailItem13_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        ShowBook(e.Item)
    End Sub

    Private Sub DetailItem14_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        ShowBook(e.Item)
    End Sub

    Private Sub SummaryItem01_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        ShowBook(e.Item)
    End Sub

    Private Sub SummaryItem02_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        ShowBook(e.Item)
    End Sub

    Private Sub SummaryItem03_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        ShowBook(e.Item)
    End Sub

    Private Sub SummaryItem05_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        ShowBook(e.Item)
    End Sub

    Private Sub OtherItem04_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        ShowBook(e.Item)
    End Sub

    Private Sub OtherItem05_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        ShowBook(e.Item)
    End Sub

    Private Sub OtherItem06_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        ShowBook(e.Item)
    End Sub

    Private Sub OtherItem07_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        ShowBook(e.Item)
    End Sub

    Private Sub OtherItem08_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        ShowBook(e.Item)
    End Sub

    ''' <summary>Prints the whole book shown.</summary>
    Private Sub OtherItem09_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        ' The report gets a copy of dt, so it cannot change the rows shown. Each column spec is
        ' "name|name|width", with width 100 for String columns and 75 for any other type.
        If dt IsNot Nothing Then AccReport(TableNameTextBox.Text, "Tháng " & MonthTextBox.Text & "/" & YearTextBox.Text, dt.Copy(), dt.Columns.Cast(Of DataColumn)().Select(Function(c) c.ColumnName & "|" & c.ColumnName & "|" & If(c.DataType Is GetType(String), 100, 75)).ToArray())
    End Sub

    Private Sub OtherItem10_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        ' Exports a copy of the whole book, not just the page shown.
        If dt IsNot Nothing Then AccExcel(Nothing, dt.Copy(), "So_ke_toan")
    End Sub

    Private Sub ShowBook(ByVal item As DevExpress.XtraBars.BarItem)
        ' Page 1 is shown only after a successful read; a refused month or year leaves the
        ' previous book and page on screen.
        If ReadBook(item) Then ShowPage(1)
    End Sub

    ''' <summary>Reads the book of item for the month and year typed (the working ones when none); a month or year that is not one is refused.</summary>
    Private Function ReadBook(ByVal item As DevExpress.XtraBars.BarItem) As Boolean
        ' A blank month or year is filled from G.Von_bang_ngay, and the value stays in the box, so
        ' later reads and the report title use it.
        If YearTextBox.Text.Trim() = "" Then YearTextBox.Text = G.Von_bang_ngay.Year
        If MonthTextBox.Text.Trim() = "" Then MonthTextBox.Text = G.Von_bang_ngay.Month
        ' Val reads the leading number, so "3x" gives 3 and "" gives 0, which the range check then
        ' refuses.
        Dim m = CInt(Val(MonthTextBox.Text)), y = CInt(Val(YearTextBox.Text))
        ' The year stays at or below 9998 so that d1.AddMonths(1) in the next step never goes past
        ' the last year Date can hold, even for month 12.
        If m < 1 OrElse m > 12 OrElse y < 1900 OrElse y > 9998 Then
            MsgBox("Tháng hoặc năm không hợp lệ.", MsgBoxStyle.Exclamation, Text)
            Return False
        End If
        ' d2 is the first day of the next month minus one day, so it is the month's last day, 28
        ' to 31 as the month requires. The same list a goes to AccArg and then to AccLedger.
        Dim d1 As New Date(y, m, 1), a As New List(Of Object), d2 = d1.AddMonths(1).AddDays(-1)
        ' The reset comes before the Select. Computed books therefore leave DanhMuc empty and adp
        ' Nothing, and EditBeginning refuses edits on them by checking DanhMuc.
        Book = item : DanhMuc = "" : adp = Nothing
        ' Select Case True runs the first Case whose expression is True. Of the items wired in
        ' New, only SummaryItem05 reaches Case Else.
        Select Case True
            Case item Is SummaryItem01 : DanhMuc = "SELECT Id, ngay_ct, so_ct, dien_giai, tk_no, tk_co, ma_dtpn_no, ma_dtpn_co, so_tien FROM Ct WHERE ngay_ct >= @p0 AND ngay_ct <= @p1 ORDER BY ngay_ct, so_ct, Id"
            Case item Is OtherItem04 : DanhMuc = "SELECT * FROM dmtk ORDER BY Tk"
            Case item Is OtherItem05 : DanhMuc = "SELECT * FROM dmdtpn ORDER BY Ma_dtpn"
            Case item Is OtherItem06 : DanhMuc = "SELECT * FROM dmvt ORDER BY Ma_vt"
            Case item Is OtherItem07 : DanhMuc = "SELECT * FROM dmct ORDER BY ma_ct"
            Case item Is OtherItem08 : DanhMuc = "SELECT * FROM So_du_tk WHERE Ngay >= @p0 AND Ngay <= @p1 ORDER BY Tk"
            ' LIKE with a trailing % matches account codes that start with the given digits: "111"
            ' for DetailItem02 and "112" for DetailItem13.
            Case item Is DetailItem02, item Is DetailItem13 : dt = AccLedger(d1, d2, " AND s.Tk LIKE " & AccArg(a, If(item Is DetailItem02, "111%", "112%")), a, False, True)
            Case item Is DetailItem14 : dt = AccLedger(d1, d2, " AND s.Ma_dtpn <> ''", a, False, True, "s.Ma_dtpn, s.ngay_ct, s.so_ct")
            Case item Is SummaryItem02 : dt = AccLedger(d1, d2, "", a, False, True, "s.Tk, s.ngay_ct, s.so_ct")
            ' Names come through a LEFT JOIN, so a code missing from dmtk still gives a row, with
            ' a null name.
            Case item Is SummaryItem03 : dt = AccBalances(d1, d2, "s.Tk", "t.Ten_tk", " LEFT JOIN dmtk t ON t.Tk = s.Tk", "", a, False)
            Case Else : dt = AccBalances(d1, d2, "s.Ma_dtpn", "d.Ten_dtpn", " LEFT JOIN dmdtpn d ON d.Ma_dtpn = s.Ma_dtpn", " AND s.Ma_dtpn <> ''", a, False)
        End Select
        ' Only table books get here. Each read builds a new connection and adapter, and Fill opens
        ' and closes the connection itself.
        If DanhMuc <> "" Then
            myCon = New SqlConnection(gf_CnStr_KeToan)
            adp = New SqlDataAdapter(DanhMuc, myCon)
            ' In a single-line If, both statements after Then are conditional, so the two date
            ' parameters are added only to queries that contain @p0.
            If DanhMuc.Contains("@p0") Then adp.SelectCommand.Parameters.AddWithValue("@p0", d1) : adp.SelectCommand.Parameters.AddWithValue("@p1", d2)
            ' The builder writes the UPDATE from the SELECT and needs a key column in it.
            ' OverwriteChanges makes the WHERE clause match on the key only, so a save overwrites
            ' whatever is in the database.
            CommandBuilder = New SqlCommandBuilder(adp) With {.ConflictOption = ConflictOption.OverwriteChanges}
            dt = New DataTable : adp.Fill(dt)
        End If
        ' The header fields are refreshed on every successful read, including a refresh of the
        ' same book.
        DatabaseTextBox.Text = ConnectionStrings.DatabaseName : ComputerNameTextBox.Text = Environment.MachineName
        TableNameTextBox.Text = item.Caption : CompanyNameLabel.Text = G.Dvsd
        Return True
    End Function

    ''' <summary>Shows page p of the book (the nearest one where there is no page p), RowCountTextBox's rows a page.</summary>
    Private Sub ShowPage(ByVal p As Integer)
        If dt Is Nothing Then Return
        i_So_Dong_Tren_Trang = CInt(Val(RowCountTextBox.Text))
        ' Both statements after Then are conditional: a blank, zero or negative row count becomes
        ' 50, and the box is corrected to match.
        If i_So_Dong_Tren_Trang < 1 Then i_So_Dong_Tren_Trang = 50 : RowCountTextBox.Text = "50"
        i_Tong_So_Dong = dt.Rows.Count
        ' The division gives a Double, so Ceiling rounds up. For example, 120 rows at 50 per page
        ' gives 2.4, which becomes 3 pages. An empty book still counts as 1 page.
        i_Tong_So_Trang = Math.Max(1, CInt(Math.Ceiling(i_Tong_So_Dong / i_So_Dong_Tren_Trang)))
        ' Clamps the request: page 0 becomes 1, and page 5 of 3 becomes 3.
        i_Trang_Hien_Hanh = Math.Min(Math.Max(p, 1), i_Tong_So_Trang)
        ' On page 3 at 50 rows per page, this gives 100, so the page holds dt rows 100 to 149.
        Tu_Dong_Dau = (i_Trang_Hien_Hanh - 1) * i_So_Dong_Tren_Trang
        ' Clone copies only the schema. The imported rows are separate copies, so an edit on the
        ' page reaches dt only through EditEnding.
        dt_NhomVT_paging = dt.Clone()
        For Each r In dt.Rows.Cast(Of DataRow)().Skip(Tu_Dong_Dau).Take(i_So_Dong_Tren_Trang) : dt_NhomVT_paging.ImportRow(r) : Next
        ' The grid's current cell is cleared before the source is swapped; GoRow then puts it on
        ' the new page's first row.
        LedgerGridControl.CurrentCell = Nothing : LedgerGridControl.DataSource = dt_NhomVT_paging
        CurrentPageTextBox.Text = i_Trang_Hien_Hanh : PageCountTextBox.Text = i_Tong_So_Trang
        FilterRowCountLabel.Text = i_Tong_So_Dong & " dòng"
        ' On an empty page, GoRow finds no row 0 and clears CurrentRowTextBox.
        GoRow(0)
    End Sub

    ''' <summary>Puts the cursor on row i of the page; CurrentRowTextBox tells its number in the book.</summary>
    Private Sub GoRow(ByVal i As Integer)
        If i < 0 OrElse i >= LedgerGridControl.Rows.Count Then CurrentRowTextBox.Text = "" : Return
        LedgerGridControl.CurrentCell = LedgerGridControl.Rows(i).Cells(0)
        ' Shows the row's position in the whole book, 1-based: on page 3 at 50 rows per page, page
        ' row 4 shows as 105.
        CurrentRowTextBox.Text = Tu_Dong_Dau + i + 1
    End Sub

    Private Sub FirstPageButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        ShowPage(1)
    End Sub

    Private Sub PreviousPageButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' From page 1 this asks for page 0, which ShowPage clamps back to 1; Next on the last page
        ' is clamped the same way.
        ShowPage(i_Trang_Hien_Hanh - 1)
    End Sub

    Private Sub NextPageButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        ShowPage(i_Trang_Hien_Hanh + 1)
    End Sub

    Private Sub LastPageButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        ShowPage(i_Tong_So_Trang)
    End Sub

    Private Sub FirstRowButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        GoRow(0)
    End Sub

    Private Sub LastRowButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        GoRow(LedgerGridControl.Rows.Count - 1)
    End Sub

    ''' <summary>Reads the book again and shows the page typed.</summary>
    Private Sub RefreshButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' A blank or non-numeric page box gives 0, which shows page 1; a page beyond the new page
        ' count shows the last page.
        If Book IsNot Nothing AndAlso ReadBook(Book) Then ShowPage(CInt(Val(CurrentPageTextBox.Text)))
    End Sub

    Private Sub CurrentPageTextBox_Enter(ByVal sender As Object, ByVal e As EventArgs)
        CurrentPageTextBox.SelectAll()
    End Sub

    Private Sub ShowAllButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        If dt Is Nothing Then Return
        ' Making one page hold every row shows the whole book. An empty book sets 1, because
        ' ShowPage would turn 0 into 50.
        RowCountTextBox.Text = Math.Max(dt.Rows.Count, 1)
        ShowPage(1)
    End Sub

    ''' <summary>Only a table's book is edited; a voucher line only outside a locked month.</summary>
    Private Sub DataRowTemplate_EditBeginning(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
        ' The grid is bound to a DataTable, so each bound item is a DataRowView, and its Row is
        ' the page copy being edited.
        Dim r = CType(LedgerGridControl.CurrentRow.DataBoundItem, DataRowView).Row
        If DanhMuc = "" Then
            MsgBox("Sổ này tính từ chứng từ, không sửa ở đây được.", MsgBoxStyle.Exclamation, Text)
            e.Cancel = True
        ElseIf r.Table.Columns.Contains("tk_no") Then
            e.Cancel = VcRefused(VcDateFault(CDate(r("ngay_ct"))))
        End If
    End Sub

    Private Sub DataRowTemplate_EditBegun(ByVal sender As Object, ByVal e As EventArgs)
        ' The index is recorded at edit start because EditEnding needs the same row even if the
        ' cursor has moved by then.
        i_Dong_Hien_Hanh = LedgerGridControl.CurrentRow.Index
    End Sub

    ''' <summary>Saves the line edited, in the book shown too; a voucher line whose accounts the chart lacks or whose date is locked goes back as it was.</summary>
    Private Sub DataRowTemplate_EditEnding(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
        ' EndEdit pushes the pending values into the DataRow so that RowState shows whether
        ' anything changed. An unchanged row skips the database entirely.
        Dim v = CType(LedgerGridControl.Rows(i_Dong_Hien_Hanh).DataBoundItem, DataRowView), r = v.Row
        v.EndEdit()
        If r.RowState = DataRowState.Unchanged Then Return
        Try
            ' Convert.ToString turns a DBNull account into "", so the check always gets strings. A
            ' refused line gets its old values back and is not saved.
            If r.Table.Columns.Contains("tk_no") AndAlso VcLinesRefused(CDate(r("ngay_ct")), Convert.ToString(r("tk_no")), Convert.ToString(r("tk_co"))) Then
                r.RejectChanges()
                Return
            End If
            ' Passing a one-row array sends only this row. A successful Update also accepts the
            ' row's changes, so the page copy returns to Unchanged.
            adp.UpdateCommand = CommandBuilder.GetUpdateCommand() : adp.Update(New DataRow() {r})
            ' Copies the saved values to the same row in the book: page row 3 on page 2 at 50 rows
            ' per page is dt row 53.
            dt.Rows(Tu_Dong_Dau + i_Dong_Hien_Hanh).ItemArray = r.ItemArray
            ' Setting ItemArray marks the dt row Modified, so AcceptChanges clears that state; dt
            ' then matches the database again.
            dt.AcceptChanges()
        Catch ex As Exception
            ' Any failure, whether in the database or the checks, is shown to the user, and the
            ' row goes back to its values from before the edit.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
            r.RejectChanges()
        End Try
    End Sub
#End Region

End Class
