Public NotInheritable Class DatabaseUpdateForm

    Dim Path As String

    ''' <summary>
    ''' InitializeComponent must run first; until then every designer control is Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub


    ''' <summary>The program's schema is the update script until another is chosen; the server's databases to choose from.</summary>
    Private Sub DatabaseUpdateForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Path = Schema.FilePath
        TxtPath.Text = Path
        List_db_Nguon.Items.AddRange(ServerDatabases().ToArray())
    End Sub

    Private Sub CmdBrowsePath_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdBrowsePath.Click
        Using d As New OpenFileDialog With {.Filter = "T-SQL (*.sql)|*.sql|*.*|*.*"}
            If d.ShowDialog() = DialogResult.OK Then TxtPath.Text = d.FileName
        End Using
    End Sub

    ''' <summary>A database double-clicked or entered goes to the list to update, or back.</summary>
    Private Sub List_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles List_db_Nguon.DoubleClick, UpdateList.DoubleClick
        Dim src = CType(sender, DevExpress.XtraEditors.ListBoxControl), dst = If(sender Is List_db_Nguon, UpdateList, List_db_Nguon)
        If src.SelectedItem Is Nothing Then Return
        dst.Items.Add(src.SelectedItem)
        src.Items.Remove(src.SelectedItem)
    End Sub

    Private Sub List_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles List_db_Nguon.KeyDown, UpdateList.KeyDown
        If e.KeyCode = Keys.Enter Then List_DoubleClick(sender, e)
    End Sub

    Private Sub CmdSelectAll_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdSelectAll.Click
        UpdateList.Items.AddRange(List_db_Nguon.Items.Cast(Of Object)().ToArray())
        List_db_Nguon.Items.Clear()
    End Sub

    ''' <summary>Runs the script on each database of the list; the statements a database refused are counted.</summary>
    Private Sub CmdOk_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdOk.Click
        LabelStatus.Text = UpdateDatabases(UpdateList.Items.Cast(Of Object)().Select(Function(x) CStr(x)), TxtPath.Text, ProgressBar)
    End Sub

    Private Sub CmdExit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdExit.Click
        Close()
    End Sub
End Class

''' <summary>The database maintenance jobs of the system forms: the server's databases, a script run on each.</summary>
Friend Module DatabaseUpdates
    Friend Function ServerDatabases() As List(Of String)
        Return AccQuery("SELECT name FROM sys.databases WHERE name NOT IN ('master', 'tempdb', 'model', 'msdb') ORDER BY name", {}).Rows.Cast(Of DataRow)().Select(Function(r) CStr(r(0))).ToList()
    End Function

    ''' <summary>The script (T-SQL batches) on each database; what was done, in a line. None chosen or no script is refused.</summary>
    Friend Function UpdateDatabases(ByVal databases As IEnumerable(Of String), ByVal file As String, ByVal progress As ProgressBar) As String
        If Not databases.Any() OrElse Not IO.File.Exists(file) Then
            MsgBox(If(IO.File.Exists(file), "Chưa chọn cơ sở dữ liệu để cập nhật.", "Không có tệp lệnh " & file), MsgBoxStyle.Exclamation)
            Return ""
        End If
        Dim done As New List(Of String)
        progress.Maximum = databases.Count() : progress.Value = 0
        For Each db In databases
            Using cn = NewConnection(db)
                done.Add(db & " (" & Schema.Apply(cn, file).Count & " lệnh bỏ qua)")
            End Using
            progress.Value += 1
        Next
        Return "Đã cập nhật: " & String.Join(", ", done)
    End Function

    ''' <summary>Adds the column (nvarchar(20)) to the table of the database where it is not there yet; True when added.</summary>
    Friend Function AddColumn(ByVal db As String, ByVal table As String, ByVal column As String) As Boolean
        Using cn = NewConnection(db)
            Using cmd As New SqlClient.SqlCommand("SELECT COUNT(*) FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = @p0 AND COLUMN_NAME = @p1", cn)
                cmd.Parameters.AddWithValue("@p0", table) : cmd.Parameters.AddWithValue("@p1", column)
                If CInt(cmd.ExecuteScalar()) > 0 Then Return False
            End Using
            Using cmd As New SqlClient.SqlCommand("ALTER TABLE [" & table & "] ADD [" & column & "] nvarchar(20) NULL", cn)
                cmd.ExecuteNonQuery()
            End Using
        End Using
        Return True
    End Function

    ''' <summary>The table of strActiveServerTable ([server].[database].[dbo].[table], chosen in TableListForm).</summary>
    Friend Function ActiveTable() As String
        Return Tool.Prpstring(strActiveServerTable, 4, "].[").Trim("["c, "]"c)
    End Function

    ''' <summary>The table chosen in TableListForm (strActiveServerTable, strActiveServerField) as the one a job works on: strServerTable, strBanggoc, strCotgoc.</summary>
    Friend Sub strXacdinhbangcanxuatdenexcel()
        strBanggoc = ActiveTable()
        strServerTable = "[" & strBanggoc & "]"
        strCotgoc = "[" & strActiveServerField & "]"
    End Sub
End Module
