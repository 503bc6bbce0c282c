Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinProgressBar
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ProgressDialog
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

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

    Friend WithEvents ProgressBar As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents TitleLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents OkButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ExitButton As Infragistics.Win.Misc.UltraButton
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        TitleLabel = New UltraLabel()
        ProgressBar = New UltraProgressBar()
        OkButton = New UltraButton()
        ExitButton = New UltraButton()
        SuspendLayout()
        TitleLabel.Bounds = New Rectangle(12, 12, 376, 20)
        TitleLabel.Text = "Đang xử lý, xin chờ..."
        ProgressBar.Bounds = New Rectangle(12, 40, 376, 20)
        OkButton.Bounds = New Rectangle(206, 72, 88, 26)
        OkButton.Text = "Đồng ý"
        OkButton.DialogResult = DialogResult.OK
        ExitButton.Bounds = New Rectangle(300, 72, 88, 26)
        ExitButton.Text = "Thoát"
        ExitButton.DialogResult = DialogResult.Cancel
        AcceptButton = OkButton
        CancelButton = ExitButton
        ClientSize = New Size(400, 110)
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterScreen
        Text = "Tiến trình"
        Controls.AddRange(New Control() {TitleLabel, ProgressBar, OkButton, ExitButton})
        Name = "ProgressDialog"
        ResumeLayout(False)
    End Sub

End Class
