Imports DevExpress.XtraEditors
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ListProgressDialog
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

    Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CaptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents KtdmListBox As DevExpress.XtraEditors.ListBoxControl
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        CaptionLabel = New LabelControl()
        KtdmListBox = New ListBoxControl()
        ProgressBar = New ProgressBarControl()
        OkButton = New SimpleButton()
        ExitButton = New SimpleButton()
        SuspendLayout()
        CaptionLabel.Location = New Point(12, 10)
        CaptionLabel.Text = "Chọn vật tư, hàng hóa"
        KtdmListBox.Bounds = New Rectangle(12, 32, 336, 260)
        KtdmListBox.SelectionMode = SelectionMode.MultiExtended
        ProgressBar.Bounds = New Rectangle(12, 300, 336, 18)
        OkButton.Bounds = New Rectangle(166, 328, 88, 26)
        OkButton.Text = "Đồng ý"
        ExitButton.Bounds = New Rectangle(260, 328, 88, 26)
        ExitButton.Text = "Thoát"
        ClientSize = New Size(360, 366)
        StartPosition = FormStartPosition.CenterScreen
        Text = "Chọn danh mục"
        Controls.AddRange(New Control() {CaptionLabel, KtdmListBox, ProgressBar, OkButton, ExitButton})
        Name = "ListProgressDialog"
        ResumeLayout(False)
        PerformLayout()
    End Sub

End Class
