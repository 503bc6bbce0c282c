Imports DevExpress.XtraEditors
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DatabaseUpdateForm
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
        GroupPath = New GroupControl() : TxtPath = New TextEdit() : CmdBrowsePath = New SimpleButton()
        GroupSource = New GroupControl() : List_db_Nguon = New ListBoxControl() : GroupTarget = New GroupControl() : UpdateList = New ListBoxControl()
        CmdSelectAll = New SimpleButton() : LabelStatus = New LabelControl() : ProgressBar = New ProgressBarControl() : CmdOk = New SimpleButton() : CmdExit = New SimpleButton()
        SuspendLayout()
        GroupPath.Bounds = New Rectangle(12, 8, 460, 52) : GroupPath.Text = "Tệp lệnh cập nhật (T-SQL)"
        TxtPath.Bounds = New Rectangle(8, 24, 360, 20) : CmdBrowsePath.Bounds = New Rectangle(374, 22, 78, 24) : CmdBrowsePath.Text = "Chọn..."
        GroupPath.Controls.AddRange(New Control() {TxtPath, CmdBrowsePath})
        GroupSource.Bounds = New Rectangle(12, 66, 226, 200) : GroupSource.Text = "Cơ sở dữ liệu trên máy chủ"
        List_db_Nguon.Dock = DockStyle.Fill : GroupSource.Controls.Add(List_db_Nguon)
        GroupTarget.Bounds = New Rectangle(246, 66, 226, 200) : GroupTarget.Text = "Cơ sở dữ liệu cập nhật"
        UpdateList.Dock = DockStyle.Fill : GroupTarget.Controls.Add(UpdateList)
        CmdSelectAll.Bounds = New Rectangle(12, 272, 100, 26) : CmdSelectAll.Text = "Chọn tất cả"
        LabelStatus.Bounds = New Rectangle(12, 304, 460, 20)
        ProgressBar.Bounds = New Rectangle(12, 328, 460, 14)
        CmdOk.Bounds = New Rectangle(302, 350, 80, 26) : CmdOk.Text = "Cập nhật"
        CmdExit.Bounds = New Rectangle(392, 350, 80, 26) : CmdExit.Text = "Thoát"
        ClientSize = New Size(484, 388)
        StartPosition = FormStartPosition.CenterScreen
        Text = "Cập nhật cơ sở dữ liệu"
        Controls.AddRange(New Control() {GroupPath, GroupSource, GroupTarget, CmdSelectAll, LabelStatus, ProgressBar, CmdOk, CmdExit})
        Name = "DatabaseUpdateForm"
        ResumeLayout(False)
    End Sub


    Friend WithEvents LabelStatus As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupSource As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupTarget As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CmdOk As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CmdExit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents List_db_Nguon As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents UpdateList As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents CmdSelectAll As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GroupPath As DevExpress.XtraEditors.GroupControl
    Friend WithEvents TxtPath As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CmdBrowsePath As DevExpress.XtraEditors.SimpleButton
End Class
