<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DatabaseSelectForm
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
        Me.TitleLabel = New Infragistics.Win.Misc.UltraLabel()
        Me.ServerComboBox = New System.Windows.Forms.ComboBox()
        Me.ListButton = New Infragistics.Win.Misc.UltraButton()
        Me.DatabaseGroupBox = New System.Windows.Forms.GroupBox()
        Me.DatabaseListBox = New System.Windows.Forms.ListBox()
        Me.OkButton = New Infragistics.Win.Misc.UltraButton()
        Me.ExitButton = New Infragistics.Win.Misc.UltraButton()
        Me.DatabaseGroupBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'TitleLabel
        '
        Me.TitleLabel.Location = New System.Drawing.Point(12, 15)
        Me.TitleLabel.Name = "TitleLabel"
        Me.TitleLabel.Size = New System.Drawing.Size(80, 18)
        Me.TitleLabel.TabIndex = 5
        Me.TitleLabel.Text = "Tên máy chủ"
        '
        'ServerComboBox
        '
        Me.ServerComboBox.Items.AddRange(New Object() {"localhost"})
        Me.ServerComboBox.Location = New System.Drawing.Point(98, 12)
        Me.ServerComboBox.Name = "ServerComboBox"
        Me.ServerComboBox.Size = New System.Drawing.Size(183, 21)
        Me.ServerComboBox.TabIndex = 0
        Me.ServerComboBox.Text = "localhost"
        '
        'ListButton
        '
        Me.ListButton.Location = New System.Drawing.Point(287, 10)
        Me.ListButton.Name = "ListButton"
        Me.ListButton.Size = New System.Drawing.Size(85, 24)
        Me.ListButton.TabIndex = 1
        Me.ListButton.Text = "Liệt kê"
        '
        'DatabaseGroupBox
        '
        Me.DatabaseGroupBox.Controls.Add(Me.DatabaseListBox)
        Me.DatabaseGroupBox.Location = New System.Drawing.Point(12, 44)
        Me.DatabaseGroupBox.Name = "DatabaseGroupBox"
        Me.DatabaseGroupBox.Size = New System.Drawing.Size(360, 192)
        Me.DatabaseGroupBox.TabIndex = 2
        Me.DatabaseGroupBox.TabStop = False
        Me.DatabaseGroupBox.Text = "Cơ sở dữ liệu"
        '
        'DatabaseListBox
        '
        Me.DatabaseListBox.Location = New System.Drawing.Point(10, 20)
        Me.DatabaseListBox.Name = "DatabaseListBox"
        Me.DatabaseListBox.Size = New System.Drawing.Size(340, 160)
        Me.DatabaseListBox.TabIndex = 0
        '
        'OkButton
        '
        Me.OkButton.Location = New System.Drawing.Point(196, 246)
        Me.OkButton.Name = "OkButton"
        Me.OkButton.Size = New System.Drawing.Size(85, 26)
        Me.OkButton.TabIndex = 3
        Me.OkButton.Text = "Đồng ý"
        '
        'ExitButton
        '
        Me.ExitButton.Location = New System.Drawing.Point(287, 246)
        Me.ExitButton.Name = "ExitButton"
        Me.ExitButton.Size = New System.Drawing.Size(85, 26)
        Me.ExitButton.TabIndex = 4
        Me.ExitButton.Text = "Thoát"
        '
        'DatabaseSelectForm
        '
        Me.AcceptButton = Me.OkButton
        Me.ClientSize = New System.Drawing.Size(384, 284)
        Me.Controls.Add(Me.TitleLabel)
        Me.Controls.Add(Me.ServerComboBox)
        Me.Controls.Add(Me.ListButton)
        Me.Controls.Add(Me.DatabaseGroupBox)
        Me.Controls.Add(Me.OkButton)
        Me.Controls.Add(Me.ExitButton)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "DatabaseSelectForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Chọn cơ sở dữ liệu"
        Me.DatabaseGroupBox.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub


    Friend WithEvents OkButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ExitButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents TitleLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ListButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ServerComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents DatabaseGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents DatabaseListBox As System.Windows.Forms.ListBox
End Class
