<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MaintenanceForm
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
        Me.TitleLabel = New System.Windows.Forms.Label()
        Me.CreateDatabaseButton = New System.Windows.Forms.Button()
        Me.AttachDatabaseButton = New System.Windows.Forms.Button()
        Me.AttachBatchButton = New System.Windows.Forms.Button()
        Me.DetachDatabaseButton = New System.Windows.Forms.Button()
        Me.DeleteDatabaseButton = New System.Windows.Forms.Button()
        Me.ChangeCollationButton = New System.Windows.Forms.Button()
        Me.ExitButton = New System.Windows.Forms.Button()
        Me.CreateUserButton = New System.Windows.Forms.Button()
        Me.CreateManyUsersButton = New System.Windows.Forms.Button()
        Me.SaveUsersButton = New System.Windows.Forms.Button()
        Me.DeleteUserButton = New System.Windows.Forms.Button()
        Me.ChangePasswordButton = New System.Windows.Forms.Button()
        Me.ChangeAllPasswordsButton = New System.Windows.Forms.Button()
        Me.EncryptPasswordButton = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'TitleLabel
        '
        Me.TitleLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.TitleLabel.Location = New System.Drawing.Point(12, 9)
        Me.TitleLabel.Name = "TitleLabel"
        Me.TitleLabel.Size = New System.Drawing.Size(460, 28)
        Me.TitleLabel.TabIndex = 14
        Me.TitleLabel.Text = "BẢO TRÌ CƠ SỞ DỮ LIỆU"
        Me.TitleLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CreateDatabaseButton
        '
        Me.CreateDatabaseButton.Image = Global.App.Singletons.AppResources.Tao_database
        Me.CreateDatabaseButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CreateDatabaseButton.Location = New System.Drawing.Point(12, 44)
        Me.CreateDatabaseButton.Name = "CreateDatabaseButton"
        Me.CreateDatabaseButton.Size = New System.Drawing.Size(224, 38)
        Me.CreateDatabaseButton.TabIndex = 0
        Me.CreateDatabaseButton.Text = "Tạo cơ sở dữ liệu mới"
        Me.CreateDatabaseButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'AttachDatabaseButton
        '
        Me.AttachDatabaseButton.Image = Global.App.Singletons.AppResources.attach_1_db
        Me.AttachDatabaseButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.AttachDatabaseButton.Location = New System.Drawing.Point(12, 88)
        Me.AttachDatabaseButton.Name = "AttachDatabaseButton"
        Me.AttachDatabaseButton.Size = New System.Drawing.Size(224, 38)
        Me.AttachDatabaseButton.TabIndex = 1
        Me.AttachDatabaseButton.Text = "Gắn một cơ sở dữ liệu"
        Me.AttachDatabaseButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'AttachBatchButton
        '
        Me.AttachBatchButton.Image = Global.App.Singletons.AppResources.attach_hang_loat
        Me.AttachBatchButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.AttachBatchButton.Location = New System.Drawing.Point(12, 132)
        Me.AttachBatchButton.Name = "AttachBatchButton"
        Me.AttachBatchButton.Size = New System.Drawing.Size(224, 38)
        Me.AttachBatchButton.TabIndex = 2
        Me.AttachBatchButton.Text = "Gắn hàng loạt cơ sở dữ liệu"
        Me.AttachBatchButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'DetachDatabaseButton
        '
        Me.DetachDatabaseButton.Image = Global.App.Singletons.AppResources.detach_db
        Me.DetachDatabaseButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.DetachDatabaseButton.Location = New System.Drawing.Point(12, 176)
        Me.DetachDatabaseButton.Name = "DetachDatabaseButton"
        Me.DetachDatabaseButton.Size = New System.Drawing.Size(224, 38)
        Me.DetachDatabaseButton.TabIndex = 3
        Me.DetachDatabaseButton.Text = "Tách cơ sở dữ liệu"
        Me.DetachDatabaseButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'DeleteDatabaseButton
        '
        Me.DeleteDatabaseButton.Image = Global.App.Singletons.AppResources.delete_database
        Me.DeleteDatabaseButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.DeleteDatabaseButton.Location = New System.Drawing.Point(12, 220)
        Me.DeleteDatabaseButton.Name = "DeleteDatabaseButton"
        Me.DeleteDatabaseButton.Size = New System.Drawing.Size(224, 38)
        Me.DeleteDatabaseButton.TabIndex = 4
        Me.DeleteDatabaseButton.Text = "Xóa cơ sở dữ liệu"
        Me.DeleteDatabaseButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'ChangeCollationButton
        '
        Me.ChangeCollationButton.Image = Global.App.Singletons.AppResources.tran_collation
        Me.ChangeCollationButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ChangeCollationButton.Location = New System.Drawing.Point(12, 264)
        Me.ChangeCollationButton.Name = "ChangeCollationButton"
        Me.ChangeCollationButton.Size = New System.Drawing.Size(224, 38)
        Me.ChangeCollationButton.TabIndex = 5
        Me.ChangeCollationButton.Text = "Chuyển đổi collation"
        Me.ChangeCollationButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'ExitButton
        '
        Me.ExitButton.Location = New System.Drawing.Point(12, 308)
        Me.ExitButton.Name = "ExitButton"
        Me.ExitButton.Size = New System.Drawing.Size(224, 38)
        Me.ExitButton.TabIndex = 6
        Me.ExitButton.Text = "Thoát"
        '
        'CreateUserButton
        '
        Me.CreateUserButton.Image = Global.App.Singletons.AppResources.group_add
        Me.CreateUserButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CreateUserButton.Location = New System.Drawing.Point(248, 44)
        Me.CreateUserButton.Name = "CreateUserButton"
        Me.CreateUserButton.Size = New System.Drawing.Size(224, 38)
        Me.CreateUserButton.TabIndex = 7
        Me.CreateUserButton.Text = "Tạo người dùng"
        Me.CreateUserButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'CreateManyUsersButton
        '
        Me.CreateManyUsersButton.Image = Global.App.Singletons.AppResources.list_add_user
        Me.CreateManyUsersButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CreateManyUsersButton.Location = New System.Drawing.Point(248, 88)
        Me.CreateManyUsersButton.Name = "CreateManyUsersButton"
        Me.CreateManyUsersButton.Size = New System.Drawing.Size(224, 38)
        Me.CreateManyUsersButton.TabIndex = 8
        Me.CreateManyUsersButton.Text = "Tạo người dùng từ file"
        Me.CreateManyUsersButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'SaveUsersButton
        '
        Me.SaveUsersButton.Image = Global.App.Singletons.AppResources.luu_dsUser
        Me.SaveUsersButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SaveUsersButton.Location = New System.Drawing.Point(248, 132)
        Me.SaveUsersButton.Name = "SaveUsersButton"
        Me.SaveUsersButton.Size = New System.Drawing.Size(224, 38)
        Me.SaveUsersButton.TabIndex = 9
        Me.SaveUsersButton.Text = "Lưu danh sách người dùng"
        Me.SaveUsersButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'DeleteUserButton
        '
        Me.DeleteUserButton.Image = Global.App.Singletons.AppResources.user_delete
        Me.DeleteUserButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.DeleteUserButton.Location = New System.Drawing.Point(248, 176)
        Me.DeleteUserButton.Name = "DeleteUserButton"
        Me.DeleteUserButton.Size = New System.Drawing.Size(224, 38)
        Me.DeleteUserButton.TabIndex = 10
        Me.DeleteUserButton.Text = "Xóa người dùng"
        Me.DeleteUserButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'ChangePasswordButton
        '
        Me.ChangePasswordButton.Image = Global.App.Singletons.AppResources.ChangPassword
        Me.ChangePasswordButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ChangePasswordButton.Location = New System.Drawing.Point(248, 220)
        Me.ChangePasswordButton.Name = "ChangePasswordButton"
        Me.ChangePasswordButton.Size = New System.Drawing.Size(224, 38)
        Me.ChangePasswordButton.TabIndex = 11
        Me.ChangePasswordButton.Text = "Đổi mật khẩu người dùng"
        Me.ChangePasswordButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'ChangeAllPasswordsButton
        '
        Me.ChangeAllPasswordsButton.Image = Global.App.Singletons.AppResources.ChangPassword
        Me.ChangeAllPasswordsButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ChangeAllPasswordsButton.Location = New System.Drawing.Point(248, 264)
        Me.ChangeAllPasswordsButton.Name = "ChangeAllPasswordsButton"
        Me.ChangeAllPasswordsButton.Size = New System.Drawing.Size(224, 38)
        Me.ChangeAllPasswordsButton.TabIndex = 12
        Me.ChangeAllPasswordsButton.Text = "Đổi mật khẩu tất cả"
        Me.ChangeAllPasswordsButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'EncryptPasswordButton
        '
        Me.EncryptPasswordButton.Image = Global.App.Singletons.AppResources.ChangPassword
        Me.EncryptPasswordButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.EncryptPasswordButton.Location = New System.Drawing.Point(248, 308)
        Me.EncryptPasswordButton.Name = "EncryptPasswordButton"
        Me.EncryptPasswordButton.Size = New System.Drawing.Size(224, 38)
        Me.EncryptPasswordButton.TabIndex = 13
        Me.EncryptPasswordButton.Text = "Mã hóa mật khẩu"
        Me.EncryptPasswordButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'MaintenanceForm
        '
        Me.ClientSize = New System.Drawing.Size(484, 354)
        Me.Controls.Add(Me.TitleLabel)
        Me.Controls.Add(Me.CreateDatabaseButton)
        Me.Controls.Add(Me.AttachDatabaseButton)
        Me.Controls.Add(Me.AttachBatchButton)
        Me.Controls.Add(Me.DetachDatabaseButton)
        Me.Controls.Add(Me.DeleteDatabaseButton)
        Me.Controls.Add(Me.ChangeCollationButton)
        Me.Controls.Add(Me.ExitButton)
        Me.Controls.Add(Me.CreateUserButton)
        Me.Controls.Add(Me.CreateManyUsersButton)
        Me.Controls.Add(Me.SaveUsersButton)
        Me.Controls.Add(Me.DeleteUserButton)
        Me.Controls.Add(Me.ChangePasswordButton)
        Me.Controls.Add(Me.ChangeAllPasswordsButton)
        Me.Controls.Add(Me.EncryptPasswordButton)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "MaintenanceForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Bảo trì cơ sở dữ liệu"
        Me.ResumeLayout(False)
    End Sub


    Friend WithEvents CreateUserButton As System.Windows.Forms.Button
    Friend WithEvents DeleteDatabaseButton As System.Windows.Forms.Button
    Friend WithEvents DetachDatabaseButton As System.Windows.Forms.Button
    Friend WithEvents AttachDatabaseButton As System.Windows.Forms.Button
    Friend WithEvents AttachBatchButton As System.Windows.Forms.Button
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents DeleteUserButton As System.Windows.Forms.Button
    Friend WithEvents ExitButton As System.Windows.Forms.Button
    Friend WithEvents CreateDatabaseButton As System.Windows.Forms.Button
    Friend WithEvents ChangeCollationButton As System.Windows.Forms.Button
    Friend WithEvents EncryptPasswordButton As System.Windows.Forms.Button
    Friend WithEvents ChangePasswordButton As System.Windows.Forms.Button
    Friend WithEvents ChangeAllPasswordsButton As System.Windows.Forms.Button
    Friend WithEvents SaveUsersButton As System.Windows.Forms.Button
    Friend WithEvents CreateManyUsersButton As System.Windows.Forms.Button

End Class
