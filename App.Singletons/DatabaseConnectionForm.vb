' Lets the user attach a SQL Server database from its files. Browsing for an mdf fills in the name
' and guesses the ldf and log paths, and the type selector sets which file boxes count. OK checks
' the input and passes the enabled, non-blank paths to Attach, which picks the stored procedure by
' file count and calls Query.
Partial Public Class DatabaseConnectionForm

    Public Sub New()
        InitializeComponent()
        AddHandler BrowseFileButton.Click, AddressOf BrowseFileButton_Click
        AddHandler OkButton.Click, AddressOf OkButton_Click
        AddHandler DatabaseTypeOptions.ValueChanged, AddressOf DatabaseTypeOptions_ValueChanged
    End Sub

    ''' <summary>Picks the mdf file; the name and the log files beside it follow from it.</summary>
    Private Sub BrowseFileButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Using d As New OpenFileDialog With {.Filter = "File dữ liệu (*.mdf)|*.mdf|Tất cả (*.*)|*.*"}
            If d.ShowDialog(Me) <> DialogResult.OK Then Exit Sub
            MdfFileEditor.Text = d.FileName
            Dim stem = IO.Path.Combine(IO.Path.GetDirectoryName(d.FileName), IO.Path.GetFileNameWithoutExtension(d.FileName))
            ' A name the user has already typed is kept.
            If Trim(DatabaseNameEditor.Text) = "" Then DatabaseNameEditor.Text = IO.Path.GetFileNameWithoutExtension(d.FileName)
            ' For C:\db\Sales.mdf the stem is C:\db\Sales, so Sales.ldf is used if it exists;
            ' otherwise Sales_log.ldf is filled in without checking that it exists.
            LdfFileEditor.Text = If(IO.File.Exists(stem & ".ldf"), stem & ".ldf", stem & "_log.ldf")
            LogFileEditor.Text = If(IO.File.Exists(stem & ".log"), stem & ".log", "")
        End Using
    End Sub

    ''' <summary>Database type 1: mdf only; 2: mdf and ldf; 3: mdf, ldf and a second log file.</summary>
    Private Sub DatabaseTypeOptions_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        LdfFileEditor.Enabled = CInt(DatabaseTypeOptions.Value) <> 1
        LogFileEditor.Enabled = CInt(DatabaseTypeOptions.Value) = 3
    End Sub

    Private Sub OkButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim name = Trim(DatabaseNameEditor.Text)
        If name = "" Then MsgBox("Chưa nhập tên cơ sở dữ liệu") : DatabaseNameEditor.Focus() : Exit Sub
        If Trim(MdfFileEditor.Text) = "" Then MsgBox("Chưa chọn file dữ liệu (mdf)") : MdfFileEditor.Focus() : Exit Sub
        ' Disabled boxes are dropped, so type 1 sends the mdf alone and Attach takes the
        ' single-file path; the order mdf, ldf, log is kept.
        Dim files = {MdfFileEditor, LdfFileEditor, LogFileEditor}.Where(Function(t) t.Enabled AndAlso Trim(t.Text) <> "").Select(Function(t) Trim(t.Text)).ToList()
        ' The success message shows only when Attempt returns True.
        If Attempt(Sub() Attach(ServerNameComboBox.Text, name, files)) Then MsgBox("Đã gắn cơ sở dữ liệu " & name)
    End Sub

    ''' <summary>sp_attach_db with the files, or sp_attach_single_file_db for an mdf alone.</summary>
    Friend Shared Sub Attach(ByVal server As String, ByVal name As String, ByVal files As IList(Of String))
        If files.Count = 1 Then
            Query(server, "sp_attach_single_file_db", True, "@dbname", name, "@physname", files(0))
        Else
            ' Files are numbered from 1, so {mdf, ldf} gives the flat name/value list @dbname,
            ' name, @filename1, mdf, @filename2, ldf.
            Query(server, "sp_attach_db", True, {"@dbname", name}.Concat(files.SelectMany(Function(f, i) {"@filename" & (i + 1), f})).ToArray())
        End If
    End Sub

End Class
