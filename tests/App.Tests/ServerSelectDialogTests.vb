Imports System.Data.SqlClient

Public Class ServerSelectDialogTests
    Private Shared Sub Exec(sql As String)
        Using c As New SqlConnection("Data Source=localhost;Initial Catalog=master;")
            c.Open()
            Using cmd As New SqlCommand(sql, c)
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub ListShowsTheServersDatabases()
        Dim a = "ssd_a_" & Guid.NewGuid().ToString("N").Substring(0, 8), b = "ssd_b_" & Guid.NewGuid().ToString("N").Substring(0, 8)
        Exec("CREATE DATABASE [" & a & "]")
        Exec("CREATE DATABASE [" & b & "]")
        Using f As New Global.App.ServerSelectDialog()
            f.Show()
            f.Txt_Ten_Server.Text = "localhost"
            f.CmdList.PerformClick()
            f.CmdList.PerformClick() ' listed again: the list is made anew
            Dim names = f.Lst_database.Items.Cast(Of Object)().Select(Function(x) CStr(x)).ToList()
            Assert.Single(names.Where(Function(x) x = a))
            Assert.Contains(b, names)
        End Using
    End Sub

    <Fact>
    Public Sub OkWithNoDatabaseChosenIsRefused()
        Global.App.ConnectionStrings.DatabaseName = Nothing
        Using f As New Global.App.ServerSelectDialog(), boxes As New MessageBoxes()
            f.Show()
            f.Txt_Ten_Server.Text = "localhost"
            f.CmdOK.PerformClick()
            Assert.Single(boxes.Texts)
            Assert.Null(Global.App.ConnectionStrings.DatabaseName)
            Assert.True(f.Visible)
        End Using
    End Sub
End Class
