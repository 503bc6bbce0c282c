Imports DevExpress.XtraEditors
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ProgressDialog2
    Inherits DevExpress.XtraEditors.XtraForm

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

    Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProgressLabel As DevExpress.XtraEditors.LabelControl
    Friend Shadows WithEvents CancelButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        ProgressLabel = New LabelControl()
        ProgressBar = New ProgressBarControl()
        OkButton = New SimpleButton()
        CancelButton = New SimpleButton()
        SuspendLayout()
        ProgressLabel.Location = New Point(12, 12)
        ProgressLabel.Text = "Đang xử lý, xin chờ..."
        ProgressBar.Bounds = New Rectangle(12, 36, 376, 20)
        OkButton.Bounds = New Rectangle(206, 68, 88, 26)
        OkButton.Text = "Đồng ý"
        OkButton.DialogResult = DialogResult.OK
        CancelButton.Bounds = New Rectangle(300, 68, 88, 26)
        CancelButton.Text = "Hủy"
        CancelButton.DialogResult = DialogResult.Cancel
        AcceptButton = OkButton
        MyBase.CancelButton = CancelButton
        ClientSize = New Size(400, 106)
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterScreen
        Text = "Tiến trình"
        Controls.AddRange(New Control() {ProgressLabel, ProgressBar, OkButton, CancelButton})
        Name = "ProgressDialog2"
        ResumeLayout(False)
        PerformLayout()
    End Sub

End Class
