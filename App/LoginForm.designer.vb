<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LoginForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.UserGroupBox = New Infragistics.Win.Misc.UltraGroupBox()
        Me.Label1 = New Infragistics.Win.Misc.UltraLabel()
        Me.ServerNameBox = New System.Windows.Forms.ComboBox()
        Me.ListButton = New Infragistics.Win.Misc.UltraButton()
        Me.Label5 = New Infragistics.Win.Misc.UltraLabel()
        Me.txt_Database = New System.Windows.Forms.ComboBox()
        Me.DatabaseListButton = New Infragistics.Win.Misc.UltraButton()
        Me.UserList = New System.Windows.Forms.ListBox()
        Me.MainGroupBox = New Infragistics.Win.Misc.UltraGroupBox()
        Me.Label3 = New Infragistics.Win.Misc.UltraLabel()
        Me.UserNameBox = New System.Windows.Forms.TextBox()
        Me.Label4 = New Infragistics.Win.Misc.UltraLabel()
        Me.NewPasswordBox = New System.Windows.Forms.TextBox()
        Me.Label2 = New Infragistics.Win.Misc.UltraLabel()
        Me.EncryptionBox = New System.Windows.Forms.ComboBox()
        Me.OkButton = New Infragistics.Win.Misc.UltraButton()
        Me.ExitButton = New Infragistics.Win.Misc.UltraButton()
        Me.UserGroupBox.SuspendLayout()
        Me.MainGroupBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'UserGroupBox
        '
        Me.UserGroupBox.Controls.Add(Me.Label1)
        Me.UserGroupBox.Controls.Add(Me.ServerNameBox)
        Me.UserGroupBox.Controls.Add(Me.ListButton)
        Me.UserGroupBox.Controls.Add(Me.Label5)
        Me.UserGroupBox.Controls.Add(Me.txt_Database)
        Me.UserGroupBox.Controls.Add(Me.DatabaseListButton)
        Me.UserGroupBox.Controls.Add(Me.UserList)
        Me.UserGroupBox.Location = New System.Drawing.Point(12, 8)
        Me.UserGroupBox.Name = "UserGroupBox"
        Me.UserGroupBox.Size = New System.Drawing.Size(376, 206)
        Me.UserGroupBox.TabIndex = 0
        Me.UserGroupBox.Text = "Máy chủ và cơ sở dữ liệu"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(10, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(90, 18)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Tên máy chủ"
        '
        'ServerNameBox
        '
        Me.ServerNameBox.Items.AddRange(New Object() {"localhost"})
        Me.ServerNameBox.Location = New System.Drawing.Point(106, 20)
        Me.ServerNameBox.Name = "ServerNameBox"
        Me.ServerNameBox.Size = New System.Drawing.Size(169, 21)
        Me.ServerNameBox.TabIndex = 0
        '
        'ListButton
        '
        Me.ListButton.Location = New System.Drawing.Point(281, 18)
        Me.ListButton.Name = "ListButton"
        Me.ListButton.Size = New System.Drawing.Size(85, 24)
        Me.ListButton.TabIndex = 1
        Me.ListButton.Text = "Liệt kê"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(10, 52)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(90, 18)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "Cơ sở dữ liệu"
        '
        'txt_Database
        '
        Me.txt_Database.Location = New System.Drawing.Point(106, 49)
        Me.txt_Database.Name = "txt_Database"
        Me.txt_Database.Size = New System.Drawing.Size(169, 21)
        Me.txt_Database.TabIndex = 2
        '
        'DatabaseListButton
        '
        Me.DatabaseListButton.Location = New System.Drawing.Point(281, 47)
        Me.DatabaseListButton.Name = "DatabaseListButton"
        Me.DatabaseListButton.Size = New System.Drawing.Size(85, 24)
        Me.DatabaseListButton.TabIndex = 3
        Me.DatabaseListButton.Text = "Liệt kê CSDL"
        '
        'UserList
        '
        Me.UserList.Location = New System.Drawing.Point(10, 78)
        Me.UserList.Name = "UserList"
        Me.UserList.Size = New System.Drawing.Size(356, 121)
        Me.UserList.TabIndex = 4
        '
        'MainGroupBox
        '
        Me.MainGroupBox.Controls.Add(Me.Label3)
        Me.MainGroupBox.Controls.Add(Me.UserNameBox)
        Me.MainGroupBox.Controls.Add(Me.Label4)
        Me.MainGroupBox.Controls.Add(Me.NewPasswordBox)
        Me.MainGroupBox.Controls.Add(Me.Label2)
        Me.MainGroupBox.Controls.Add(Me.EncryptionBox)
        Me.MainGroupBox.Location = New System.Drawing.Point(12, 220)
        Me.MainGroupBox.Name = "MainGroupBox"
        Me.MainGroupBox.Size = New System.Drawing.Size(376, 102)
        Me.MainGroupBox.TabIndex = 1
        Me.MainGroupBox.Text = "Người dùng"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(10, 23)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(95, 18)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Tên người dùng"
        '
        'UserNameBox
        '
        Me.UserNameBox.Location = New System.Drawing.Point(110, 20)
        Me.UserNameBox.Name = "UserNameBox"
        Me.UserNameBox.Size = New System.Drawing.Size(256, 20)
        Me.UserNameBox.TabIndex = 0
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(10, 49)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(95, 18)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Mật khẩu mới"
        '
        'NewPasswordBox
        '
        Me.NewPasswordBox.Location = New System.Drawing.Point(110, 46)
        Me.NewPasswordBox.Name = "NewPasswordBox"
        Me.NewPasswordBox.Size = New System.Drawing.Size(256, 20)
        Me.NewPasswordBox.TabIndex = 1
        Me.NewPasswordBox.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(10, 75)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(95, 18)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Mã hóa (T/F)"
        '
        'EncryptionBox
        '
        Me.EncryptionBox.Items.AddRange(New Object() {"T", "F"})
        Me.EncryptionBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.EncryptionBox.Location = New System.Drawing.Point(110, 72)
        Me.EncryptionBox.Name = "EncryptionBox"
        Me.EncryptionBox.Size = New System.Drawing.Size(60, 21)
        Me.EncryptionBox.TabIndex = 2
        Me.EncryptionBox.SelectedIndex = 1
        '
        'OkButton
        '
        Me.OkButton.Location = New System.Drawing.Point(212, 332)
        Me.OkButton.Name = "OkButton"
        Me.OkButton.Size = New System.Drawing.Size(85, 26)
        Me.OkButton.TabIndex = 2
        Me.OkButton.Text = "Đồng ý"
        '
        'ExitButton
        '
        Me.ExitButton.Location = New System.Drawing.Point(303, 332)
        Me.ExitButton.Name = "ExitButton"
        Me.ExitButton.Size = New System.Drawing.Size(85, 26)
        Me.ExitButton.TabIndex = 3
        Me.ExitButton.Text = "Thoát"
        '
        'LoginForm
        '
        Me.AcceptButton = Me.OkButton
        Me.ClientSize = New System.Drawing.Size(400, 366)
        Me.Controls.Add(Me.UserGroupBox)
        Me.Controls.Add(Me.MainGroupBox)
        Me.Controls.Add(Me.OkButton)
        Me.Controls.Add(Me.ExitButton)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "LoginForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Người dùng của cơ sở dữ liệu"
        Me.UserGroupBox.ResumeLayout(False)
        Me.MainGroupBox.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub


    Friend WithEvents MainGroupBox As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents OkButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ExitButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Label4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Label3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents NewPasswordBox As System.Windows.Forms.TextBox
    Friend WithEvents UserNameBox As System.Windows.Forms.TextBox
    Friend WithEvents UserGroupBox As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents ListButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ServerNameBox As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UserList As System.Windows.Forms.ListBox
    Friend WithEvents Label2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents EncryptionBox As System.Windows.Forms.ComboBox
    Friend WithEvents txt_Database As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents DatabaseListButton As Infragistics.Win.Misc.UltraButton
End Class
