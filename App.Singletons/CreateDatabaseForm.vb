' Creates a database on the chosen server and then builds its objects from Schema.sql, found next
' to the program. On load, the data folder defaults to the folder of master's data file. OK issues
' CREATE DATABASE, then runs each script batch on a connection to the new database. Batch errors
' are collected rather than stopping the run. A summary is kept in runLog, shown at once when any
' batch failed, and again later by clicking the progress bar.
Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinProgressBar
Imports System.Text.RegularExpressions

Public Class CreateDatabaseForm

    Public Sub New()
        InitializeComponent()
        AddHandler Me.Load, AddressOf CreateDatabaseForm_Load
        AddHandler OkButton.Click, AddressOf OkButton_Click
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
        AddHandler ProgressBar.Click, AddressOf ProgressBar_Click
    End Sub

    ''' <summary>What the last creation did, shown by a click on the progress bar.</summary>
    Private runLog As String = ""

    ''' <summary>The new database's files go beside master's unless another folder is typed.</summary>
    Private Sub CreateDatabaseForm_Load(ByVal sender As Object, ByVal e As EventArgs)
        Try
            ' Takes the directory part of master's file path, bound as the @0 parameter. Any
            ' failure leaves the folder box as it was.
            DataFolderEditor.Text = IO.Path.GetDirectoryName(CStr(Query(ServerComboBox.Text, "SELECT filename FROM sysdatabases WHERE name = @0", False, "master").Rows(0)(0)))
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>Creates the database, then runs App's Schema.sql (batches split on GO lines) in it.</summary>
    Private Sub OkButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim server = ServerComboBox.Text, name = Trim(DatabaseNameEditor.Text), folder = Trim(DataFolderEditor.Text)
        If name = "" Then MsgBox("Chưa nhập tên cơ sở dữ liệu") : DatabaseNameEditor.Focus() : Exit Sub
        Dim file = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Schema.sql")
        If Not IO.File.Exists(file) Then MsgBox("Không tìm thấy " & file) : Exit Sub
        ' Splits on lines that hold only GO, in any case, and drops blank pieces. For example, "A
        ' GO B GO" on separate lines gives the two batches A and B.
        Dim batches = Regex.Split(IO.File.ReadAllText(file), "^\s*GO\s*$", RegexOptions.Multiline Or RegexOptions.IgnoreCase).Where(Function(b) b.Trim() <> "").ToArray()
        Dim sql = "CREATE DATABASE " & Quote(name)
        If folder <> "" Then
            ' Single quotes are doubled because both values go inside N'...' literals. With folder
            ' C:\Data and name Shop, the files become C:\Data\Shop.mdf and C:\Data\Shop_log.ldf.
            Dim f = IO.Path.Combine(folder, name).Replace("'", "''"), n = name.Replace("'", "''")
            sql &= " ON PRIMARY (NAME = N'" & n & "', FILENAME = N'" & f & ".mdf') LOG ON (NAME = N'" & n & "_log', FILENAME = N'" & f & "_log.ldf')"
        End If
        Try
            ' If creation fails, nothing from the schema is run and runLog keeps its previous
            ' text.
            Query(server, sql, False)
        Catch ex As Exception
            MsgBox(ex.Message) : Exit Sub
        End Try
        ' Creating the database counts as the first step. With 4 batches, Maximum is 5 and the
        ' value starts at 1, so it ends at 5.
        ProgressBar.Maximum = batches.Length + 1
        ProgressBar.Value = 1
        Dim errors As New List(Of String)
        Using c = Connect(server, name)
            For Each b In batches
                Try
                    Using cmd As New SqlCommand(b, c)
                        cmd.ExecuteNonQuery()
                    End Using
                Catch ex As Exception
                    ' The failing batch text is kept with its error message, and the loop goes on
                    ' with the next batch.
                    errors.Add(ex.Message & vbCrLf & b.Trim())
                End Try
                ProgressBar.Value += 1
                ' Refresh repaints the bar, because the loop runs on the UI thread.
                ProgressBar.Refresh()
            Next
        End Using
        ' For example, 10 batches with 2 failures give "8/10" followed by both error messages.
        runLog = "Cơ sở dữ liệu " & name & ": " & (batches.Length - errors.Count) & "/" & batches.Length & " lệnh của Schema.sql đã chạy." & vbCrLf & String.Join(vbCrLf & vbCrLf, errors)
        If errors.Count > 0 Then ShowText(Me, Text, runLog) Else MsgBox("Đã tạo cơ sở dữ liệu " & name)
    End Sub

    Private Sub ProgressBar_Click(ByVal sender As Object, ByVal e As EventArgs)
        If runLog <> "" Then ShowText(Me, Text, runLog)
    End Sub

    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Me.Close()
    End Sub

End Class
