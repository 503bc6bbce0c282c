<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FolderSelectionForm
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
        Me.FolderGroupBox = New Infragistics.Win.Misc.UltraGroupBox()
        Me.PathLabel = New Infragistics.Win.Misc.UltraLabel()
        Me.ServerComboBox = New System.Windows.Forms.ComboBox()
        Me.PathCaptionLabel = New Infragistics.Win.Misc.UltraLabel()
        Me.PathEditor = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.ChooseFolderButton = New Infragistics.Win.Misc.UltraButton()
        Me.ProgressBar = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar()
        Me.ProgressLabel = New Infragistics.Win.Misc.UltraLabel()
        Me.RunButton = New Infragistics.Win.Misc.UltraButton()
        Me.ExtraButton = New Infragistics.Win.Misc.UltraButton()
        Me.FolderGroupBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'FolderGroupBox
        '
        Me.FolderGroupBox.Controls.Add(Me.PathLabel)
        Me.FolderGroupBox.Controls.Add(Me.ServerComboBox)
        Me.FolderGroupBox.Controls.Add(Me.PathCaptionLabel)
        Me.FolderGroupBox.Controls.Add(Me.PathEditor)
        Me.FolderGroupBox.Controls.Add(Me.ChooseFolderButton)
        Me.FolderGroupBox.Location = New System.Drawing.Point(12, 8)
        Me.FolderGroupBox.Name = "FolderGroupBox"
        Me.FolderGroupBox.Size = New System.Drawing.Size(416, 84)
        Me.FolderGroupBox.TabIndex = 0
        Me.FolderGroupBox.Text = "Máy chủ và thư mục chứa các file mdf"
        '
        'PathLabel
        '
        Me.PathLabel.Location = New System.Drawing.Point(10, 23)
        Me.PathLabel.Name = "PathLabel"
        Me.PathLabel.Size = New System.Drawing.Size(60, 18)
        Me.PathLabel.TabIndex = 4
        Me.PathLabel.Text = "Máy chủ"
        '
        'ServerComboBox
        '
        Me.ServerComboBox.Items.AddRange(New Object() {"localhost"})
        Me.ServerComboBox.Location = New System.Drawing.Point(76, 20)
        Me.ServerComboBox.Name = "ServerComboBox"
        Me.ServerComboBox.Size = New System.Drawing.Size(330, 21)
        Me.ServerComboBox.TabIndex = 0
        Me.ServerComboBox.Text = "localhost"
        '
        'PathCaptionLabel
        '
        Me.PathCaptionLabel.Location = New System.Drawing.Point(10, 53)
        Me.PathCaptionLabel.Name = "PathCaptionLabel"
        Me.PathCaptionLabel.Size = New System.Drawing.Size(60, 18)
        Me.PathCaptionLabel.TabIndex = 5
        Me.PathCaptionLabel.Text = "Thư mục"
        '
        'PathEditor
        '
        Me.PathEditor.Location = New System.Drawing.Point(76, 50)
        Me.PathEditor.Name = "PathEditor"
        Me.PathEditor.Size = New System.Drawing.Size(239, 20)
        Me.PathEditor.TabIndex = 1
        '
        'ChooseFolderButton
        '
        Me.ChooseFolderButton.Location = New System.Drawing.Point(321, 48)
        Me.ChooseFolderButton.Name = "ChooseFolderButton"
        Me.ChooseFolderButton.Size = New System.Drawing.Size(85, 24)
        Me.ChooseFolderButton.TabIndex = 2
        Me.ChooseFolderButton.Text = "Chọn"
        '
        'ProgressBar
        '
        Me.ProgressBar.Location = New System.Drawing.Point(12, 100)
        Me.ProgressBar.Name = "ProgressBar"
        Me.ProgressBar.Size = New System.Drawing.Size(416, 20)
        Me.ProgressBar.TabIndex = 3
        '
        'ProgressLabel
        '
        Me.ProgressLabel.Location = New System.Drawing.Point(12, 124)
        Me.ProgressLabel.Name = "ProgressLabel"
        Me.ProgressLabel.Size = New System.Drawing.Size(416, 18)
        Me.ProgressLabel.TabIndex = 4
        '
        'RunButton
        '
        Me.RunButton.Location = New System.Drawing.Point(252, 150)
        Me.RunButton.Name = "RunButton"
        Me.RunButton.Size = New System.Drawing.Size(85, 26)
        Me.RunButton.TabIndex = 1
        Me.RunButton.Text = "Thực hiện"
        '
        'ExtraButton
        '
        Me.ExtraButton.Location = New System.Drawing.Point(343, 150)
        Me.ExtraButton.Name = "ExtraButton"
        Me.ExtraButton.Size = New System.Drawing.Size(85, 26)
        Me.ExtraButton.TabIndex = 2
        Me.ExtraButton.Text = "Thoát"
        '
        'FolderSelectionForm
        '
        Me.AcceptButton = Me.RunButton
        Me.ClientSize = New System.Drawing.Size(440, 188)
        Me.Controls.Add(Me.FolderGroupBox)
        Me.Controls.Add(Me.ProgressBar)
        Me.Controls.Add(Me.ProgressLabel)
        Me.Controls.Add(Me.RunButton)
        Me.Controls.Add(Me.ExtraButton)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "FolderSelectionForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Gắn hàng loạt cơ sở dữ liệu"
        Me.FolderGroupBox.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub


    Friend WithEvents RunButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents PathLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents FolderGroupBox As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents PathEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents PathCaptionLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ChooseFolderButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ProgressBar As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents ProgressLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ExtraButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ServerComboBox As System.Windows.Forms.ComboBox

End Class
