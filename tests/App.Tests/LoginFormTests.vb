Imports System.Data.SqlClient
Imports M = App.Singletons.MaintenanceData

''' <summary>014's LoginForm: a database's users (SQL logins whose default database it is) and their
''' passwords, kept as the chosen encryption says, against the SQL Server stand-in on localhost.</summary>
Public Class LoginFormTests
    Private Const Server = "localhost"

    Private Shared Function CanLogIn(ByVal user As String, ByVal password As String, ByVal db As String) As Boolean
        Try
            Using c As New SqlConnection("Data Source=" & Server & ";Pooling=false;User ID=" & user & ";Password=" & password)
                c.Open()
                Return c.Database = db
            End Using
        Catch ex As SqlException
            Return False
        End Try
    End Function

    <Fact>
    Public Sub SavesTheDatabasesUserWithItsNewPasswordAsTheEncryptionSays()
        Dim db = "lf_" & Guid.NewGuid().ToString("N").Substring(0, 10), u = "lu_" & Guid.NewGuid().ToString("N").Substring(0, 10)
        M.Query(Server, "CREATE DATABASE [" & db & "]", False)
        Global.App.ConnectionStrings.ServerName = Server
        Using f As New Global.App.LoginForm(), boxes As New MessageBoxes()
            f.Show()
            f.DatabaseListButton.PerformClick()
            Assert.Contains(db, f.txt_Database.Items.Cast(Of String)())
            f.txt_Database.SelectedItem = db
            Assert.Empty(f.UserList.Items)
            f.UserNameBox.Text = u
            f.NewPasswordBox.Text = "p1"
            f.EncryptionBox.SelectedItem = "T"
            f.OkButton.PerformClick()
            Assert.True(CanLogIn(u, M.Encrypt("p1"), db))
            Assert.Equal({u}, f.UserList.Items.Cast(Of String)())
            f.NewPasswordBox.Text = "p2"
            f.EncryptionBox.SelectedItem = "F"
            f.OkButton.PerformClick()
            Assert.True(CanLogIn(u, "p2", db))
            Assert.False(CanLogIn(u, M.Encrypt("p1"), db))
        End Using
    End Sub

    <Fact>
    Public Sub RefusesAnEmptyUserName()
        Global.App.ConnectionStrings.ServerName = Server
        Global.App.ConnectionStrings.DatabaseName = "master"
        Using f As New Global.App.LoginForm(), boxes As New MessageBoxes()
            f.Show()
            f.NewPasswordBox.Text = "p"
            Dim before = M.Logins(Server).Count
            f.OkButton.PerformClick()
            Assert.Single(boxes.Texts)
            Assert.Equal(before, M.Logins(Server).Count)
        End Using
    End Sub
End Class
