Imports DevExpress.XtraEditors
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AccountEntryForm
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
        LabelControl1 = New LabelControl()
        LabelControl7 = New LabelControl()
        TxtAccountCode = New TextEdit()
        LabelControl6 = New LabelControl()
        TxtAccountName = New TextEdit()
        CmdAdd = New SimpleButton()
        CmdExit = New SimpleButton()
        SuspendLayout()
        '
        'LabelControl1
        '
        LabelControl1.Location = New Point(12, 12)
        LabelControl1.Text = "THÊM TÀI KHOẢN"
        LabelControl1.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        '
        'LabelControl7
        '
        LabelControl7.Location = New Point(20, 48)
        LabelControl7.Text = "Số hiệu tài khoản"
        '
        'TxtAccountCode
        '
        TxtAccountCode.Bounds = New Rectangle(130, 45, 120, 20)
        '
        'LabelControl6
        '
        LabelControl6.Location = New Point(20, 78)
        LabelControl6.Text = "Tên tài khoản"
        '
        'TxtAccountName
        '
        TxtAccountName.Bounds = New Rectangle(130, 75, 250, 20)
        '
        'CmdAdd
        '
        CmdAdd.Bounds = New Rectangle(210, 112, 80, 26)
        CmdAdd.Text = "Thêm"
        '
        'CmdExit
        '
        CmdExit.Bounds = New Rectangle(300, 112, 80, 26)
        CmdExit.Text = "Thoát"
        '
        'AccountEntryForm
        '
        AcceptButton = CmdAdd
        ClientSize = New Size(400, 152)
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Text = "Thêm tài khoản"
        Controls.AddRange(New Control() {LabelControl1, LabelControl7, TxtAccountCode, LabelControl6, TxtAccountName, CmdAdd, CmdExit})
        Name = "AccountEntryForm"
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmdExit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CmdAdd As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TxtAccountName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtAccountCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
End Class
