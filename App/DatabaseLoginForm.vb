Imports VB = Microsoft.VisualBasic
Imports System.Data.SqlClient

Public NotInheritable Class DatabaseLoginForm
    ''' <summary>
    ''' Both flags start False, since isLoaded also takes the default Boolean value.
    ''' </summary>
    Dim isLoaded As Boolean, KetnoiCSDLmacdinh As Boolean = False
    Dim da As System.Data.DataTable

    ''' <summary>
    ''' Starts from the session's server, signed in with Windows.
    ''' </summary>
    Private Sub DatabaseLoginForm_Load(ByVal sender As Object, ByVal e As EventArgs)
        ServerNameText.Text = ConnectionStrings.ServerName
        SecondCheck.Checked = True
        isLoaded = True
        SecondCheck_CheckedChanged(SecondCheck, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' The connection text for the server, database and account chosen: a Windows sign-in
    ''' names no account.
    ''' </summary>
    Private Function ConnectionText(ByVal database As String, Optional ByVal encrypted As Boolean = False) As String
        Dim s = "Data Source=" & ServerNameText.Text.Trim() & ";" & If(database = "", "", "Initial Catalog=" & database & ";")
        If Not SecondCheck.Checked Then s &= "User ID=" & UserNameText.Text & ";Password=" & If(encrypted, Global.App.Singletons.MaintenanceData.Encrypt(PasswordText.Text), PasswordText.Text) & ";"
        Return s
    End Function

    ''' <summary>
    ''' Signs in with the typed password, then with the form the maintenance tool keeps for a user
    ''' whose password is encrypted ("T"); returns the database signed in to.
    ''' </summary>
    Private Function SignIn(ByVal database As String) As String
        Dim refused As Exception = Nothing
        For Each encrypted In {False, True}
            Try
                Using c As New SqlConnection(ConnectionText(database, encrypted))
                    c.Open()
                    Return CStr(New SqlCommand("SELECT DB_NAME()", c).ExecuteScalar())
                End Using
            Catch ex As SqlException
                refused = ex
                If SecondCheck.Checked Then Exit For
            End Try
        Next
        Throw refused
    End Function

    ''' <summary>
    ''' Lists the server's databases for the account.
    ''' </summary>
    Private Sub ListButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        If ServerNameText.Text.Trim() = "" Then MsgBox("Chưa nhập tên máy chủ.", MsgBoxStyle.Exclamation) : ServerNameText.Focus() : Exit Sub
        Try
            Using c As New SqlConnection(ConnectionText(""))
                c.Open()
                da = c.GetSchema("databases")
            End Using
        Catch ex As Exception
            MsgBox("Không kết nối được máy chủ " & ServerNameText.Text & ": " & ex.Message, MsgBoxStyle.Exclamation)
            Exit Sub
        End Try
        DatabaseLookup.Properties.DisplayMember = "database_name"
        DatabaseLookup.Properties.ValueMember = "database_name"
        DatabaseLookup.Properties.DataSource = da
    End Sub

    ''' <summary>
    ''' Signs in to the chosen database (or the account's default one), makes it the session's
    ''' and opens the main window on it.
    ''' </summary>
    Private Sub OkButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim db = If(KetnoiCSDLmacdinh, "", CStr(DatabaseLookup.EditValue) & "")
        If ServerNameText.Text.Trim() = "" Then MsgBox("Chưa nhập tên máy chủ.", MsgBoxStyle.Exclamation) : ServerNameText.Focus() : Exit Sub
        If Not KetnoiCSDLmacdinh AndAlso db = "" Then MsgBox("Chưa chọn cơ sở dữ liệu.", MsgBoxStyle.Exclamation) : Exit Sub
        ProgressBar.Position = 0
        Try
            db = SignIn(db)
        Catch ex As Exception
            ProgressBar.Position = 0
            MsgBox("Không đăng nhập được: " & ex.Message, MsgBoxStyle.Exclamation)
            Exit Sub
        End Try
        ConnectionStrings.ServerName = ServerNameText.Text.Trim()
        ConnectionStrings.DatabaseName = db
        giaidieu.Ten_Nhan_Vien = If(SecondCheck.Checked, "", UserNameText.Text)
        ProgressBar.Position = 100
        Me.Hide()
        f_L_Menu.ShowSession()
        f_L_Menu.Show()
    End Sub

    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Me.Close()
    End Sub

    ''' <summary>
    ''' The account's default database takes the place of a chosen one.
    ''' </summary>
    Private Sub FirstCheck_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
        KetnoiCSDLmacdinh = FirstCheck.Checked
        DatabaseLookup.Enabled = Not KetnoiCSDLmacdinh
    End Sub

    ''' <summary>
    ''' A Windows sign-in needs no account name or password.
    ''' </summary>
    Private Sub SecondCheck_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
        If Not isLoaded Then Exit Sub
        UserNameText.Enabled = Not SecondCheck.Checked
        PasswordText.Enabled = Not SecondCheck.Checked
    End Sub
End Class
