Imports System.Data.SqlClient
Imports System.IO
Imports System.Reflection
Imports S = App.Singletons
Imports M = App.Singletons.MaintenanceData

''' <summary>The maintenance tool's jobs (App.Singletons), each opened from MaintenanceForm as the
''' program opens it, against the SQL Server stand-in on localhost.</summary>
Public Class MaintenanceTests
    Implements IDisposable
    Private Const Server = "localhost"
    Private ReadOnly Hub As New S.MaintenanceForm()
    Private ReadOnly Boxes As New MessageBoxes()

    Public Sub New()
        Hub.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Boxes.Dispose()
        Close(Hub)
    End Sub

    Private Shared Sub Close(ByVal f As Form)
        For Each o In f.OwnedForms
            Close(o)
        Next
        f.Dispose()
    End Sub

    Private Function Open(Of T As Form)(ByVal button As Button) As T
        button.PerformClick()
        Return Hub.OwnedForms.OfType(Of T)().Last()
    End Function

    Private Shared Function NewName(ByVal prefix As String) As String
        Return prefix & Guid.NewGuid().ToString("N").Substring(0, 10)
    End Function

    Private Shared Function Sql(ByVal text As String, ParamArray values() As Object) As DataTable
        Return M.Query(Server, text, False, values)
    End Function

    Private Shared Function NewDatabase() As String
        Dim n = NewName("mt_")
        Sql("CREATE DATABASE [" & n & "]")
        Return n
    End Function

    Private Shared Function FileOf(ByVal db As String) As String
        Return CStr(Sql("SELECT filename FROM sysdatabases WHERE name = @0", db).Rows(0)(0))
    End Function

    Private Shared Function CanLogIn(ByVal user As String, ByVal password As String) As Boolean
        Try
            Using c As New SqlConnection("Data Source=" & Server & ";Initial Catalog=master;Pooling=false;User ID=" & user & ";Password=" & password)
                c.Open()
                Return True
            End Using
        Catch ex As SqlException
            Return False
        End Try
    End Function

    <Fact>
    Public Sub CreateDatabaseGetsAppsSchemaAndRefusesAnEmptyName()
        Dim f = Open(Of S.CreateDatabaseForm)(Hub.CreateDatabaseButton)
        f.ServerComboBox.Text = Server
        f.OkButton.PerformClick()
        Assert.Single(Boxes.Texts)
        Dim n = NewName("mt_")
        f.DatabaseNameEditor.Text = n
        f.OkButton.PerformClick()
        Assert.Contains(n, M.Databases(Server))
        Assert.Equal(f.ProgressBar.Maximum, f.ProgressBar.Value)
        Using c = M.Connect(Server, n)
            Assert.Equal(12, CInt(New SqlCommand("SELECT count(*) FROM BrariTor_Thang", c).ExecuteScalar()))
        End Using
    End Sub

    <Fact>
    Public Sub AttachOneDatabaseFromItsMdfAndRefusesAnEmptyName()
        Dim db = NewDatabase(), mdf = FileOf(db)
        M.Query(Server, "sp_detach_db", True, "@dbname", db)
        Dim f = Open(Of S.DatabaseConnectionForm)(Hub.AttachDatabaseButton)
        f.ServerNameComboBox.Text = Server
        f.DatabaseTypeOptions.Value = 1
        Assert.False(f.LdfFileEditor.Enabled)
        f.MdfFileEditor.Text = mdf
        f.OkButton.PerformClick()
        Assert.Single(Boxes.Texts)
        f.DatabaseNameEditor.Text = db & "_x"
        f.OkButton.PerformClick()
        Assert.Contains(db & "_x", M.Databases(Server))
    End Sub

    <Fact>
    Public Sub AttachAllDatabasesOfAFolder()
        Dim dir = Path.Combine(Path.GetTempPath(), NewName("mtf_"))
        Directory.CreateDirectory(dir)
        Dim dbs = {NewDatabase(), NewDatabase()}
        For Each db In dbs
            Dim mdf = FileOf(db)
            M.Query(Server, "sp_detach_db", True, "@dbname", db)
            File.Copy(mdf, Path.Combine(dir, db & ".mdf"))
        Next
        Dim f = Open(Of S.FolderSelectionForm)(Hub.AttachBatchButton)
        f.ServerComboBox.Text = Server
        f.RunButton.PerformClick()
        Assert.Single(Boxes.Texts)
        f.PathEditor.Text = dir
        f.RunButton.PerformClick()
        Assert.Superset(New HashSet(Of String)(dbs), New HashSet(Of String)(M.Databases(Server)))
        Assert.Equal("2/2", f.ProgressLabel.Text)
    End Sub

    <Fact>
    Public Sub DetachKeepsTheFileDropDeletesItAndNoChoiceIsRefused()
        For Each drop In {False, True}
            Dim db = NewDatabase(), mdf = FileOf(db)
            Dim f = Open(Of S.DatabaseSelectForm)(If(drop, Hub.DeleteDatabaseButton, Hub.DetachDatabaseButton))
            f.ServerComboBox.Text = Server
            f.ListButton.PerformClick()
            f.OkButton.PerformClick()
            Assert.Contains(db, M.Databases(Server))
            f.DatabaseListBox.SelectedItem = db
            f.OkButton.PerformClick()
            Assert.DoesNotContain(db, M.Databases(Server))
            Assert.NotEqual(drop, File.Exists(mdf))
        Next
    End Sub

    <Fact>
    Public Sub ChangeCollationAndRefuseAnEmptyOne()
        Dim db = NewDatabase()
        Dim f = Open(Of S.ServerListForm)(Hub.ChangeCollationButton)
        f.ServerComboBox.Text = Server
        f.ListButton.PerformClick()
        Dim row = CType(f.DataGridView.DataSource, DataTable).Select("name = '" & db & "'")(0)
        row(1) = ""
        f.OkButton.PerformClick()
        Assert.Single(Boxes.Texts)
        row(1) = "Vietnamese_CI_AS"
        f.OkButton.PerformClick()
        Assert.Equal("Vietnamese_CI_AS", CStr(Sql("SELECT collation_name FROM sys.databases WHERE name = @0", db).Rows(0)(0)))
    End Sub

    <Fact>
    Public Sub CreateUserWithEncryptedPasswordDeleteItAndRefuseAnEmptyName()
        Dim u = NewName("mu_")
        Dim f = Open(Of S.LoginWindow)(Hub.CreateUserButton)
        f.ServerCombo.Text = Server
        f.PasswordBox.Text = "pw1"
        f.EncryptionCombo.SelectedItem = "T"
        f.OkButton.PerformClick()
        Assert.Single(Boxes.Texts)
        f.UserNameBox.Text = u
        f.OkButton.PerformClick()
        Assert.True(CanLogIn(u, M.Encrypt("pw1")))
        Assert.False(CanLogIn(u, "pw1"))
        Dim d = Open(Of S.LoginWindow)(Hub.DeleteUserButton)
        d.ServerCombo.Text = Server
        d.UserNameBox.Text = u
        d.OkButton.PerformClick()
        Assert.DoesNotContain(u, M.Logins(Server))
    End Sub

    <Fact>
    Public Sub CreateUsersFromAFileSaveTheListAndEncryptTheFilesPasswords()
        Dim a = NewName("mu_"), b = NewName("mu_"), list = Path.GetTempFileName()
        File.WriteAllLines(list, {a & vbTab & "pa" & vbTab & "F", b & vbTab & "pb"})
        Dim f = Open(Of S.FileSourceWindow)(Hub.CreateManyUsersButton)
        f.ServerCombo.Text = Server
        f.OkButton.PerformClick()
        Assert.Single(Boxes.Texts)
        f.PathFileEditor.Text = list
        f.EncryptionCombo.SelectedItem = "T"
        f.OkButton.PerformClick()
        Assert.True(CanLogIn(a, "pa"))
        Assert.True(CanLogIn(b, M.Encrypt("pb")))
        Dim e = Open(Of S.FileSourceWindow)(Hub.EncryptPasswordButton)
        e.ServerCombo.Text = Server
        e.PathFileEditor.Text = list
        e.OkButton.PerformClick()
        Assert.True(CanLogIn(a, M.Encrypt("pa")))
        Assert.Equal(a & vbTab & M.Encrypt("pa") & vbTab & "T", File.ReadAllLines(list)(0))
        Dim s = Open(Of S.FileSourceWindow)(Hub.SaveUsersButton)
        s.ServerCombo.Text = Server
        s.ListButton.PerformClick()
        s.PathFileEditor.Text = list
        s.OkButton.PerformClick()
        Assert.Superset(New HashSet(Of String)({a, b}), New HashSet(Of String)(File.ReadAllLines(list)))
    End Sub

    <Fact>
    Public Sub ChangePasswordOfChosenUsersOnlyAndRefuseNoChoice()
        Dim a = NewName("mu_"), b = NewName("mu_")
        For Each u In {a, b}
            M.SaveLogin(Server, u, "old")
        Next
        Dim f = Open(Of S.ChangePasswordForm)(Hub.ChangePasswordButton)
        f.ServerComboBox.Text = Server
        f.ListButton.PerformClick()
        f.ChangePasswordButton.PerformClick()
        Assert.Single(Boxes.Texts)
        f.FirstListBox.SelectedItem = a
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(f.FirstListBox, {New KeyEventArgs(Keys.Enter)})
        Using New InputAnswer("new")
            f.ChangePasswordButton.PerformClick()
        End Using
        Assert.True(CanLogIn(a, "new"))
        Assert.True(CanLogIn(b, "old"))
    End Sub

    <Fact>
    Public Sub ChangeAllPasswordsChoosesEveryUser()
        Dim u = NewName("mu_")
        M.SaveLogin(Server, u, "old")
        Dim f = Open(Of S.ChangePasswordForm)(Hub.ChangeAllPasswordsButton)
        Assert.Contains(u, f.SecondListBox.Items.Cast(Of String)())
        Assert.Equal(f.FirstListBox.Items.Count, f.SecondListBox.Items.Count)
        M.Query(Server, "sp_droplogin", True, "@loginame", u)
    End Sub
End Class

''' <summary>Answers the InputBox that a click shows with the given text.</summary>
Public Class InputAnswer
    Implements IDisposable
    Private WithEvents Tick As New Timer With {.Interval = 50, .Enabled = True}
    Private ReadOnly Answer As String

    Public Sub New(ByVal answer As String)
        Me.Answer = answer
    End Sub

    Private Sub Tick_Tick(sender As Object, e As EventArgs) Handles Tick.Tick
        For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.GetType() Is GetType(Form)).ToList()
            Dim box = f.Controls.OfType(Of TextBox)().FirstOrDefault()
            If box Is Nothing Then Continue For
            box.Text = Answer
            f.DialogResult = DialogResult.OK
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Tick.Dispose()
    End Sub
End Class
