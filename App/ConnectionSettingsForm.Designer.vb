Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ConnectionSettingsForm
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
        SettingsGroup = New UltraGroupBox() : NameLabel = New UltraLabel() : MachineNameEditor = New UltraTextEditor() : PortLabel = New UltraLabel()
        TcpNameTextBox = New TextBox() : AddressLabel = New UltraLabel() : CmdCapNhat = New UltraButton() : CancelButton = New UltraButton()
        SuspendLayout()
        SettingsGroup.Bounds = New Rectangle(12, 8, 360, 108) : SettingsGroup.Text = "Máy chủ SQL Server"
        NameLabel.Bounds = New Rectangle(10, 24, 90, 20) : NameLabel.Text = "Tên máy chủ"
        MachineNameEditor.Bounds = New Rectangle(110, 22, 240, 20)
        PortLabel.Bounds = New Rectangle(10, 52, 90, 20) : PortLabel.Text = "Cổng TCP"
        TcpNameTextBox.Bounds = New Rectangle(110, 50, 80, 20)
        AddressLabel.Bounds = New Rectangle(10, 80, 340, 20)
        SettingsGroup.Controls.AddRange(New Control() {NameLabel, MachineNameEditor, PortLabel, TcpNameTextBox, AddressLabel})
        CmdCapNhat.Bounds = New Rectangle(200, 124, 80, 26) : CmdCapNhat.Text = "Cập nhật"
        CancelButton.Bounds = New Rectangle(292, 124, 80, 26) : CancelButton.Text = "Thoát"
        ClientSize = New Size(384, 162)
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Text = "Cấu hình kết nối máy chủ"
        Controls.AddRange(New Control() {SettingsGroup, CmdCapNhat, CancelButton})
        Name = "ConnectionSettingsForm"
        ResumeLayout(False)
    End Sub


    Friend WithEvents TcpNameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents SettingsGroup As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents NameLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents AddressLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents PortLabel As Infragistics.Win.Misc.UltraLabel
    Friend Shadows WithEvents CancelButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents CmdCapNhat As Infragistics.Win.Misc.UltraButton
    Friend WithEvents MachineNameEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
End Class
