Public NotInheritable Class ChangePasswordForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Designer controls exist only after InitializeComponent, so don't touch them earlier.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub


    Private Sub ChangePasswordForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        UltraLabel6.Text = "Người dùng: " & giaidieu.Ten_Nhan_Vien
    End Sub

    ''' <summary>
    ''' Gives the signed-in user (a SQL login) the new password, kept as the old one was (typed, or
    ''' encrypted by the maintenance tool). Refused: no user signed in, a wrong old password, an empty new one.
    ''' </summary>
    Private Sub CmdOk_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdOk.Click
        Dim user = giaidieu.Ten_Nhan_Vien, encrypted As Boolean? = Nothing
        For Each enc In {False, True}
            Try
                Using c As New SqlClient.SqlConnection(New SqlClient.SqlConnectionStringBuilder With {.DataSource = ConnectionStrings.ServerName, .UserID = user, .Password = If(enc, Singletons.MaintenanceData.Encrypt(TxtOldPassword.Text), TxtOldPassword.Text), .Pooling = False}.ConnectionString)
                    c.Open()
                    encrypted = enc
                    Exit For
                End Using
            Catch ex As SqlClient.SqlException
            End Try
        Next
        Dim fault = If(user = "", "Chưa đăng nhập bằng tài khoản người dùng.", If(encrypted Is Nothing, "Mật khẩu cũ không đúng.", If(TxtNewPassword.Text = "", "Chưa nhập mật khẩu mới.", "")))
        If fault <> "" Then
            MsgBox(fault, MsgBoxStyle.Exclamation, Text)
            Return
        End If
        Singletons.MaintenanceData.SetPassword(ConnectionStrings.ServerName, user, If(encrypted, Singletons.MaintenanceData.Encrypt(TxtNewPassword.Text), TxtNewPassword.Text))
        MsgBox("Đã đổi mật khẩu.", MsgBoxStyle.Information, Text)
        Close()
    End Sub

    Private Sub CmdCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdCancel.Click
        Close()
    End Sub
End Class
