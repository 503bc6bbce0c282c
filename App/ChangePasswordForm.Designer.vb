Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ChangePasswordForm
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
        UltraLabel6 = New UltraLabel() : LabelOldPassword = New UltraLabel() : TxtOldPassword = New UltraTextEditor()
        LabelNewPassword = New UltraLabel() : TxtNewPassword = New UltraTextEditor() : CmdOk = New UltraButton() : CmdCancel = New UltraButton()
        SuspendLayout()
        UltraLabel6.Bounds = New Rectangle(12, 10, 300, 20)
        LabelOldPassword.Bounds = New Rectangle(12, 40, 100, 20) : LabelOldPassword.Text = "Mật khẩu cũ"
        TxtOldPassword.Bounds = New Rectangle(120, 38, 190, 20) : TxtOldPassword.UseSystemPasswordChar = True
        LabelNewPassword.Bounds = New Rectangle(12, 68, 100, 20) : LabelNewPassword.Text = "Mật khẩu mới"
        TxtNewPassword.Bounds = New Rectangle(120, 66, 190, 20) : TxtNewPassword.UseSystemPasswordChar = True
        CmdOk.Bounds = New Rectangle(140, 100, 80, 26) : CmdOk.Text = "Đồng ý"
        CmdCancel.Bounds = New Rectangle(230, 100, 80, 26) : CmdCancel.Text = "Thoát"
        ClientSize = New Size(324, 138)
        StartPosition = FormStartPosition.CenterScreen
        Text = "Đổi mật khẩu"
        Controls.AddRange(New Control() {UltraLabel6, LabelOldPassword, TxtOldPassword, LabelNewPassword, TxtNewPassword, CmdOk, CmdCancel})
        Name = "ChangePasswordForm"
        ResumeLayout(False)
    End Sub


    Friend WithEvents LabelOldPassword As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtOldPassword As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents TxtNewPassword As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LabelNewPassword As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents CmdOk As Infragistics.Win.Misc.UltraButton
    Friend WithEvents CmdCancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraLabel6 As Infragistics.Win.Misc.UltraLabel
End Class
