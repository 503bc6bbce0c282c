''' <summary>
''' Reads the whole of the table named by ActiveTable() into a DataTable, then binds one page of it
''' at a time to the grid. The fields all, page and perPage are shared by every handler:
''' RefreshButton_Click fills all, ShowPage sets page and perPage, and the navigation buttons pass
''' page numbers that ShowPage clamps into range. Until a refresh has loaded a table, paging does
''' nothing.
''' </summary>
Public NotInheritable Class PagedDataView

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' page starts at 0; ShowPage raises it to 1 before it is used.
    ''' </summary>
    Private all As DataTable, page, perPage As Integer

    ''' <summary>The table chosen in the table list (TableListForm), read whole and shown a page at a time.</summary>
    Private Sub PagedDataView_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        RowNumberEdit.Text = "100"
        RefreshButton.PerformClick()
    End Sub

    Private Sub RefreshButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles RefreshButton.Click
        TableNameLabel.Text = If(ActiveTable() = "", "chọn bảng trong Danh sách bảng dữ liệu", ActiveTable())
        If ActiveTable() = "" Then Return
        all = AccQuery("SELECT * FROM [" & ActiveTable() & "]", {})
        MainGridView.Columns.Clear() ' the columns of the table chosen now, not the last one's
        RowsTotalLabel.Text = "Tổng số dòng: " & all.Rows.Count
        ' The current page is kept across refreshes and clamped if the table now has fewer pages.
        ShowPage(page)
    End Sub

    ''' <summary>Page p (kept within the pages) of RowNumberEdit rows.</summary>
    Private Sub ShowPage(ByVal p As Integer)
        If all Is Nothing Then Return
        ' Text that is not a number gives Val 0, which becomes 1 row per page.
        perPage = Math.Max(CInt(Val(RowNumberEdit.Text)), 1)
        ' Ceiling division, so 250 rows at 100 per page give 3 pages; an empty table still counts
        ' as 1 page.
        Dim pages = Math.Max((all.Rows.Count + perPage - 1) \ perPage, 1)
        page = Math.Min(Math.Max(p, 1), pages)
        ' Clone copies the columns without the rows, so the imported rows keep the table's schema.
        Dim t = all.Clone()
        For Each r In all.Rows.Cast(Of DataRow)().Skip((page - 1) * perPage).Take(perPage)
            t.ImportRow(r)
        Next
        GridControl.DataSource = t
        CurrentPageEdit.Text = CStr(page) : TotalPagesEdit.Text = CStr(pages)
        ' Called directly so that CurrentRowEdit matches the newly bound page.
        MainGridView_FocusedRowChanged(Nothing, EventArgs.Empty)
    End Sub

    Private Sub FirstPageButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles FirstPageButton.Click
        ShowPage(1)
    End Sub

    Private Sub PreviousPageButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PreviousPageButton.Click
        ' From page 1 this asks for page 0, which ShowPage clamps back to 1.
        ShowPage(page - 1)
    End Sub

    Private Sub NextPageButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles NextPageButton.Click
        ShowPage(page + 1)
    End Sub

    Private Sub LastPageButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles LastPageButton.Click
        ShowPage(Integer.MaxValue)
    End Sub

    Private Sub FirstRowButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles FirstRowButton.Click
        ShowPage(1)
        MainGridView.FocusedRowHandle = 0
    End Sub

    Private Sub LastRowButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles LastRowButton.Click
        ShowPage(Integer.MaxValue)
        ' On an empty page this sets the handle to -1.
        MainGridView.FocusedRowHandle = MainGridView.RowCount - 1
    End Sub

    ''' <summary>Every row on one page.</summary>
    Private Sub ShowAllButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ShowAllButton.Click
        If all Is Nothing Then Return
        ' An empty table gives "0", which ShowPage turns into 1 row per page.
        RowNumberEdit.Text = CStr(all.Rows.Count)
        ShowPage(1)
    End Sub

    ''' <summary>The number in the table of the row focused.</summary>
    Private Sub MainGridView_FocusedRowChanged(ByVal sender As Object, ByVal e As EventArgs) Handles MainGridView.FocusedRowChanged
        ' Page 3 at 100 per page with handle 4 gives row 205; a negative handle shows blank.
        CurrentRowEdit.Text = If(MainGridView.FocusedRowHandle < 0, "", CStr((page - 1) * perPage + MainGridView.FocusedRowHandle + 1))
    End Sub
End Class
