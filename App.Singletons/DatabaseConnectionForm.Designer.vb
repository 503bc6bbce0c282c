Imports Infragistics.Win.Misc
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class DatabaseConnectionForm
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
        Me.ServerLabel = New Infragistics.Win.Misc.UltraLabel()
        Me.ServerNameComboBox = New System.Windows.Forms.ComboBox()
        Me.OptionsGroupBox = New Infragistics.Win.Misc.UltraGroupBox()
        Me.DatabaseTypeOptions = New Infragistics.Win.UltraWinEditors.UltraOptionSet()
        Me.DatabaseNameLabel = New Infragistics.Win.Misc.UltraLabel()
        Me.DatabaseNameEditor = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.MdfFileLabel = New Infragistics.Win.Misc.UltraLabel()
        Me.MdfFileEditor = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.BrowseFileButton = New Infragistics.Win.Misc.UltraButton()
        Me.LdfFileLabel = New Infragistics.Win.Misc.UltraLabel()
        Me.LdfFileEditor = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LogFileLabel = New Infragistics.Win.Misc.UltraLabel()
        Me.LogFileEditor = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.OkButton = New Infragistics.Win.Misc.UltraButton()
        Me.OptionsGroupBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'ServerLabel
        '
        Me.ServerLabel.Location = New System.Drawing.Point(12, 15)
        Me.ServerLabel.Name = "ServerLabel"
        Me.ServerLabel.Size = New System.Drawing.Size(100, 18)
        Me.ServerLabel.TabIndex = 3
        Me.ServerLabel.Text = "Tên máy chủ"
        '
        'ServerNameComboBox
        '
        Me.ServerNameComboBox.Items.AddRange(New Object() {"localhost"})
        Me.ServerNameComboBox.Location = New System.Drawing.Point(118, 12)
        Me.ServerNameComboBox.Name = "ServerNameComboBox"
        Me.ServerNameComboBox.Size = New System.Drawing.Size(310, 21)
        Me.ServerNameComboBox.TabIndex = 0
        Me.ServerNameComboBox.Text = "localhost"
        '
        'OptionsGroupBox
        '
        Me.OptionsGroupBox.Controls.Add(Me.DatabaseTypeOptions)
        Me.OptionsGroupBox.Controls.Add(Me.DatabaseNameLabel)
        Me.OptionsGroupBox.Controls.Add(Me.DatabaseNameEditor)
        Me.OptionsGroupBox.Controls.Add(Me.MdfFileLabel)
        Me.OptionsGroupBox.Controls.Add(Me.MdfFileEditor)
        Me.OptionsGroupBox.Controls.Add(Me.BrowseFileButton)
        Me.OptionsGroupBox.Controls.Add(Me.LdfFileLabel)
        Me.OptionsGroupBox.Controls.Add(Me.LdfFileEditor)
        Me.OptionsGroupBox.Controls.Add(Me.LogFileLabel)
        Me.OptionsGroupBox.Controls.Add(Me.LogFileEditor)
        Me.OptionsGroupBox.Location = New System.Drawing.Point(12, 42)
        Me.OptionsGroupBox.Name = "OptionsGroupBox"
        Me.OptionsGroupBox.Size = New System.Drawing.Size(416, 176)
        Me.OptionsGroupBox.TabIndex = 1
        Me.OptionsGroupBox.Text = "Thông tin cơ sở dữ liệu"
        '
        'DatabaseTypeOptions
        '
        Me.DatabaseTypeOptions.Items.Add(2, "Có file mdf và ldf")
        Me.DatabaseTypeOptions.Items.Add(1, "Chỉ có file mdf")
        Me.DatabaseTypeOptions.Items.Add(3, "Có file mdf, ldf và log")
        Me.DatabaseTypeOptions.CheckedIndex = 0
        Me.DatabaseTypeOptions.Location = New System.Drawing.Point(10, 20)
        Me.DatabaseTypeOptions.Name = "DatabaseTypeOptions"
        Me.DatabaseTypeOptions.Size = New System.Drawing.Size(396, 26)
        Me.DatabaseTypeOptions.TabIndex = 0
        '
        'DatabaseNameLabel
        '
        Me.DatabaseNameLabel.Location = New System.Drawing.Point(10, 53)
        Me.DatabaseNameLabel.Name = "DatabaseNameLabel"
        Me.DatabaseNameLabel.Size = New System.Drawing.Size(95, 18)
        Me.DatabaseNameLabel.TabIndex = 6
        Me.DatabaseNameLabel.Text = "Tên cơ sở dữ liệu"
        '
        'DatabaseNameEditor
        '
        Me.DatabaseNameEditor.Location = New System.Drawing.Point(110, 50)
        Me.DatabaseNameEditor.Name = "DatabaseNameEditor"
        Me.DatabaseNameEditor.Size = New System.Drawing.Size(296, 20)
        Me.DatabaseNameEditor.TabIndex = 1
        '
        'MdfFileLabel
        '
        Me.MdfFileLabel.Location = New System.Drawing.Point(10, 81)
        Me.MdfFileLabel.Name = "MdfFileLabel"
        Me.MdfFileLabel.Size = New System.Drawing.Size(95, 18)
        Me.MdfFileLabel.TabIndex = 7
        Me.MdfFileLabel.Text = "File dữ liệu (mdf)"
        '
        'MdfFileEditor
        '
        Me.MdfFileEditor.Location = New System.Drawing.Point(110, 78)
        Me.MdfFileEditor.Name = "MdfFileEditor"
        Me.MdfFileEditor.Size = New System.Drawing.Size(205, 20)
        Me.MdfFileEditor.TabIndex = 2
        '
        'BrowseFileButton
        '
        Me.BrowseFileButton.Location = New System.Drawing.Point(321, 76)
        Me.BrowseFileButton.Name = "BrowseFileButton"
        Me.BrowseFileButton.Size = New System.Drawing.Size(85, 24)
        Me.BrowseFileButton.TabIndex = 3
        Me.BrowseFileButton.Text = "Chọn file"
        '
        'LdfFileLabel
        '
        Me.LdfFileLabel.Location = New System.Drawing.Point(10, 109)
        Me.LdfFileLabel.Name = "LdfFileLabel"
        Me.LdfFileLabel.Size = New System.Drawing.Size(95, 18)
        Me.LdfFileLabel.TabIndex = 8
        Me.LdfFileLabel.Text = "File log (ldf)"
        '
        'LdfFileEditor
        '
        Me.LdfFileEditor.Location = New System.Drawing.Point(110, 106)
        Me.LdfFileEditor.Name = "LdfFileEditor"
        Me.LdfFileEditor.Size = New System.Drawing.Size(296, 20)
        Me.LdfFileEditor.TabIndex = 4
        '
        'LogFileLabel
        '
        Me.LogFileLabel.Location = New System.Drawing.Point(10, 137)
        Me.LogFileLabel.Name = "LogFileLabel"
        Me.LogFileLabel.Size = New System.Drawing.Size(95, 18)
        Me.LogFileLabel.TabIndex = 9
        Me.LogFileLabel.Text = "File log thứ hai"
        '
        'LogFileEditor
        '
        Me.LogFileEditor.Enabled = False
        Me.LogFileEditor.Location = New System.Drawing.Point(110, 134)
        Me.LogFileEditor.Name = "LogFileEditor"
        Me.LogFileEditor.Size = New System.Drawing.Size(296, 20)
        Me.LogFileEditor.TabIndex = 5
        '
        'OkButton
        '
        Me.OkButton.Location = New System.Drawing.Point(343, 226)
        Me.OkButton.Name = "OkButton"
        Me.OkButton.Size = New System.Drawing.Size(85, 26)
        Me.OkButton.TabIndex = 2
        Me.OkButton.Text = "Gắn"
        '
        'DatabaseConnectionForm
        '
        Me.AcceptButton = Me.OkButton
        Me.ClientSize = New System.Drawing.Size(440, 262)
        Me.Controls.Add(Me.ServerLabel)
        Me.Controls.Add(Me.ServerNameComboBox)
        Me.Controls.Add(Me.OptionsGroupBox)
        Me.Controls.Add(Me.OkButton)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "DatabaseConnectionForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Gắn một cơ sở dữ liệu"
        Me.OptionsGroupBox.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub


    Friend WithEvents OptionsGroupBox As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents LogFileEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LogFileLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LdfFileEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LdfFileLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents MdfFileEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents MdfFileLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents DatabaseNameEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents DatabaseNameLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents BrowseFileButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents OkButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents DatabaseTypeOptions As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Friend WithEvents ServerNameComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents ServerLabel As Infragistics.Win.Misc.UltraLabel
End Class
