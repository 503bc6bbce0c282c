' Loads every row of a table picked in another form into an editable grid and saves the user's
' edits back to the database. Load builds the connection, the SELECT command and the adapter, and
' hands the adapter to the command builder. The builder then generates the insert, update and
' delete statements that the update button relies on. The connection is kept open for the form's
' lifetime and is disposed when the form closes.
Option Explicit On

Imports System
Imports System.Data.Odbc
Imports System.Data.SqlClient

Public NotInheritable Class DataEditorForm
    Private SQLDataAdapter As System.Data.SqlClient.SqlDataAdapter
    Private table As New DataTable
    Private SqlConnection As SqlConnection
    Private SqlCommand As SqlCommand
    Private cmBuilder As New SqlCommandBuilder(SQLDataAdapter)
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>The rows of the table chosen in the table list (TableListForm), to edit in the grid.</summary>
    Private Sub DataEditorForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        strXacdinhbangcanxuatdenexcel()
        ' With no table chosen, Load returns before the adapter exists, so the update button then
        ' does nothing.
        If strBanggoc = "" Then
            MsgBox("Chưa chọn bảng trong danh sách bảng.", MsgBoxStyle.Exclamation)
            Return
        End If
        SqlConnection = NewConnection()
        SqlCommand = New SqlCommand("SELECT * FROM " & strServerTable, SqlConnection)
        SQLDataAdapter = New SqlDataAdapter(SqlCommand)
        ' The builder can only generate update and delete commands if the selected table has a
        ' primary key or unique column.
        cmBuilder.DataAdapter = SQLDataAdapter
        SQLDataAdapter.Fill(table)
        CType(ItemGrid, DevExpress.XtraGrid.GridControl).DataSource = table
        TitleLabel.Text = "Bảng " & strBanggoc
    End Sub

    ''' <summary>Writes the grid's added, changed and deleted rows back to the table.</summary>
    Private Sub UpdateButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles UpdateButton.Click
        If SQLDataAdapter Is Nothing Then Return
        CatEndEdit(CType(ItemGrid, DevExpress.XtraGrid.GridControl))
        ' Update returns the number of rows it affected, and that count is shown to the user.
        MsgBox("Đã cập nhật " & SQLDataAdapter.Update(table) & " dòng.", MsgBoxStyle.Information)
    End Sub

    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ExitButton.Click
        Close()
    End Sub

    Private Sub DataEditorForm_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        ' Checks for Nothing because Load may have returned before it created the connection.
        If SqlConnection IsNot Nothing Then SqlConnection.Dispose()
    End Sub
End Class
