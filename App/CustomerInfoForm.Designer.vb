Imports DevExpress.XtraEditors
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CustomerInfoForm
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
        GroupInfo = New GroupControl() : LabelCustomerName = New LabelControl() : TxtCustomerName = New TextEdit() : LabelPhone = New LabelControl() : TxtPhone = New TextEdit()
        LabelInstaller = New LabelControl() : TxtInstaller = New TextEdit() : LabelControl3 = New LabelControl() : TxtInstallDate = New TextEdit()
        CmdView = New SimpleButton() : CmdExit = New SimpleButton()
        SuspendLayout()
        GroupInfo.Bounds = New Rectangle(12, 8, 380, 132) : GroupInfo.Text = "Thông tin khách hàng"
        LabelCustomerName.Location = New Point(10, 30) : LabelCustomerName.Text = "Tên khách hàng" : TxtCustomerName.Bounds = New Rectangle(120, 27, 250, 20)
        LabelPhone.Location = New Point(10, 56) : LabelPhone.Text = "Điện thoại" : TxtPhone.Bounds = New Rectangle(120, 53, 150, 20)
        LabelInstaller.Location = New Point(10, 82) : LabelInstaller.Text = "Nhân viên cài" : TxtInstaller.Bounds = New Rectangle(120, 79, 250, 20)
        LabelControl3.Location = New Point(10, 108) : LabelControl3.Text = "Ngày cài" : TxtInstallDate.Bounds = New Rectangle(120, 105, 100, 20)
        GroupInfo.Controls.AddRange(New Control() {LabelCustomerName, TxtCustomerName, LabelPhone, TxtPhone, LabelInstaller, TxtInstaller, LabelControl3, TxtInstallDate})
        CmdView.Bounds = New Rectangle(220, 148, 80, 26) : CmdView.Text = "Cập nhật"
        CmdExit.Bounds = New Rectangle(312, 148, 80, 26) : CmdExit.Text = "Thoát"
        ClientSize = New Size(404, 186)
        StartPosition = FormStartPosition.CenterScreen
        Text = "Thông tin khách hàng"
        Controls.AddRange(New Control() {GroupInfo, CmdView, CmdExit})
        Name = "CustomerInfoForm"
        ResumeLayout(False)
    End Sub


    Friend WithEvents CmdView As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CmdExit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GroupInfo As DevExpress.XtraEditors.GroupControl
    Friend WithEvents TxtInstaller As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelInstaller As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtInstallDate As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtPhone As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelPhone As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtCustomerName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelCustomerName As DevExpress.XtraEditors.LabelControl
End Class
