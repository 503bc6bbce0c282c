' Lets the user pick a table or view of the connected database, preview its rows in a grid and
' send them with a title to Excel. MyConnGuide is handed to taoketnoi on load, serves the source
' listing and every fill, and is disposed when the form closes. The keyboard path runs from the
' list, through Enter, to the grid, then through Enter to the export button. Escape goes back from
' the grid to the list.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraPrinting
Imports System.Data.SqlClient
Public NotInheritable Class SourceSelectionForm2
    Private MyConnGuide As SqlConnection
    Private MySqlcmdStr As String

    Public Sub New()
        InitializeComponent()
        AddHandler FormClosed, AddressOf SourceSelectionForm2_FormClosed
        AddHandler Load, AddressOf SourceSelectionForm2_Load
        AddHandler SourceListBox.KeyDown, AddressOf SourceListBox_KeyDown
        AddHandler CloseButton.Click, AddressOf CloseButton_Click
        AddHandler InButton.Click, AddressOf InButton_Click
        AddHandler SourceGrid.KeyDown, AddressOf SourceGrid_KeyDown
    End Sub

    ''' <summary>The sources: the tables and views of the session's database.</summary>
    Private Sub SourceSelectionForm2_Load(ByVal sender As Object, ByVal e As EventArgs)
        taoketnoi(MyConnGuide)
        SourceListBox.Items.AddRange(Get_List_From_Sql("SELECT TABLE_NAME FROM INFORMATION_SCHEMA.TABLES ORDER BY TABLE_NAME", MyConnGuide).ToArray())
    End Sub

    Private Sub SourceSelectionForm2_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs)
        If MyConnGuide IsNot Nothing Then MyConnGuide.Dispose()
    End Sub

    ''' <summary>Enter shows the rows of the source chosen and their count; its name becomes the title when none is typed.</summary>
    Private Sub SourceListBox_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode <> Keys.Enter OrElse SourceListBox.SelectedIndex < 0 Then Return
        Dim source = CStr(SourceListBox.SelectedItem)
        ' Closing brackets are doubled so that any name stays a single bracketed identifier; a]b
        ' becomes [a]]b].
        MySqlcmdStr = "SELECT * FROM [" & source.Replace("]", "]]") & "]"
        Dim t As New DataTable(source)
        Call New SqlDataAdapter(MySqlcmdStr, MyConnGuide).Fill(t)
        ' The old columns are cleared so the grid rebuilds them for the new table's shape instead
        ' of keeping the previous source's layout.
        SourceGridView.Columns.Clear()
        SourceGrid.DataSource = t
        InvoiceCountLabel.Text = t.Rows.Count & " dòng"
        ' A title the user has typed is kept when switching sources.
        If TitleEdit.Text.Trim() = "" Then TitleEdit.Text = source
        SourceGrid.Focus()
    End Sub

    Private Sub SourceGrid_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then InButton.Focus()
        If e.KeyCode = Keys.Escape Then SourceListBox.Focus()
    End Sub

    ''' <summary>The source shown to a workbook named after it: the title on top, then its rows under their column names.</summary>
    Private Sub InButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim t = TryCast(SourceGrid.DataSource, DataTable)
        If t Is Nothing Then
            MsgBox("Chưa chọn nguồn số liệu.", MsgBoxStyle.Exclamation, Text)
            SourceListBox.Focus()
            Return
        End If
        Dim xl As Microsoft.Office.Interop.Excel.Application = Nothing
        ' The same xl goes to both calls, data first and title second; rows + 1 leaves room for
        ' the column-name row, so 10 data rows give 11.
        Sd_xls_with_format_through_datatable(xl, t, t.Rows.Count + 1, t.Columns.Count, 3)
        Sd_Add_title_to_excel(xl, "A", 1, "Tahoma", TitleEdit.Text, t.Columns.Count, 20, True, False, "1")
    End Sub

    Private Sub CloseButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Close()
    End Sub
End Class
