' Shows each database on a server with its collation in an editable grid. Clicking OK changes the
' collation of every row that was edited. The grid is bound to the DataTable that Query returns,
' so the table's row states are what mark a row as changed.
Imports System.data.SqlClient

Public Class ServerListForm

    Public Sub New()
        InitializeComponent()
        AddHandler Me.Load, AddressOf ServerListForm_Load
        AddHandler OkButton.Click, AddressOf OkButton_Click
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
        AddHandler ListButton.Click, AddressOf ListButton_Click
    End Sub

    Private Sub ServerListForm_Load(ByVal sender As Object, ByVal e As EventArgs)
        Attempt(AddressOf ListDatabases, True)
    End Sub

    Private Sub ListButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Attempt(AddressOf ListDatabases)
    End Sub

    ''' <summary>The server's databases with their collations; the collation column is edited in place.</summary>
    Private Sub ListDatabases()
        DataGridView.DataSource = Query(ServerComboBox.Text, "SELECT name, collation_name FROM sys.databases ORDER BY name", False)
        DataGridView.Columns(0).HeaderText = "Cơ sở dữ liệu"
        ' Only the collation column can be edited. The name identifies the database to alter.
        DataGridView.Columns(0).ReadOnly = True
        DataGridView.Columns(1).HeaderText = "Collation"
    End Sub

    ''' <summary>ALTER DATABASE ... COLLATE for each database whose collation was changed.</summary>
    Private Sub OkButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' EndEdit commits a cell still being edited, so that row counts as modified.
        DataGridView.EndEdit()
        Dim t = TryCast(DataGridView.DataSource, DataTable)
        ' Only rows whose values changed are picked. A DataSource that is not a DataTable yields
        ' no rows.
        Dim changed = If(t Is Nothing, New DataRow() {}, t.Select("", "", DataViewRowState.ModifiedCurrent))
        If changed.Length = 0 Then MsgBox("Chưa đổi collation của cơ sở dữ liệu nào") : Exit Sub
        ' The collation is placed into the SQL unquoted, so only word characters are accepted.
        ' Latin1_General_CI_AS passes, while a value containing a space or a quote is refused.
        Dim bad = changed.FirstOrDefault(Function(r) Not System.Text.RegularExpressions.Regex.IsMatch(Convert.ToString(r(1)), "^\w+$"))
        If bad IsNot Nothing Then MsgBox("Collation không hợp lệ: " & CStr(bad(0))) : Exit Sub
        For Each r In changed
            If Not Attempt(Sub() Query(ServerComboBox.Text, "ALTER DATABASE " & Quote(CStr(r(0))) & " COLLATE " & CStr(r(1)), False)) Then Exit Sub
            ' Accepted rows are not sent again on the next OK. At the first failure the loop
            ' stops, rows already done stay accepted, and later rows stay modified.
            r.AcceptChanges()
        Next
        MsgBox("Đã đổi collation")
    End Sub

    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Me.Close()
    End Sub

End Class
