<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CreateDatabaseForm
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
        Me.ServerLabel = New Infragistics.Win.Misc.UltraLabel()
        Me.ServerComboBox = New System.Windows.Forms.ComboBox()
        Me.DatabaseNameLabel = New Infragistics.Win.Misc.UltraLabel()
        Me.DatabaseNameEditor = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.DataFolderLabel = New Infragistics.Win.Misc.UltraLabel()
        Me.DataFolderEditor = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.ProgressBar = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar()
        Me.OkButton = New Infragistics.Win.Misc.UltraButton()
        Me.ExitButton = New Infragistics.Win.Misc.UltraButton()
        Me.SuspendLayout()
        '
        'TitleLabel
        '
        Me.TitleLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.TitleLabel.Location = New System.Drawing.Point(12, 9)
        Me.TitleLabel.Name = "TitleLabel"
        Me.TitleLabel.Size = New System.Drawing.Size(376, 24)
        Me.TitleLabel.TabIndex = 5
        Me.TitleLabel.Text = "TẠO CƠ SỞ DỮ LIỆU MỚI"
        Me.TitleLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ServerLabel
        '
        Me.ServerLabel.Location = New System.Drawing.Point(12, 45)
        Me.ServerLabel.Name = "ServerLabel"
        Me.ServerLabel.Size = New System.Drawing.Size(110, 18)
        Me.ServerLabel.TabIndex = 6
        Me.ServerLabel.Text = "Tên máy chủ"
        '
        'ServerComboBox
        '
        Me.ServerComboBox.Items.AddRange(New Object() {"localhost"})
        Me.ServerComboBox.Location = New System.Drawing.Point(128, 42)
        Me.ServerComboBox.Name = "ServerComboBox"
        Me.ServerComboBox.Size = New System.Drawing.Size(260, 21)
        Me.ServerComboBox.TabIndex = 0
        Me.ServerComboBox.Text = "localhost"
        '
        'DatabaseNameLabel
        '
        Me.DatabaseNameLabel.Location = New System.Drawing.Point(12, 75)
        Me.DatabaseNameLabel.Name = "DatabaseNameLabel"
        Me.DatabaseNameLabel.Size = New System.Drawing.Size(110, 18)
        Me.DatabaseNameLabel.TabIndex = 7
        Me.DatabaseNameLabel.Text = "Tên cơ sở dữ liệu"
        '
        'DatabaseNameEditor
        '
        Me.DatabaseNameEditor.Location = New System.Drawing.Point(128, 72)
        Me.DatabaseNameEditor.Name = "DatabaseNameEditor"
        Me.DatabaseNameEditor.Size = New System.Drawing.Size(260, 20)
        Me.DatabaseNameEditor.TabIndex = 1
        '
        'DataFolderLabel
        '
        Me.DataFolderLabel.Location = New System.Drawing.Point(12, 105)
        Me.DataFolderLabel.Name = "DataFolderLabel"
        Me.DataFolderLabel.Size = New System.Drawing.Size(110, 18)
        Me.DataFolderLabel.TabIndex = 8
        Me.DataFolderLabel.Text = "Thư mục dữ liệu"
        '
        'DataFolderEditor
        '
        Me.DataFolderEditor.Location = New System.Drawing.Point(128, 102)
        Me.DataFolderEditor.Name = "DataFolderEditor"
        Me.DataFolderEditor.Size = New System.Drawing.Size(260, 20)
        Me.DataFolderEditor.TabIndex = 2
        '
        'ProgressBar
        '
        Me.ProgressBar.Location = New System.Drawing.Point(12, 134)
        Me.ProgressBar.Name = "ProgressBar"
        Me.ProgressBar.Size = New System.Drawing.Size(376, 20)
        Me.ProgressBar.TabIndex = 9
        '
        'OkButton
        '
        Me.OkButton.Location = New System.Drawing.Point(212, 166)
        Me.OkButton.Name = "OkButton"
        Me.OkButton.Size = New System.Drawing.Size(85, 26)
        Me.OkButton.TabIndex = 3
        Me.OkButton.Text = "Tạo"
        '
        'ExitButton
        '
        Me.ExitButton.Location = New System.Drawing.Point(303, 166)
        Me.ExitButton.Name = "ExitButton"
        Me.ExitButton.Size = New System.Drawing.Size(85, 26)
        Me.ExitButton.TabIndex = 4
        Me.ExitButton.Text = "Thoát"
        '
        'CreateDatabaseForm
        '
        Me.AcceptButton = Me.OkButton
        Me.ClientSize = New System.Drawing.Size(400, 206)
        Me.Controls.Add(Me.TitleLabel)
        Me.Controls.Add(Me.ServerLabel)
        Me.Controls.Add(Me.ServerComboBox)
        Me.Controls.Add(Me.DatabaseNameLabel)
        Me.Controls.Add(Me.DatabaseNameEditor)
        Me.Controls.Add(Me.DataFolderLabel)
        Me.Controls.Add(Me.DataFolderEditor)
        Me.Controls.Add(Me.ProgressBar)
        Me.Controls.Add(Me.OkButton)
        Me.Controls.Add(Me.ExitButton)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "CreateDatabaseForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Tạo cơ sở dữ liệu mới"
        Me.ResumeLayout(False)
    End Sub


    Friend WithEvents OkButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ExitButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents TitleLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents DatabaseNameLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents DatabaseNameEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents DataFolderEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents DataFolderLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ServerLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ProgressBar As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents ServerComboBox As System.Windows.Forms.ComboBox
End Class
