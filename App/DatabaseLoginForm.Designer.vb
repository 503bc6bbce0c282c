<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DatabaseLoginForm
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        AddHandler Me.Load, AddressOf DatabaseLoginForm_Load
        AddHandler ListButton.Click, AddressOf ListButton_Click
        AddHandler OkButton.Click, AddressOf OkButton_Click
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
        AddHandler FirstCheck.CheckedChanged, AddressOf FirstCheck_CheckedChanged
        AddHandler SecondCheck.CheckedChanged, AddressOf SecondCheck_CheckedChanged
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If components IsNot Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ServerGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ServerNameLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ServerNameText = New DevExpress.XtraEditors.TextEdit()
        Me.SecondCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.UserNameLabel = New DevExpress.XtraEditors.LabelControl()
        Me.UserNameText = New DevExpress.XtraEditors.TextEdit()
        Me.PasswordLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PasswordText = New DevExpress.XtraEditors.TextEdit()
        Me.ListButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ConnectionGroup = New DevExpress.XtraEditors.GroupControl()
        Me.DatabaseNameLabel = New DevExpress.XtraEditors.LabelControl()
        Me.DatabaseLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.FirstCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.ProgressBar = New DevExpress.XtraEditors.ProgressBarControl()
        Me.OkButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ExitButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ServerGroup.SuspendLayout()
        Me.ConnectionGroup.SuspendLayout()
        Me.SuspendLayout()
        '
        'ServerGroup
        '
        Me.ServerGroup.Controls.Add(Me.ServerNameLabel)
        Me.ServerGroup.Controls.Add(Me.ServerNameText)
        Me.ServerGroup.Controls.Add(Me.SecondCheck)
        Me.ServerGroup.Controls.Add(Me.UserNameLabel)
        Me.ServerGroup.Controls.Add(Me.UserNameText)
        Me.ServerGroup.Controls.Add(Me.PasswordLabel)
        Me.ServerGroup.Controls.Add(Me.PasswordText)
        Me.ServerGroup.Controls.Add(Me.ListButton)
        Me.ServerGroup.Location = New System.Drawing.Point(12, 12)
        Me.ServerGroup.Name = "ServerGroup"
        Me.ServerGroup.Size = New System.Drawing.Size(400, 150)
        Me.ServerGroup.TabIndex = 0
        Me.ServerGroup.Text = "Máy chủ"
        '
        'ServerNameLabel
        '
        Me.ServerNameLabel.Location = New System.Drawing.Point(12, 28)
        Me.ServerNameLabel.Name = "ServerNameLabel"
        Me.ServerNameLabel.Text = "Tên máy chủ:"
        '
        'ServerNameText
        '
        Me.ServerNameText.Location = New System.Drawing.Point(120, 24)
        Me.ServerNameText.Name = "ServerNameText"
        Me.ServerNameText.Size = New System.Drawing.Size(180, 20)
        Me.ServerNameText.TabIndex = 0
        '
        'SecondCheck
        '
        Me.SecondCheck.Location = New System.Drawing.Point(120, 50)
        Me.SecondCheck.Name = "SecondCheck"
        Me.SecondCheck.Size = New System.Drawing.Size(270, 20)
        Me.SecondCheck.TabIndex = 1
        Me.SecondCheck.Text = "Đăng nhập bằng tài khoản Windows"
        '
        'UserNameLabel
        '
        Me.UserNameLabel.Location = New System.Drawing.Point(12, 82)
        Me.UserNameLabel.Name = "UserNameLabel"
        Me.UserNameLabel.Text = "Tên đăng nhập:"
        '
        'UserNameText
        '
        Me.UserNameText.Location = New System.Drawing.Point(120, 78)
        Me.UserNameText.Name = "UserNameText"
        Me.UserNameText.Size = New System.Drawing.Size(180, 20)
        Me.UserNameText.TabIndex = 2
        '
        'PasswordLabel
        '
        Me.PasswordLabel.Location = New System.Drawing.Point(12, 110)
        Me.PasswordLabel.Name = "PasswordLabel"
        Me.PasswordLabel.Text = "Mật khẩu:"
        '
        'PasswordText
        '
        Me.PasswordText.Location = New System.Drawing.Point(120, 106)
        Me.PasswordText.Name = "PasswordText"
        Me.PasswordText.Size = New System.Drawing.Size(180, 20)
        Me.PasswordText.TabIndex = 3
        Me.PasswordText.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        '
        'ListButton
        '
        Me.ListButton.Location = New System.Drawing.Point(310, 104)
        Me.ListButton.Name = "ListButton"
        Me.ListButton.Size = New System.Drawing.Size(80, 24)
        Me.ListButton.TabIndex = 4
        Me.ListButton.Text = "Liệt kê"
        '
        'ConnectionGroup
        '
        Me.ConnectionGroup.Controls.Add(Me.DatabaseNameLabel)
        Me.ConnectionGroup.Controls.Add(Me.DatabaseLookup)
        Me.ConnectionGroup.Controls.Add(Me.FirstCheck)
        Me.ConnectionGroup.Location = New System.Drawing.Point(12, 170)
        Me.ConnectionGroup.Name = "ConnectionGroup"
        Me.ConnectionGroup.Size = New System.Drawing.Size(400, 84)
        Me.ConnectionGroup.TabIndex = 1
        Me.ConnectionGroup.Text = "Cơ sở dữ liệu"
        '
        'DatabaseNameLabel
        '
        Me.DatabaseNameLabel.Location = New System.Drawing.Point(12, 28)
        Me.DatabaseNameLabel.Name = "DatabaseNameLabel"
        Me.DatabaseNameLabel.Text = "Cơ sở dữ liệu:"
        '
        'DatabaseLookup
        '
        Me.DatabaseLookup.Location = New System.Drawing.Point(120, 24)
        Me.DatabaseLookup.Name = "DatabaseLookup"
        Me.DatabaseLookup.Size = New System.Drawing.Size(270, 20)
        Me.DatabaseLookup.TabIndex = 0
        '
        'FirstCheck
        '
        Me.FirstCheck.Location = New System.Drawing.Point(120, 52)
        Me.FirstCheck.Name = "FirstCheck"
        Me.FirstCheck.Size = New System.Drawing.Size(270, 20)
        Me.FirstCheck.TabIndex = 1
        Me.FirstCheck.Text = "Dùng cơ sở dữ liệu mặc định của tài khoản"
        '
        'ProgressBar
        '
        Me.ProgressBar.Location = New System.Drawing.Point(12, 264)
        Me.ProgressBar.Name = "ProgressBar"
        Me.ProgressBar.Size = New System.Drawing.Size(400, 16)
        '
        'OkButton
        '
        Me.OkButton.Location = New System.Drawing.Point(226, 290)
        Me.OkButton.Name = "OkButton"
        Me.OkButton.Size = New System.Drawing.Size(90, 26)
        Me.OkButton.TabIndex = 2
        Me.OkButton.Text = "Đồng ý"
        '
        'ExitButton
        '
        Me.ExitButton.Location = New System.Drawing.Point(322, 290)
        Me.ExitButton.Name = "ExitButton"
        Me.ExitButton.Size = New System.Drawing.Size(90, 26)
        Me.ExitButton.TabIndex = 3
        Me.ExitButton.Text = "Thoát"
        '
        'DatabaseLoginForm
        '
        Me.AcceptButton = Me.OkButton
        Me.ClientSize = New System.Drawing.Size(424, 328)
        Me.Controls.Add(Me.ServerGroup)
        Me.Controls.Add(Me.ConnectionGroup)
        Me.Controls.Add(Me.ProgressBar)
        Me.Controls.Add(Me.OkButton)
        Me.Controls.Add(Me.ExitButton)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "DatabaseLoginForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Đăng nhập cơ sở dữ liệu"
        Me.ServerGroup.ResumeLayout(False)
        Me.ConnectionGroup.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents ConnectionGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ServerGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PasswordLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PasswordText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents UserNameLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents UserNameText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DatabaseNameLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ServerNameLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ServerNameText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ListButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FirstCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SecondCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents DatabaseLookup As DevExpress.XtraEditors.LookUpEdit
End Class
