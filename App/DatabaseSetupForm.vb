Imports System.Data.SqlClient
Public NotInheritable Class DatabaseSetupForm


    Private mConnect As SqlConnection
    Private mcommand As SqlCommand

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub DocumentToServer_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        Call Resetdulieu()
        HostLabel.Text = "Máy chủ: " & ConnectionStrings.ServerName
        ' The data folder defaults to the folder holding master's file, read from sysdatabases;
        ' Rows(0) expects master to be listed.
        DataFolderEditor.Text = IO.Path.GetDirectoryName(CStr(AccQuery("SELECT filename FROM sysdatabases WHERE name = @p0", {"master"}).Rows(0)(0)))
    End Sub

    ''' <summary>
    ''' Clears the name and timing label and moves the cursor to the name field. Load calls it so
    ''' the form opens blank.
    ''' </summary>
    Private Sub ResetDulieu()


        DatabaseNameEditor.Text = ""
        CollationTimeLabel.Text = ""
        DatabaseNameEditor.Focus()

    End Sub

    Private Sub CmdThoat_Click(sender As System.Object, e As System.EventArgs) Handles CancelButton.Click
        Me.Close()
    End Sub

    Private Sub CmdOK_Click(sender As System.Object, e As System.EventArgs) Handles OkButton.Click
        ' started is taken before validation and creation, so the reported time covers both the
        ' create and the schema steps.
        Dim name = DatabaseNameEditor.Text.Trim(), started = Now
        If name = "" Then MsgBox("Chưa nhập tên cơ sở dữ liệu.", MsgBoxStyle.Exclamation) : DatabaseNameEditor.Focus() : Exit Sub
        Prg.Value = 0
        ProgressLabel.Text = "Đang tạo " & name & "..."
        Try
            mConnect = NewConnection("master")
            ' CREATE DATABASE cannot take the name as a parameter, so any closing bracket is
            ' doubled to keep the whole name inside one bracketed identifier.
            mcommand = New SqlCommand("CREATE DATABASE [" & name.Replace("]", "]]") & "]", mConnect)
            mcommand.ExecuteNonQuery()
            mConnect.Dispose()
        Catch ex As SqlException
            ' Only SqlException is caught: the label is cleared and the schema step is skipped.
            ProgressLabel.Text = ""
            MsgBox("Không tạo được cơ sở dữ liệu: " & ex.Message, MsgBoxStyle.Exclamation)
            Exit Sub
        End Try
        Prg.Value = 30
        ' A separate connection to the new database lets Schema.Apply build the program's tables
        ' inside it.
        Using cn = NewConnection(name)
            Schema.Apply(cn)
        End Using
        Prg.Value = 100
        ProgressLabel.Text = "Đã tạo cơ sở dữ liệu " & name
        ' CInt rounds the elapsed seconds, so 2.6 seconds shows as 3.
        CollationTimeLabel.Text = "Thời gian: " & CInt((Now - started).TotalSeconds) & " giây"
    End Sub

End Class
