Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PrintReportForm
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
        LabelControl1 = New LabelControl() : GroupControl2 = New GroupControl() : lbl_List_Database = New LabelControl() : TxtThang = New ComboBoxEdit()
        LblNgayCt = New LabelControl() : TxtTuNgay = New TextEdit() : LabelControl8 = New LabelControl() : TxtDenNgay = New TextEdit()
        LabelControl2 = New LabelControl() : TxtNgayIn = New TextEdit() : LblMatk = New LabelControl() : TxtMatk = New GridLookUpEdit() : TxtMatkView = New GridView()
        LblMadtpn = New LabelControl() : TxtMadtpn = New GridLookUpEdit() : TxtMadtpnView = New GridView() : LblMaCt = New LabelControl() : TxtMaCt = New GridLookUpEdit() : TxtMaCtView = New GridView()
        GroupControl1 = New GroupControl() : OptLoaiTien = New RadioGroup() : GroupControl4 = New GroupControl() : OptNgonNgu = New RadioGroup()
        GroupControl5 = New GroupControl() : OptMauIn = New RadioGroup() : GroupControl7 = New GroupControl() : OptKieuMotNhieu = New RadioGroup()
        GroupControl6 = New GroupControl() : ProgressBar = New ProgressBarControl() : CmdIn = New SimpleButton() : Cmd_Thoat = New SimpleButton()
        SuspendLayout()
        LabelControl1.Location = New Point(12, 10) : LabelControl1.Text = "SỔ CÔNG NỢ THEO TÀI KHOẢN" : LabelControl1.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        GroupControl2.Bounds = New Rectangle(12, 36, 476, 84) : GroupControl2.Text = "Thời gian"
        GroupControl2.Controls.AddRange(New Control() {lbl_List_Database, TxtThang, LblNgayCt, TxtTuNgay, LabelControl8, TxtDenNgay, LabelControl2, TxtNgayIn})
        lbl_List_Database.Location = New Point(10, 28) : lbl_List_Database.Text = "Tháng"
        TxtThang.Bounds = New Rectangle(70, 25, 60, 20) : TxtThang.Properties.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12"})
        LblNgayCt.Location = New Point(145, 28) : LblNgayCt.Text = "Từ ngày"
        TxtTuNgay.Bounds = New Rectangle(200, 25, 90, 20)
        LabelControl8.Location = New Point(305, 28) : LabelControl8.Text = "Đến ngày"
        TxtDenNgay.Bounds = New Rectangle(365, 25, 90, 20)
        LabelControl2.Location = New Point(10, 56) : LabelControl2.Text = "Ngày in"
        TxtNgayIn.Bounds = New Rectangle(70, 53, 90, 20)
        LblMatk.Location = New Point(22, 132) : LblMatk.Text = "Tài khoản"
        TxtMatk.Bounds = New Rectangle(100, 129, 150, 20) : TxtMatk.Properties.View = TxtMatkView
        LblMadtpn.Location = New Point(22, 158) : LblMadtpn.Text = "Đối tượng"
        TxtMadtpn.Bounds = New Rectangle(100, 155, 150, 20) : TxtMadtpn.Properties.View = TxtMadtpnView
        LblMaCt.Location = New Point(22, 184) : LblMaCt.Text = "Đơn vị"
        TxtMaCt.Bounds = New Rectangle(100, 181, 150, 20) : TxtMaCt.Properties.View = TxtMaCtView
        GroupControl7.Bounds = New Rectangle(270, 126, 218, 76) : GroupControl7.Text = "Kiểu in" : GroupControl7.Controls.AddRange(New Control() {OptKieuMotNhieu})
        OptKieuMotNhieu.Bounds = New Rectangle(8, 22, 202, 48) : OptKieuMotNhieu.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "Một đối tượng"), New RadioGroupItem(1, "Nhiều đối tượng")})
        GroupControl1.Bounds = New Rectangle(12, 212, 150, 70) : GroupControl1.Text = "Loại tiền" : GroupControl1.Controls.AddRange(New Control() {OptLoaiTien})
        OptLoaiTien.Bounds = New Rectangle(8, 22, 134, 42) : OptLoaiTien.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "VNĐ"), New RadioGroupItem(1, "Ngoại tệ")}) : OptLoaiTien.EditValue = 0
        GroupControl4.Bounds = New Rectangle(175, 212, 150, 70) : GroupControl4.Text = "Ngôn ngữ" : GroupControl4.Controls.AddRange(New Control() {OptNgonNgu})
        OptNgonNgu.Bounds = New Rectangle(8, 22, 134, 42) : OptNgonNgu.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "Tiếng Việt"), New RadioGroupItem(1, "Tiếng Anh")})
        GroupControl5.Bounds = New Rectangle(338, 212, 150, 70) : GroupControl5.Text = "Mẫu in" : GroupControl5.Controls.AddRange(New Control() {OptMauIn})
        OptMauIn.Bounds = New Rectangle(8, 22, 134, 42) : OptMauIn.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "Mẫu chuẩn"), New RadioGroupItem(1, "Mẫu rút gọn")})
        GroupControl6.Bounds = New Rectangle(12, 290, 476, 60) : GroupControl6.Controls.AddRange(New Control() {ProgressBar, CmdIn, Cmd_Thoat})
        ProgressBar.Bounds = New Rectangle(8, 28, 280, 14)
        CmdIn.Bounds = New Rectangle(298, 22, 80, 26) : CmdIn.Text = "In"
        Cmd_Thoat.Bounds = New Rectangle(386, 22, 80, 26) : Cmd_Thoat.Text = "Thoát"
        ClientSize = New Size(500, 362) : KeyPreview = True : StartPosition = FormStartPosition.CenterScreen : Text = "Sổ công nợ theo tài khoản" : Name = "PrintReportForm"
        Controls.AddRange(New Control() {LabelControl1, GroupControl2, LblMatk, TxtMatk, LblMadtpn, TxtMadtpn, LblMaCt, TxtMaCt, GroupControl7, GroupControl1, GroupControl4, GroupControl5, GroupControl6})
        ResumeLayout(False) : PerformLayout()
    End Sub

    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtNgayIn As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblNgayCt As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtDenNgay As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbl_List_Database As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtThang As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents TxtTuNgay As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents OptLoaiTien As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents GroupControl4 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents OptNgonNgu As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl5 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents OptMauIn As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents GroupControl6 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Cmd_Thoat As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CmdIn As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents LblMatk As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtMatk As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents TxtMatkView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LblMadtpn As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtMadtpn As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents TxtMadtpnView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LblMaCt As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtMaCt As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents TxtMaCtView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GroupControl7 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents OptKieuMotNhieu As DevExpress.XtraEditors.RadioGroup
End Class
