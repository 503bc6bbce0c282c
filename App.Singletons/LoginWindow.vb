Partial Public Class LoginWindow

    ''' <summary>
    ''' ServerCombo, UserList and the other controls stay Nothing until InitializeComponent
    ''' runs.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        AddHandler OkButton.Click, AddressOf OkButton_Click
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
        AddHandler ListButton.Click, AddressOf ListButton_Click
    End Sub

    Friend Job As MaintenanceJob = MaintenanceJob.None

    Private Sub ListButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Attempt(Sub() FillList(UserList, Logins(ServerCombo.Text)))
    End Sub

    ''' <summary>Creates the login, its password kept as the encryption says; with DeleteUser drops it.</summary>
    Private Sub OkButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim user = Trim(UserNameBox.Text), server = ServerCombo.Text
        If user = "" AndAlso Job = MaintenanceJob.DeleteUser Then user = CStr(UserList.SelectedItem) & ""
        If user = "" Then MsgBox("Chưa nhập tên người dùng") : UserNameBox.Focus() : Exit Sub
        If Job = MaintenanceJob.DeleteUser Then
            If MsgBox("Xóa người dùng " & user & "?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = MsgBoxResult.No Then Exit Sub
            If Attempt(Sub() Query(server, "sp_droplogin", True, "@loginame", user)) Then UserList.Items.Remove(user) : MsgBox("Đã xóa người dùng " & user)
        ElseIf Attempt(Sub() Query(server, "sp_addlogin", True, "@loginame", user, "@passwd", Kept(PasswordBox.Text, EncryptionCombo.Text))) Then
            UserList.Items.Add(user)
            MsgBox("Đã tạo người dùng " & user)
        End If
    End Sub

    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Me.Close()
    End Sub

End Class
