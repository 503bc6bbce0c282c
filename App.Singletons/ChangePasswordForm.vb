' Sets one new password for a batch of server logins. The first list is filled from Logins for the
' server typed in the combo box. Users are copied into the second list with Enter, or all at once
' with a button, and removed from it with Delete. The change button prompts once for the password
' and turns it into a stored value with Kept, using the chosen encryption. It then calls
' SetPassword for each user in the second list inside a single Attempt.
Imports infragistics.win

Public Class ChangePasswordForm

    Public Sub New()
        InitializeComponent()
        AddHandler Me.Load, AddressOf ChangePasswordForm_Load
        AddHandler ListButton.Click, AddressOf ListButton_Click
        AddHandler ChangePasswordButton.Click, AddressOf CmdDoiMatKhau_Click
        AddHandler FirstListBox.KeyDown, AddressOf FirstListBox_KeyDown
        AddHandler SecondListBox.KeyDown, AddressOf SecondListBox_KeyDown
        AddHandler SelectAllUsersButton.Click, AddressOf SelectAllUsersButton_Click
    End Sub

    Private Sub ChangePasswordForm_Load(ByVal sender As Object, ByVal e As EventArgs)
        Attempt(Sub() FillList(FirstListBox, Logins(ServerComboBox.Text)), True)
    End Sub

    Private Sub ListButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' The chosen users came from the previous listing, so they are cleared before the logins
        ' are read again.
        SecondListBox.Items.Clear()
        Attempt(Sub() FillList(FirstListBox, Logins(ServerComboBox.Text)))
    End Sub

    Private Sub FirstListBox_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        Dim u = FirstListBox.SelectedItem
        ' Enter with nothing selected does nothing, and the Contains check keeps a user from being
        ' added twice.
        If e.KeyCode = Keys.Enter AndAlso u IsNot Nothing AndAlso Not SecondListBox.Items.Contains(u) Then SecondListBox.Items.Add(u)
    End Sub

    Private Sub SecondListBox_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Delete AndAlso SecondListBox.SelectedItem IsNot Nothing Then SecondListBox.Items.Remove(SecondListBox.SelectedItem)
    End Sub

    Private Sub SelectAllUsersButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        FillList(SecondListBox, FirstListBox.Items.Cast(Of String)())
    End Sub

    ''' <summary>Gives every chosen user the password asked for, kept as the encryption says.</summary>
    Private Sub CmdDoiMatKhau_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' The items are copied into a List, so the loop below works on a snapshot and can use
        ' ForEach.
        Dim users = SecondListBox.Items.Cast(Of String)().ToList(), server = ServerComboBox.Text
        If users.Count = 0 Then MsgBox("Chưa chọn người dùng") : Exit Sub
        Dim pwd = InputBox("Mật khẩu mới cho " & users.Count & " người dùng", Text)
        ' InputBox returns an empty string on Cancel, so cancelling and entering nothing both
        ' abort.
        If pwd = "" Then Exit Sub
        ' The stored value is computed once and reused for every user.
        Dim keep = Kept(pwd, EncryptionComboBox.Text)
        ' The success message appears only when Attempt returns True.
        If Attempt(Sub() users.ForEach(Sub(u) SetPassword(server, u, keep))) Then MsgBox("Đã đổi mật khẩu cho " & users.Count & " người dùng")
    End Sub

End Class
