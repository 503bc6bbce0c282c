Imports System.Data.SqlClient
Imports System.Security
Imports App.SERVICEKey

''' <summary>
''' Exports one database table to a file: Load fills the table, database and path boxes, the save
''' dialog only changes the path, and OK reads the whole table and writes it in the format the file
''' extension picks.
''' </summary>
Public NotInheritable Class ExportForm
    Private connection As SqlConnection
    Dim st$
    Dim ssql$
    Dim target$
    Dim SOURCE_Renamed$
    Dim strExtention$
    Dim drResult As DialogResult
    Dim bCancel%
    Dim GoiYX%
    Dim cmd As SqlCommand

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        ' Load is wired here by hand; a Handles clause on that method would run it twice.
        AddHandler Me.Load, AddressOf ExportForm_Load
    End Sub

    ''' <summary>The table chosen in the table list (TableListForm) and the working database.</summary>
    Private Sub ExportForm_Load(ByVal sender As Object, ByVal e As EventArgs)
        TxtTenbang.Text = ActiveTable()
        TxtTenDaTaBase.Text = ConnectionStrings.DatabaseName
        ' The folder is strLastDirectory, or the current directory when that is Nothing; the file
        ' is named after the table, or "bang" when no table is set, so table Orders gives
        ' Orders.txt there.
        TxtPath.Text = IO.Path.Combine(If(strLastDirectory, IO.Directory.GetCurrentDirectory()), If(TxtTenbang.Text = "", "bang", TxtTenbang.Text) & ".txt")
    End Sub

    Private Sub CmdLuuRaFile_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdLuuRaFile.Click
        Using d As New SaveFileDialog With {.Filter = "Văn bản (*.txt)|*.txt|CSV (*.csv)|*.csv|XML (*.xml)|*.xml", .FileName = TxtPath.Text}
            ' Only OK replaces the path; cancelling keeps the typed one.
            If d.ShowDialog(Me) = DialogResult.OK Then TxtPath.Text = d.FileName
        End Using
    End Sub

    ''' <summary>The table's rows to the file: tab-separated text (.txt), comma-separated (.csv) or XML (.xml), the column names first; a table that the database doesn't hold, or no file name, is refused.</summary>
    Private Sub CmdOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdOK.Click
        ' A blank or whitespace-only name stops here, before any connection is made.
        If TxtPath.Text.Trim() = "" Then MsgBox("Chưa nhập tên tệp.", MsgBoxStyle.Exclamation) : Return
        Dim t As New DataTable(TxtTenbang.Text)
        connection = NewConnection(TxtTenDaTaBase.Text)
        Try
            ' Closing brackets are doubled so the name stays one quoted identifier: a]b becomes
            ' [a]]b].
            cmd = New SqlCommand("SELECT * FROM [" & TxtTenbang.Text.Replace("]", "]]") & "]", connection)
            Call New SqlDataAdapter(cmd).Fill(t)
        Catch ex As SqlException
            MsgBox("Không đọc được bảng " & TxtTenbang.Text & ": " & ex.Message, MsgBoxStyle.Exclamation)
            Return
        Finally
            connection.Dispose()
        End Try
        ' The extension is lowercased so .CSV matches; any extension other than .xml or .csv gets
        ' tab-separated output.
        target = TxtPath.Text : strExtention = IO.Path.GetExtension(target).ToLowerInvariant()
        If strExtention = ".xml" Then
            ' WriteSchema stores the column types with the rows.
            t.WriteXml(target, XmlWriteMode.WriteSchema)
        Else
            st = If(strExtention = ".csv", ",", vbTab)
            ' In CSV mode a value containing a comma or quote is wrapped and its quotes doubled:
            ' a"b,c becomes "a""b,c".
            Dim q As Func(Of Object, String) = Function(v) If(st = "," AndAlso Convert.ToString(v).IndexOfAny({","c, """"c}) >= 0, """" & Convert.ToString(v).Replace("""", """""") & """", Convert.ToString(v))
            Dim lines As New List(Of String) From {String.Join(st, t.Columns.Cast(Of DataColumn)().Select(Function(c) q(c.ColumnName)))}
            ' A maximum of at least 1 keeps the bar valid for an empty table, which still gets its
            ' header line.
            Prg.Maximum = Math.Max(t.Rows.Count, 1) : Prg.Value = 0
            For Each r As DataRow In t.Rows
                lines.Add(String.Join(st, r.ItemArray.Select(q))) : Prg.Value += 1
            Next
            ' Encoding.UTF8 also writes a byte-order mark.
            IO.File.WriteAllLines(target, lines, System.Text.Encoding.UTF8)
        End If
        MsgBox("Đã xuất " & t.Rows.Count & " dòng ra " & target, MsgBoxStyle.Information)
    End Sub

    Private Sub CmdHelp_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdHelp.Click
        MsgBox("Chọn bảng trong danh sách bảng, đặt tên tệp .txt (tab), .csv (dấu phẩy) hoặc .xml rồi bấm Xuất.", MsgBoxStyle.Information)
    End Sub

    Private Sub CmdThoat_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdThoat.Click
        Close()
    End Sub
End Class
