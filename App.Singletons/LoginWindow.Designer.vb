<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class LoginWindow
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
        Me.ServerGroupBox = New Infragistics.Win.Misc.UltraGroupBox()
        Me.ServerLabel = New Infragistics.Win.Misc.UltraLabel()
        Me.ServerCombo = New System.Windows.Forms.ComboBox()
        Me.ListButton = New Infragistics.Win.Misc.UltraButton()
        Me.UserList = New System.Windows.Forms.ListBox()
        Me.AuthGroupBox = New Infragistics.Win.Misc.UltraGroupBox()
        Me.UserLabel = New Infragistics.Win.Misc.UltraLabel()
        Me.UserNameBox = New System.Windows.Forms.TextBox()
        Me.PasswordLabel = New Infragistics.Win.Misc.UltraLabel()
        Me.PasswordBox = New System.Windows.Forms.TextBox()
        Me.EncryptionLabel = New Infragistics.Win.Misc.UltraLabel()
        Me.EncryptionCombo = New System.Windows.Forms.ComboBox()
        Me.OkButton = New Infragistics.Win.Misc.UltraButton()
        Me.ExitButton = New Infragistics.Win.Misc.UltraButton()
        Me.ServerGroupBox.SuspendLayout()
        Me.AuthGroupBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'ServerGroupBox
        '
        Me.ServerGroupBox.Controls.Add(Me.ServerLabel)
        Me.ServerGroupBox.Controls.Add(Me.ServerCombo)
        Me.ServerGroupBox.Controls.Add(Me.ListButton)
        Me.ServerGroupBox.Controls.Add(Me.UserList)
        Me.ServerGroupBox.Location = New System.Drawing.Point(12, 8)
        Me.ServerGroupBox.Name = "ServerGroupBox"
        Me.ServerGroupBox.Size = New System.Drawing.Size(376, 180)
        Me.ServerGroupBox.TabIndex = 0
        Me.ServerGroupBox.Text = "Người dùng trên máy chủ"
        '
        'ServerLabel
        '
        Me.ServerLabel.Location = New System.Drawing.Point(10, 23)
        Me.ServerLabel.Name = "ServerLabel"
        Me.ServerLabel.Size = New System.Drawing.Size(80, 18)
        Me.ServerLabel.TabIndex = 3
        Me.ServerLabel.Text = "Tên máy chủ"
        '
        'ServerCombo
        '
        Me.ServerCombo.Items.AddRange(New Object() {"localhost"})
        Me.ServerCombo.Location = New System.Drawing.Point(96, 20)
        Me.ServerCombo.Name = "ServerCombo"
        Me.ServerCombo.Size = New System.Drawing.Size(179, 21)
        Me.ServerCombo.TabIndex = 0
        Me.ServerCombo.Text = "localhost"
        '
        'ListButton
        '
        Me.ListButton.Location = New System.Drawing.Point(281, 18)
        Me.ListButton.Name = "ListButton"
        Me.ListButton.Size = New System.Drawing.Size(85, 24)
        Me.ListButton.TabIndex = 1
        Me.ListButton.Text = "Liệt kê"
        '
        'UserList
        '
        Me.UserList.Location = New System.Drawing.Point(10, 50)
        Me.UserList.Name = "UserList"
        Me.UserList.Size = New System.Drawing.Size(356, 121)
        Me.UserList.TabIndex = 2
        '
        'AuthGroupBox
        '
        Me.AuthGroupBox.Controls.Add(Me.UserLabel)
        Me.AuthGroupBox.Controls.Add(Me.UserNameBox)
        Me.AuthGroupBox.Controls.Add(Me.PasswordLabel)
        Me.AuthGroupBox.Controls.Add(Me.PasswordBox)
        Me.AuthGroupBox.Controls.Add(Me.EncryptionLabel)
        Me.AuthGroupBox.Controls.Add(Me.EncryptionCombo)
        Me.AuthGroupBox.Location = New System.Drawing.Point(12, 194)
        Me.AuthGroupBox.Name = "AuthGroupBox"
        Me.AuthGroupBox.Size = New System.Drawing.Size(376, 98)
        Me.AuthGroupBox.TabIndex = 1
        Me.AuthGroupBox.Text = "Người dùng"
        '
        'UserLabel
        '
        Me.UserLabel.Location = New System.Drawing.Point(10, 23)
        Me.UserLabel.Name = "UserLabel"
        Me.UserLabel.Size = New System.Drawing.Size(95, 18)
        Me.UserLabel.TabIndex = 3
        Me.UserLabel.Text = "Tên người dùng"
        '
        'UserNameBox
        '
        Me.UserNameBox.Location = New System.Drawing.Point(110, 20)
        Me.UserNameBox.Name = "UserNameBox"
        Me.UserNameBox.Size = New System.Drawing.Size(256, 20)
        Me.UserNameBox.TabIndex = 0
        '
        'PasswordLabel
        '
        Me.PasswordLabel.Location = New System.Drawing.Point(10, 49)
        Me.PasswordLabel.Name = "PasswordLabel"
        Me.PasswordLabel.Size = New System.Drawing.Size(95, 18)
        Me.PasswordLabel.TabIndex = 4
        Me.PasswordLabel.Text = "Mật khẩu"
        '
        'PasswordBox
        '
        Me.PasswordBox.Location = New System.Drawing.Point(110, 46)
        Me.PasswordBox.Name = "PasswordBox"
        Me.PasswordBox.Size = New System.Drawing.Size(256, 20)
        Me.PasswordBox.TabIndex = 1
        Me.PasswordBox.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        '
        'EncryptionLabel
        '
        Me.EncryptionLabel.Location = New System.Drawing.Point(10, 75)
        Me.EncryptionLabel.Name = "EncryptionLabel"
        Me.EncryptionLabel.Size = New System.Drawing.Size(95, 18)
        Me.EncryptionLabel.TabIndex = 5
        Me.EncryptionLabel.Text = "Mã hóa (T/F)"
        '
        'EncryptionCombo
        '
        Me.EncryptionCombo.Items.AddRange(New Object() {"T", "F"})
        Me.EncryptionCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.EncryptionCombo.Location = New System.Drawing.Point(110, 72)
        Me.EncryptionCombo.Name = "EncryptionCombo"
        Me.EncryptionCombo.Size = New System.Drawing.Size(60, 21)
        Me.EncryptionCombo.TabIndex = 2
        Me.EncryptionCombo.SelectedIndex = 1
        '
        'OkButton
        '
        Me.OkButton.Location = New System.Drawing.Point(212, 300)
        Me.OkButton.Name = "OkButton"
        Me.OkButton.Size = New System.Drawing.Size(85, 26)
        Me.OkButton.TabIndex = 2
        Me.OkButton.Text = "Tạo"
        '
        'ExitButton
        '
        Me.ExitButton.Location = New System.Drawing.Point(303, 300)
        Me.ExitButton.Name = "ExitButton"
        Me.ExitButton.Size = New System.Drawing.Size(85, 26)
        Me.ExitButton.TabIndex = 3
        Me.ExitButton.Text = "Thoát"
        '
        'LoginWindow
        '
        Me.AcceptButton = Me.OkButton
        Me.ClientSize = New System.Drawing.Size(400, 334)
        Me.Controls.Add(Me.ServerGroupBox)
        Me.Controls.Add(Me.AuthGroupBox)
        Me.Controls.Add(Me.OkButton)
        Me.Controls.Add(Me.ExitButton)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "LoginWindow"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Tạo người dùng"
        Me.ServerGroupBox.ResumeLayout(False)
        Me.AuthGroupBox.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub


    Friend WithEvents AuthGroupBox As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents OkButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ExitButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ServerLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents PasswordLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents PasswordBox As System.Windows.Forms.TextBox
    Friend WithEvents UserNameBox As System.Windows.Forms.TextBox
    Friend WithEvents ServerGroupBox As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents ListButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ServerCombo As System.Windows.Forms.ComboBox
    Friend WithEvents UserLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UserList As System.Windows.Forms.ListBox
    Friend WithEvents EncryptionLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents EncryptionCombo As System.Windows.Forms.ComboBox
End Class
