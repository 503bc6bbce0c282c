' Saves a SQL Server login for a chosen database, using a new password passed through M.Kept with
' the encryption box text, and lists the logins whose default database is the chosen one. The
' constructor wires every handler once. On load, the server and database come from
' ConnectionStrings. Picking a database or pressing List refreshes the user list. OK checks its
' inputs and then saves. Calls into M run inside M.Attempt, and the OK result depends on what
' M.Attempt returns.
Imports System.Data.SqlClient
Imports System.Data.SqlClient.SqlConnection
Imports System.Security.Cryptography
Imports M = App.Singletons.MaintenanceData


Public NotInheritable Class LoginForm

    Public Sub New()
        InitializeComponent()
        AddHandler MyBase.Load, AddressOf LoginForm_Load
        AddHandler OkButton.Click, AddressOf OkButton_Click
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
        AddHandler NewPasswordBox.KeyDown, AddressOf NewPasswordBox_KeyDown
        AddHandler UserNameBox.KeyDown, AddressOf UserNameBox_KeyDown
        AddHandler ListButton.Click, AddressOf ListButton_Click
        AddHandler EncryptionBox.KeyDown, AddressOf EncryptionBox_KeyDown
        AddHandler txt_Database.SelectedIndexChanged, AddressOf txt_Database_SelectedIndexChanged
        AddHandler Label5.Click, AddressOf Label5_Click
        AddHandler DatabaseListButton.Click, AddressOf DatabaseListButton_Click
    End Sub

#Region "Module Upgrade  "


#End Region
#Region "Local Declarations"

#End Region
#Region "Routines Event Handles"

    ''' <summary>The server and database chosen at the start, when there are.</summary>
    Private Sub LoginForm_Load(ByVal sender As Object, ByVal e As EventArgs)
        ' The two-argument If falls back to M.DefaultServer only when ServerName is Nothing; an
        ' empty string is kept as it is.
        ServerNameBox.Text = If(ConnectionStrings.ServerName, M.DefaultServer)
        txt_Database.Text = ConnectionStrings.DatabaseName
    End Sub

    Private Sub ListButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        ListUsers()
    End Sub

    Private Sub txt_Database_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
        ListUsers()
    End Sub

    Private Sub DatabaseListButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' Only names not already in the drop-down are added, so repeated clicks add no duplicates:
        ' with A listed and the server returning A and B, only B is added. ToArray finishes the
        ' filtering before AddRange changes Items.
        M.Attempt(Sub() txt_Database.Items.AddRange(M.Databases(ServerNameBox.Text).Where(Function(d) Not txt_Database.Items.Contains(d)).ToArray()))
    End Sub

    Private Sub Label5_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' Clicking the label fetches the database names as the list button does, then puts focus
        ' in the drop-down.
        DatabaseListButton.PerformClick()
        txt_Database.Focus()
    End Sub

    Private Sub UserNameBox_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        ' Enter acts like Tab and moves focus to the next control in tab order; the two handlers
        ' below do the same.
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
    End Sub

    Private Sub NewPasswordBox_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
    End Sub

    Private Sub EncryptionBox_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
    End Sub

    ''' <summary>Creates the database's user (a login whose default database it is) or gives it the new
    ''' password, kept as the chosen encryption says.</summary>
    Private Sub OkButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' User and database are trimmed, but the server text is passed on as typed.
        Dim user = Trim(UserNameBox.Text), db = Trim(txt_Database.Text), server = ServerNameBox.Text
        ' An empty user name or database stops the save before any call into M and returns focus
        ' to the field that needs input.
        If user = "" Then MsgBox("Chưa nhập tên người dùng") : UserNameBox.Focus() : Exit Sub
        If db = "" Then MsgBox("Chưa chọn cơ sở dữ liệu") : txt_Database.Focus() : Exit Sub
        ' The list is refreshed and the confirmation shown only when M.Attempt returns True for
        ' the save.
        If M.Attempt(Sub() M.SaveLogin(server, user, M.Kept(NewPasswordBox.Text, EncryptionBox.Text), db)) Then
            ListUsers()
            MsgBox("Đã lưu mật khẩu của người dùng " & user)
        End If
    End Sub

    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Me.Close()
    End Sub
#End Region
#Region "Methods Utility"
    ''' <summary>The users of the chosen database: the logins whose default database it is (all when none is chosen).</summary>
    Private Sub ListUsers()
        Dim db = Trim(txt_Database.Text)
        ' An empty database becomes Nothing, which asks M.Logins for every login rather than for a
        ' database with an empty name.
        M.Attempt(Sub() M.FillList(UserList, M.Logins(ServerNameBox.Text, If(db = "", Nothing, db))))
    End Sub

#End Region

End Class
