Imports DevExpress.XtraEditors
Imports DevExpress.Utils.Menu
Imports ADODB
''' <summary>
''' Base class Form and all controls come from the designer part.
''' </summary>
Public Class ExcelImportForm
    Dim DbOLE As Connection


    Private Target As String

    ''' <summary>The table chosen in the table list (the items' table when none is) takes the rows.</summary>
    Private Sub ExcelImportForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Target = If(ActiveTable() = "", "dmvt", ActiveTable())
        TableHeaderLabel.Text = "Bảng nhận dữ liệu: " & Target
    End Sub

    Private Sub BrowseButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BrowseButton.Click
        Using d As New OpenFileDialog With {.Filter = "Excel (*.xls;*.xml)|*.xls;*.xml"}
            If d.ShowDialog(Me) = DialogResult.OK Then PathTextBox.Text = d.FileName : ListSheetsButton.PerformClick()
        End Using
    End Sub

    Private Function OpenBook() As Microsoft.Office.Interop.Excel.Workbook
        Return CType(CreateObject("Excel.Application"), Microsoft.Office.Interop.Excel.Application).Workbooks.Open(PathTextBox.Text)
    End Function

    ''' <summary>The workbook's sheets into the choice.</summary>
    Private Sub ListSheetsButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ListSheetsButton.Click
        Dim book = OpenBook()
        WorkbookTextBox.Text = IO.Path.GetFileName(book.FullName)
        WorksheetComboBox.Properties.Items.Clear()
        For i = 1 To book.Worksheets.Count
            WorksheetComboBox.Properties.Items.Add(book.Worksheets(i).Name)
        Next
        WorksheetComboBox.SelectedIndex = 0
        ListLabel.Text = book.Worksheets.Count & " sheet"
    End Sub

    ''' <summary>
    ''' The sheet's rows into the table: a row whose key columns (those filled) match is updated (only the update column,
    ''' when one is given), another is added with the sheet's columns that the table has. No key, or a key or update column
    ''' that the sheet or the table lacks, is refused.
    ''' </summary>
    Private Sub UpdateButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles UpdateButton.Click
        Dim book = OpenBook()
        Dim cells = CType(book.Worksheets(If(WorksheetComboBox.Text = "", CObj(1), WorksheetComboBox.Text)).Cells.Value, Object(,))
        Dim head = Enumerable.Range(1, cells.GetLength(1)).Select(Function(c) Convert.ToString(cells(1, c)).Trim()).ToList()
        Dim cols = AccQuery("SELECT * FROM [" & Target & "] WHERE 1 = 0", {}).Columns.Cast(Of DataColumn)().Select(Function(c) c.ColumnName).ToList()
        Dim keys = {SearchColumn1TextBox.Text, SearchColumn2TextBox.Text, SearchColumn3TextBox.Text}.Select(Function(k) k.Trim()).Where(Function(k) k <> "").ToList()
        Dim sets = If(ResultColumnTextBox.Text.Trim() = "", head.Where(Function(h) cols.Contains(h, StringComparer.OrdinalIgnoreCase) AndAlso Not keys.Contains(h)).ToList(), New List(Of String) From {ResultColumnTextBox.Text.Trim()})
        Dim bad = keys.Concat(sets).Where(Function(k) Not head.Contains(k) OrElse Not cols.Contains(k, StringComparer.OrdinalIgnoreCase)).ToList()
        If keys.Count = 0 OrElse bad.Count > 0 Then
            MsgBox(If(keys.Count = 0, "Chưa nhập cột khóa.", "Sheet hoặc bảng không có cột: " & String.Join(", ", bad)), MsgBoxStyle.Exclamation)
            Return
        End If
        Dim adds = head.Where(Function(h) cols.Contains(h, StringComparer.OrdinalIgnoreCase)).ToList()
        Dim updated = 0, added = 0
        ImportProgressBar.Maximum = Math.Max(cells.GetLength(0) - 1, 1) : ImportProgressBar.Value = 0
        For r = 2 To cells.GetLength(0)
            Dim row = r
            Dim v As Func(Of String, Object) = Function(h) If(cells(row, head.IndexOf(h) + 1), DBNull.Value)
            Dim args = keys.Concat(sets).Select(v).ToArray()
            Dim where = String.Join(" AND ", keys.Select(Function(k, i) "[" & k & "] = @p" & i))
            Dim n = AccExec("UPDATE [" & Target & "] SET " & String.Join(", ", sets.Select(Function(s, i) "[" & s & "] = @p" & (keys.Count + i))) & " WHERE " & where, args)
            If n > 0 Then
                updated += 1
            Else
                AccExec("INSERT INTO [" & Target & "] (" & String.Join(", ", adds.Select(Function(h) "[" & h & "]")) & ") VALUES (" & String.Join(", ", adds.Select(Function(h, i) "@p" & i)) & ")", adds.Select(v).ToArray())
                added += 1
            End If
            ImportProgressBar.Value += 1
        Next
        CountLabel.Text = (cells.GetLength(0) - 1) & " dòng trong sheet"
        StatusLabel.Text = "Cập nhật " & updated & ", thêm " & added & " dòng"
    End Sub

    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ExitButton.Click
        Close()
    End Sub
End Class
