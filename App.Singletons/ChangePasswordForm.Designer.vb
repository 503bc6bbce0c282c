<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ChangePasswordForm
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
        Me.MainGroupBox = New Infragistics.Win.Misc.UltraGroupBox()
        Me.ServerLabel = New Infragistics.Win.Misc.UltraLabel()
        Me.ServerComboBox = New System.Windows.Forms.ComboBox()
        Me.ListButton = New Infragistics.Win.Misc.UltraButton()
        Me.ServerNameLabel = New Infragistics.Win.Misc.UltraLabel()
        Me.EncryptionComboBox = New System.Windows.Forms.ComboBox()
        Me.SecondGroupBox = New Infragistics.Win.Misc.UltraGroupBox()
        Me.UserLabel = New Infragistics.Win.Misc.UltraLabel()
        Me.FirstListBox = New System.Windows.Forms.ListBox()
        Me.SelectionLabel = New Infragistics.Win.Misc.UltraLabel()
        Me.SecondListBox = New System.Windows.Forms.ListBox()
        Me.SelectAllUsersButton = New Infragistics.Win.Misc.UltraButton()
        Me.ChangePasswordButton = New Infragistics.Win.Misc.UltraButton()
        Me.MainGroupBox.SuspendLayout()
        Me.SecondGroupBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainGroupBox
        '
        Me.MainGroupBox.Controls.Add(Me.ServerLabel)
        Me.MainGroupBox.Controls.Add(Me.ServerComboBox)
        Me.MainGroupBox.Controls.Add(Me.ListButton)
        Me.MainGroupBox.Controls.Add(Me.ServerNameLabel)
        Me.MainGroupBox.Controls.Add(Me.EncryptionComboBox)
        Me.MainGroupBox.Location = New System.Drawing.Point(12, 8)
        Me.MainGroupBox.Name = "MainGroupBox"
        Me.MainGroupBox.Size = New System.Drawing.Size(436, 80)
        Me.MainGroupBox.TabIndex = 0
        Me.MainGroupBox.Text = "Máy chủ"
        '
        'ServerLabel
        '
        Me.ServerLabel.Location = New System.Drawing.Point(10, 22)
        Me.ServerLabel.Name = "ServerLabel"
        Me.ServerLabel.Size = New System.Drawing.Size(80, 18)
        Me.ServerLabel.TabIndex = 3
        Me.ServerLabel.Text = "Tên máy chủ"
        '
        'ServerComboBox
        '
        Me.ServerComboBox.Items.AddRange(New Object() {"localhost"})
        Me.ServerComboBox.Location = New System.Drawing.Point(96, 19)
        Me.ServerComboBox.Name = "ServerComboBox"
        Me.ServerComboBox.Size = New System.Drawing.Size(239, 21)
        Me.ServerComboBox.TabIndex = 0
        Me.ServerComboBox.Text = "localhost"
        '
        'ListButton
        '
        Me.ListButton.Location = New System.Drawing.Point(341, 17)
        Me.ListButton.Name = "ListButton"
        Me.ListButton.Size = New System.Drawing.Size(85, 24)
        Me.ListButton.TabIndex = 1
        Me.ListButton.Text = "Liệt kê"
        '
        'ServerNameLabel
        '
        Me.ServerNameLabel.Location = New System.Drawing.Point(10, 51)
        Me.ServerNameLabel.Name = "ServerNameLabel"
        Me.ServerNameLabel.Size = New System.Drawing.Size(80, 18)
        Me.ServerNameLabel.TabIndex = 4
        Me.ServerNameLabel.Text = "Mã hóa (T/F)"
        '
        'EncryptionComboBox
        '
        Me.EncryptionComboBox.Items.AddRange(New Object() {"T", "F"})
        Me.EncryptionComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.EncryptionComboBox.Location = New System.Drawing.Point(96, 48)
        Me.EncryptionComboBox.Name = "EncryptionComboBox"
        Me.EncryptionComboBox.Size = New System.Drawing.Size(60, 21)
        Me.EncryptionComboBox.TabIndex = 2
        Me.EncryptionComboBox.SelectedIndex = 1
        '
        'SecondGroupBox
        '
        Me.SecondGroupBox.Controls.Add(Me.UserLabel)
        Me.SecondGroupBox.Controls.Add(Me.FirstListBox)
        Me.SecondGroupBox.Controls.Add(Me.SelectionLabel)
        Me.SecondGroupBox.Controls.Add(Me.SecondListBox)
        Me.SecondGroupBox.Location = New System.Drawing.Point(12, 94)
        Me.SecondGroupBox.Name = "SecondGroupBox"
        Me.SecondGroupBox.Size = New System.Drawing.Size(436, 196)
        Me.SecondGroupBox.TabIndex = 1
        Me.SecondGroupBox.Text = "Người dùng"
        '
        'UserLabel
        '
        Me.UserLabel.Location = New System.Drawing.Point(10, 20)
        Me.UserLabel.Name = "UserLabel"
        Me.UserLabel.Size = New System.Drawing.Size(200, 18)
        Me.UserLabel.TabIndex = 2
        Me.UserLabel.Text = "Tất cả (Enter: chọn)"
        '
        'FirstListBox
        '
        Me.FirstListBox.Location = New System.Drawing.Point(10, 40)
        Me.FirstListBox.Name = "FirstListBox"
        Me.FirstListBox.Size = New System.Drawing.Size(200, 147)
        Me.FirstListBox.TabIndex = 0
        '
        'SelectionLabel
        '
        Me.SelectionLabel.Location = New System.Drawing.Point(226, 20)
        Me.SelectionLabel.Name = "SelectionLabel"
        Me.SelectionLabel.Size = New System.Drawing.Size(200, 18)
        Me.SelectionLabel.TabIndex = 3
        Me.SelectionLabel.Text = "Được chọn (Delete: bỏ chọn)"
        '
        'SecondListBox
        '
        Me.SecondListBox.Location = New System.Drawing.Point(226, 40)
        Me.SecondListBox.Name = "SecondListBox"
        Me.SecondListBox.Size = New System.Drawing.Size(200, 147)
        Me.SecondListBox.TabIndex = 1
        '
        'SelectAllUsersButton
        '
        Me.SelectAllUsersButton.Location = New System.Drawing.Point(12, 298)
        Me.SelectAllUsersButton.Name = "SelectAllUsersButton"
        Me.SelectAllUsersButton.Size = New System.Drawing.Size(110, 26)
        Me.SelectAllUsersButton.TabIndex = 2
        Me.SelectAllUsersButton.Text = "Chọn tất cả"
        '
        'ChangePasswordButton
        '
        Me.ChangePasswordButton.Location = New System.Drawing.Point(338, 298)
        Me.ChangePasswordButton.Name = "ChangePasswordButton"
        Me.ChangePasswordButton.Size = New System.Drawing.Size(110, 26)
        Me.ChangePasswordButton.TabIndex = 3
        Me.ChangePasswordButton.Text = "Đổi mật khẩu"
        '
        'ChangePasswordForm
        '
        Me.ClientSize = New System.Drawing.Size(460, 332)
        Me.Controls.Add(Me.MainGroupBox)
        Me.Controls.Add(Me.SecondGroupBox)
        Me.Controls.Add(Me.SelectAllUsersButton)
        Me.Controls.Add(Me.ChangePasswordButton)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "ChangePasswordForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Đổi mật khẩu người dùng"
        Me.MainGroupBox.ResumeLayout(False)
        Me.SecondGroupBox.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub


    Friend WithEvents MainGroupBox As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents ListButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ServerComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents ServerLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ServerNameLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ChangePasswordButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents SecondGroupBox As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents FirstListBox As System.Windows.Forms.ListBox
    Friend WithEvents SecondListBox As System.Windows.Forms.ListBox
    Friend WithEvents UserLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents EncryptionComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents SelectAllUsersButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents SelectionLabel As Infragistics.Win.Misc.UltraLabel
End Class
