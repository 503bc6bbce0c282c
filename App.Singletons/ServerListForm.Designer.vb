<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ServerListForm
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
        Me.TitleLabel = New Infragistics.Win.Misc.UltraLabel()
        Me.ServerComboBox = New System.Windows.Forms.ComboBox()
        Me.ListButton = New Infragistics.Win.Misc.UltraButton()
        Me.SecondGroupBox = New Infragistics.Win.Misc.UltraGroupBox()
        Me.DataGridView = New System.Windows.Forms.DataGridView()
        Me.OkButton = New Infragistics.Win.Misc.UltraButton()
        Me.ExitButton = New Infragistics.Win.Misc.UltraButton()
        Me.MainGroupBox.SuspendLayout()
        Me.SecondGroupBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainGroupBox
        '
        Me.MainGroupBox.Controls.Add(Me.TitleLabel)
        Me.MainGroupBox.Controls.Add(Me.ServerComboBox)
        Me.MainGroupBox.Controls.Add(Me.ListButton)
        Me.MainGroupBox.Location = New System.Drawing.Point(12, 8)
        Me.MainGroupBox.Name = "MainGroupBox"
        Me.MainGroupBox.Size = New System.Drawing.Size(436, 52)
        Me.MainGroupBox.TabIndex = 0
        Me.MainGroupBox.Text = "Máy chủ"
        '
        'TitleLabel
        '
        Me.TitleLabel.Location = New System.Drawing.Point(10, 22)
        Me.TitleLabel.Name = "TitleLabel"
        Me.TitleLabel.Size = New System.Drawing.Size(80, 18)
        Me.TitleLabel.TabIndex = 2
        Me.TitleLabel.Text = "Tên máy chủ"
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
        'SecondGroupBox
        '
        Me.SecondGroupBox.Controls.Add(Me.DataGridView)
        Me.SecondGroupBox.Location = New System.Drawing.Point(12, 66)
        Me.SecondGroupBox.Name = "SecondGroupBox"
        Me.SecondGroupBox.Size = New System.Drawing.Size(436, 218)
        Me.SecondGroupBox.TabIndex = 1
        Me.SecondGroupBox.Text = "Collation của các cơ sở dữ liệu"
        '
        'DataGridView
        '
        Me.DataGridView.AllowUserToAddRows = False
        Me.DataGridView.AllowUserToDeleteRows = False
        Me.DataGridView.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DataGridView.Location = New System.Drawing.Point(10, 20)
        Me.DataGridView.Name = "DataGridView"
        Me.DataGridView.Size = New System.Drawing.Size(416, 188)
        Me.DataGridView.TabIndex = 0
        Me.DataGridView.RowHeadersVisible = False
        '
        'OkButton
        '
        Me.OkButton.Location = New System.Drawing.Point(272, 292)
        Me.OkButton.Name = "OkButton"
        Me.OkButton.Size = New System.Drawing.Size(85, 26)
        Me.OkButton.TabIndex = 2
        Me.OkButton.Text = "Đổi collation"
        '
        'ExitButton
        '
        Me.ExitButton.Location = New System.Drawing.Point(363, 292)
        Me.ExitButton.Name = "ExitButton"
        Me.ExitButton.Size = New System.Drawing.Size(85, 26)
        Me.ExitButton.TabIndex = 3
        Me.ExitButton.Text = "Thoát"
        '
        'ServerListForm
        '
        Me.ClientSize = New System.Drawing.Size(460, 330)
        Me.Controls.Add(Me.MainGroupBox)
        Me.Controls.Add(Me.SecondGroupBox)
        Me.Controls.Add(Me.OkButton)
        Me.Controls.Add(Me.ExitButton)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "ServerListForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Chuyển đổi collation"
        Me.MainGroupBox.ResumeLayout(False)
        Me.SecondGroupBox.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub


    Friend WithEvents MainGroupBox As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents OkButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ExitButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents SecondGroupBox As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents DataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents ListButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ServerComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents TitleLabel As Infragistics.Win.Misc.UltraLabel
End Class
