<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ProgressForm2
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

    Friend WithEvents PrintButton As System.Windows.Forms.Button
    Friend WithEvents ExitButton As System.Windows.Forms.Button
    Friend WithEvents TaskProgressBar As System.Windows.Forms.ProgressBar
    Friend WithEvents StatusLabel As System.Windows.Forms.Label
    Friend WithEvents MainPanel As System.Windows.Forms.Panel
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        MainPanel = New Panel()
        StatusLabel = New Label()
        TaskProgressBar = New ProgressBar()
        PrintButton = New Button()
        ExitButton = New Button()
        MainPanel.SuspendLayout()
        SuspendLayout()
        MainPanel.Bounds = New Rectangle(8, 8, 384, 104)
        MainPanel.BorderStyle = BorderStyle.FixedSingle
        StatusLabel.Bounds = New Rectangle(8, 8, 366, 20)
        StatusLabel.Text = "Đang xử lý, xin chờ..."
        TaskProgressBar.Bounds = New Rectangle(8, 34, 366, 20)
        PrintButton.Bounds = New Rectangle(192, 66, 88, 26)
        PrintButton.Text = "In"
        PrintButton.DialogResult = DialogResult.OK
        ExitButton.Bounds = New Rectangle(286, 66, 88, 26)
        ExitButton.Text = "Thoát"
        ExitButton.DialogResult = DialogResult.Cancel
        MainPanel.Controls.AddRange(New Control() {StatusLabel, TaskProgressBar, PrintButton, ExitButton})
        AcceptButton = PrintButton
        CancelButton = ExitButton
        ClientSize = New Size(400, 120)
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterScreen
        Text = "Tiến trình"
        Controls.Add(MainPanel)
        Name = "ProgressForm2"
        MainPanel.ResumeLayout(False)
        ResumeLayout(False)
    End Sub

End Class
