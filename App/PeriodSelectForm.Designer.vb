Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PeriodSelectForm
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
        LabelControl1 = New LabelControl() : GroupControl2 = New GroupControl() : GroupControl1 = New GroupControl()
        _lbl_dt1 = New LabelControl() : Cbo_Madtpn1 = New GridLookUpEdit() : Cbo_Madtpn1_View = New GridView() : _lbl_tendtpn1 = New LabelControl()
        _lbl_dt2 = New LabelControl() : Cbo_Madtpn2 = New GridLookUpEdit() : Cbo_Madtpn2_View = New GridView() : _lbl_tendtpn2 = New LabelControl()
        _lbl_dt3 = New LabelControl() : Cbo_Madtpn3 = New GridLookUpEdit() : Cbo_Madtpn3_View = New GridView() : _lbl_tendtpn3 = New LabelControl()
        _lbl_dt4 = New LabelControl() : Cbo_Madtpn4 = New GridLookUpEdit() : Cbo_Madtpn4_View = New GridView() : _lbl_tendtpn4 = New LabelControl()
        LabelControl13 = New LabelControl() : Cbo_Madtpn5 = New GridLookUpEdit() : Cbo_Madtpn5_View = New GridView() : _lbl_tendtpn5 = New LabelControl()
        Grid_ktdtpn = New GridControl() : Grid_ktdtpn_View = New GridView() : Cmd_OK = New SimpleButton() : CmdThoat = New SimpleButton()
        SuspendLayout()
        LabelControl1.Location = New Point(12, 10)
        LabelControl1.Text = "SỐ DƯ THEO NHÓM ĐỐI TƯỢNG"
        LabelControl1.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        GroupControl2.Bounds = New Rectangle(12, 36, 760, 162)
        GroupControl2.Text = "Chọn"
        GroupControl2.Controls.AddRange(New Control() {_lbl_dt1, Cbo_Madtpn1, _lbl_tendtpn1, _lbl_dt2, Cbo_Madtpn2, _lbl_tendtpn2, _lbl_dt3, Cbo_Madtpn3, _lbl_tendtpn3, _lbl_dt4, Cbo_Madtpn4, _lbl_tendtpn4, LabelControl13, Cbo_Madtpn5, _lbl_tendtpn5})
        Dim row = 0
        For Each r In {New Object() {_lbl_dt1, Cbo_Madtpn1, Cbo_Madtpn1_View, _lbl_tendtpn1, "Nhóm đối tượng"}, New Object() {_lbl_dt2, Cbo_Madtpn2, Cbo_Madtpn2_View, _lbl_tendtpn2, "Nhóm 1"},
                       New Object() {_lbl_dt3, Cbo_Madtpn3, Cbo_Madtpn3_View, _lbl_tendtpn3, "Tiếp thị"}, New Object() {_lbl_dt4, Cbo_Madtpn4, Cbo_Madtpn4_View, _lbl_tendtpn4, "Đối tượng"}, New Object() {LabelControl13, Cbo_Madtpn5, Cbo_Madtpn5_View, _lbl_tendtpn5, "Tài khoản"}}
            CType(r(0), LabelControl).Location = New Point(10, 28 + row * 26) : CType(r(0), LabelControl).Text = CStr(r(4))
            CType(r(1), GridLookUpEdit).Bounds = New Rectangle(120, 25 + row * 26, 150, 20) : CType(r(1), GridLookUpEdit).Properties.View = CType(r(2), GridView)
            CType(r(3), LabelControl).Location = New Point(285, 28 + row * 26)
            row += 1
        Next
        GroupControl1.Bounds = New Rectangle(12, 204, 760, 300)
        GroupControl1.Text = "Số dư trong năm"
        GroupControl1.Controls.AddRange(New Control() {Grid_ktdtpn})
        Grid_ktdtpn.Dock = DockStyle.Fill
        Grid_ktdtpn.MainView = Grid_ktdtpn_View
        Cmd_OK.Bounds = New Rectangle(602, 510, 80, 26)
        Cmd_OK.Text = "Xem"
        CmdThoat.Bounds = New Rectangle(692, 510, 80, 26)
        CmdThoat.Text = "Thoát"
        ClientSize = New Size(784, 548)
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Text = "Số dư theo nhóm đối tượng"
        Controls.AddRange(New Control() {LabelControl1, GroupControl2, GroupControl1, Cmd_OK, CmdThoat})
        Name = "PeriodSelectForm"
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _lbl_tendtpn1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lbl_dt2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lbl_dt1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Cmd_OK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CmdThoat As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _lbl_dt4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lbl_tendtpn4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Cbo_Madtpn4 As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents Cbo_Madtpn4_View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents _lbl_tendtpn3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lbl_dt3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Cbo_Madtpn3 As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents Cbo_Madtpn3_View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents _lbl_tendtpn2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Cbo_Madtpn1 As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents Cbo_Madtpn1_View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents Cbo_Madtpn2 As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents Cbo_Madtpn2_View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents Grid_ktdtpn_View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents Grid_ktdtpn As DevExpress.XtraGrid.GridControl
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _lbl_tendtpn5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Cbo_Madtpn5 As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents Cbo_Madtpn5_View As DevExpress.XtraGrid.Views.Grid.GridView
End Class
