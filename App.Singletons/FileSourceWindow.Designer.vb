<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FileSourceWindow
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
        Me.ConnectionGroupBox = New Infragistics.Win.Misc.UltraGroupBox()
        Me.ServerLabel = New Infragistics.Win.Misc.UltraLabel()
        Me.ServerCombo = New System.Windows.Forms.ComboBox()
        Me.ListButton = New Infragistics.Win.Misc.UltraButton()
        Me.UserGroupBox = New Infragistics.Win.Misc.UltraGroupBox()
        Me.PathFileEditor = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.BrowseButton = New Infragistics.Win.Misc.UltraButton()
        Me.UserLabel = New Infragistics.Win.Misc.UltraLabel()
        Me.UserList = New System.Windows.Forms.ListBox()
        Me.EncryptionLabel = New Infragistics.Win.Misc.UltraLabel()
        Me.EncryptionCombo = New System.Windows.Forms.ComboBox()
        Me.OkButton = New Infragistics.Win.Misc.UltraButton()
        Me.ExitButton = New Infragistics.Win.Misc.UltraButton()
        Me.ConnectionGroupBox.SuspendLayout()
        Me.UserGroupBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'ConnectionGroupBox
        '
        Me.ConnectionGroupBox.Controls.Add(Me.ServerLabel)
        Me.ConnectionGroupBox.Controls.Add(Me.ServerCombo)
        Me.ConnectionGroupBox.Controls.Add(Me.ListButton)
        Me.ConnectionGroupBox.Location = New System.Drawing.Point(12, 8)
        Me.ConnectionGroupBox.Name = "ConnectionGroupBox"
        Me.ConnectionGroupBox.Size = New System.Drawing.Size(396, 52)
        Me.ConnectionGroupBox.TabIndex = 0
        Me.ConnectionGroupBox.Text = "Máy chủ"
        '
        'ServerLabel
        '
        Me.ServerLabel.Location = New System.Drawing.Point(10, 22)
        Me.ServerLabel.Name = "ServerLabel"
        Me.ServerLabel.Size = New System.Drawing.Size(80, 18)
        Me.ServerLabel.TabIndex = 2
        Me.ServerLabel.Text = "Tên máy chủ"
        '
        'ServerCombo
        '
        Me.ServerCombo.Items.AddRange(New Object() {"localhost"})
        Me.ServerCombo.Location = New System.Drawing.Point(96, 19)
        Me.ServerCombo.Name = "ServerCombo"
        Me.ServerCombo.Size = New System.Drawing.Size(199, 21)
        Me.ServerCombo.TabIndex = 0
        Me.ServerCombo.Text = "localhost"
        '
        'ListButton
        '
        Me.ListButton.Location = New System.Drawing.Point(301, 17)
        Me.ListButton.Name = "ListButton"
        Me.ListButton.Size = New System.Drawing.Size(85, 24)
        Me.ListButton.TabIndex = 1
        Me.ListButton.Text = "Liệt kê"
        '
        'UserGroupBox
        '
        Me.UserGroupBox.Controls.Add(Me.PathFileEditor)
        Me.UserGroupBox.Controls.Add(Me.BrowseButton)
        Me.UserGroupBox.Controls.Add(Me.UserLabel)
        Me.UserGroupBox.Controls.Add(Me.UserList)
        Me.UserGroupBox.Controls.Add(Me.EncryptionLabel)
        Me.UserGroupBox.Controls.Add(Me.EncryptionCombo)
        Me.UserGroupBox.Location = New System.Drawing.Point(12, 66)
        Me.UserGroupBox.Name = "UserGroupBox"
        Me.UserGroupBox.Size = New System.Drawing.Size(396, 232)
        Me.UserGroupBox.TabIndex = 1
        Me.UserGroupBox.Text = "File danh sách người dùng"
        '
        'PathFileEditor
        '
        Me.PathFileEditor.Location = New System.Drawing.Point(10, 20)
        Me.PathFileEditor.Name = "PathFileEditor"
        Me.PathFileEditor.Size = New System.Drawing.Size(285, 20)
        Me.PathFileEditor.TabIndex = 0
        '
        'BrowseButton
        '
        Me.BrowseButton.Location = New System.Drawing.Point(301, 18)
        Me.BrowseButton.Name = "BrowseButton"
        Me.BrowseButton.Size = New System.Drawing.Size(85, 24)
        Me.BrowseButton.TabIndex = 1
        Me.BrowseButton.Text = "Chọn file"
        '
        'UserLabel
        '
        Me.UserLabel.Location = New System.Drawing.Point(10, 48)
        Me.UserLabel.Name = "UserLabel"
        Me.UserLabel.Size = New System.Drawing.Size(376, 18)
        Me.UserLabel.TabIndex = 4
        Me.UserLabel.Text = "Người dùng (mỗi dòng: tên, mật khẩu, T/F cách nhau bằng Tab)"
        '
        'UserList
        '
        Me.UserList.Location = New System.Drawing.Point(10, 68)
        Me.UserList.Name = "UserList"
        Me.UserList.Size = New System.Drawing.Size(376, 124)
        Me.UserList.TabIndex = 2
        '
        'EncryptionLabel
        '
        Me.EncryptionLabel.Location = New System.Drawing.Point(10, 203)
        Me.EncryptionLabel.Name = "EncryptionLabel"
        Me.EncryptionLabel.Size = New System.Drawing.Size(140, 18)
        Me.EncryptionLabel.TabIndex = 5
        Me.EncryptionLabel.Text = "Mã hóa mật khẩu (T/F)"
        '
        'EncryptionCombo
        '
        Me.EncryptionCombo.Items.AddRange(New Object() {"T", "F"})
        Me.EncryptionCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.EncryptionCombo.Location = New System.Drawing.Point(156, 200)
        Me.EncryptionCombo.Name = "EncryptionCombo"
        Me.EncryptionCombo.Size = New System.Drawing.Size(60, 21)
        Me.EncryptionCombo.TabIndex = 3
        Me.EncryptionCombo.SelectedIndex = 1
        '
        'OkButton
        '
        Me.OkButton.Location = New System.Drawing.Point(232, 306)
        Me.OkButton.Name = "OkButton"
        Me.OkButton.Size = New System.Drawing.Size(85, 26)
        Me.OkButton.TabIndex = 2
        Me.OkButton.Text = "Thực hiện"
        '
        'ExitButton
        '
        Me.ExitButton.Location = New System.Drawing.Point(323, 306)
        Me.ExitButton.Name = "ExitButton"
        Me.ExitButton.Size = New System.Drawing.Size(85, 26)
        Me.ExitButton.TabIndex = 3
        Me.ExitButton.Text = "Thoát"
        '
        'FileSourceWindow
        '
        Me.AcceptButton = Me.OkButton
        Me.ClientSize = New System.Drawing.Size(420, 340)
        Me.Controls.Add(Me.ConnectionGroupBox)
        Me.Controls.Add(Me.UserGroupBox)
        Me.Controls.Add(Me.OkButton)
        Me.Controls.Add(Me.ExitButton)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "FileSourceWindow"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Tạo người dùng từ file"
        Me.ConnectionGroupBox.ResumeLayout(False)
        Me.UserGroupBox.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub


    Friend WithEvents ConnectionGroupBox As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents OkButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ExitButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UserGroupBox As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents ListButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ServerCombo As System.Windows.Forms.ComboBox
    Friend WithEvents ServerLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UserList As System.Windows.Forms.ListBox
    Friend WithEvents UserLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents EncryptionCombo As System.Windows.Forms.ComboBox
    Friend WithEvents EncryptionLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents PathFileEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents BrowseButton As Infragistics.Win.Misc.UltraButton
End Class
