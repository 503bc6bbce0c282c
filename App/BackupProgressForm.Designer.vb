Imports DevExpress.XtraEditors
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BackupProgressForm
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        LabelControl1 = New LabelControl() : LabelControl2 = New LabelControl() : TxtCheDoHienHanh = New LabelControl() : Prg = New ProgressBarControl()
        Cmd_Backup = New SimpleButton() : Cmd_XuLy = New SimpleButton() : CmdThoat = New SimpleButton()
        SuspendLayout()
        LabelControl1.Location = New Point(12, 10) : LabelControl1.Text = "SAO LƯU CƠ SỞ DỮ LIỆU" : LabelControl1.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        LabelControl2.Location = New Point(12, 42) : LabelControl2.Text = "Tệp sao lưu:"
        TxtCheDoHienHanh.Bounds = New Rectangle(90, 42, 330, 20)
        Prg.Bounds = New Rectangle(12, 70, 408, 16)
        Cmd_Backup.Bounds = New Rectangle(12, 96, 110, 26) : Cmd_Backup.Text = "Chọn tệp..."
        Cmd_XuLy.Bounds = New Rectangle(250, 96, 80, 26) : Cmd_XuLy.Text = "Sao lưu"
        CmdThoat.Bounds = New Rectangle(340, 96, 80, 26) : CmdThoat.Text = "Thoát"
        ClientSize = New Size(432, 134)
        StartPosition = FormStartPosition.CenterScreen
        Text = "Sao lưu dữ liệu"
        Controls.AddRange(New Control() {LabelControl1, LabelControl2, TxtCheDoHienHanh, Prg, Cmd_Backup, Cmd_XuLy, CmdThoat})
        Name = "BackupProgressForm"
        ResumeLayout(False)
    End Sub


    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Prg As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents Cmd_XuLy As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Cmd_Backup As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TxtCheDoHienHanh As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmdThoat As DevExpress.XtraEditors.SimpleButton
End Class
