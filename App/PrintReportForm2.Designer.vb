Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PrintReportForm2
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Private components As System.ComponentModel.IContainer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        LabelControl1 = New LabelControl() : GroupControl2 = New GroupControl() : lbl_List_Database = New LabelControl() : TxtThang = New ComboBoxEdit()
        LblNgayCt = New LabelControl() : TxtTuNgay = New TextEdit() : LabelControl8 = New LabelControl() : TxtDenNgay = New TextEdit()
        LabelControl2 = New LabelControl() : TxtNgayIn = New TextEdit() : GroupControl1 = New GroupControl() : LblMatk = New LabelControl() : TxtMatk = New GridLookUpEdit() : txt_Matk_View = New GridView()
        LblMadtpn = New LabelControl() : TxtMadtpn = New GridLookUpEdit() : TxtMadtpnView = New GridView() : LabelControl7 = New LabelControl() : OptInNhieu = New ComboBoxEdit()
        LblDsdtIn = New LabelControl() : TxtDsDtpnIn = New TextEdit() : SimpleButton1 = New SimpleButton() : LabelControl6 = New LabelControl()
        LabelControl4 = New LabelControl() : OptLoaiTien = New ComboBoxEdit() : LabelControl10 = New LabelControl() : LblTenLoaiTien = New LabelControl()
        LabelControl5 = New LabelControl() : ComboBoxEdit1 = New ComboBoxEdit() : LabelControl11 = New LabelControl() : OPtExport_Excel = New ComboBoxEdit()
        LabelControl12 = New LabelControl() : TxtBtGopBravalia = New TextEdit() : LblDdIn1N = New LabelControl() : GroupControl5 = New GroupControl() : OptMauIn = New RadioGroup()
        Prg = New ProgressBarControl() : Cmd_In = New SimpleButton() : CmdThoat = New SimpleButton()
        SuspendLayout()
        LabelControl1.Location = New Point(12, 10) : LabelControl1.Text = "SỔ CÔNG NỢ THEO ĐỐI TƯỢNG" : LabelControl1.Font = New Font("Tahoma", 10!, FontStyle.Bold)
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
        GroupControl1.Bounds = New Rectangle(12, 126, 476, 196) : GroupControl1.Text = "Chọn số liệu"
        GroupControl1.Controls.AddRange(New Control() {LblMatk, TxtMatk, LblMadtpn, TxtMadtpn, LabelControl7, OptInNhieu, LblDsdtIn, TxtDsDtpnIn, SimpleButton1, LabelControl6, LabelControl4, OptLoaiTien, LabelControl10, LblTenLoaiTien, LabelControl5, ComboBoxEdit1, LabelControl11, OPtExport_Excel, LabelControl12, TxtBtGopBravalia, LblDdIn1N})
        LblMatk.Location = New Point(10, 28) : LblMatk.Text = "Tài khoản"
        TxtMatk.Bounds = New Rectangle(110, 25, 120, 20) : TxtMatk.Properties.View = txt_Matk_View
        LblDdIn1N.Location = New Point(240, 28) : LblDdIn1N.Text = "(trống: mọi tài khoản)"
        LblMadtpn.Location = New Point(10, 54) : LblMadtpn.Text = "Đối tượng"
        TxtMadtpn.Bounds = New Rectangle(110, 51, 120, 20) : TxtMadtpn.Properties.View = TxtMadtpnView
        LabelControl7.Location = New Point(240, 54) : LabelControl7.Text = "Kiểu in"
        OptInNhieu.Bounds = New Rectangle(330, 51, 136, 20) : OptInNhieu.Properties.Items.AddRange(New Object() {"Một đối tượng", "Nhiều đối tượng"})
        LblDsdtIn.Location = New Point(10, 80) : LblDsdtIn.Text = "Các đối tượng in"
        TxtDsDtpnIn.Bounds = New Rectangle(110, 77, 320, 20) : TxtDsDtpnIn.Enabled = False
        SimpleButton1.Bounds = New Rectangle(436, 76, 30, 22) : SimpleButton1.Text = "..."
        LabelControl6.Location = New Point(110, 100) : LabelControl6.Text = "Mã cách nhau bởi dấu phẩy; trống: mọi đối tượng của tài khoản"
        LabelControl4.Location = New Point(10, 124) : LabelControl4.Text = "Loại tiền"
        OptLoaiTien.Bounds = New Rectangle(110, 121, 60, 20) : OptLoaiTien.Properties.Items.AddRange(New Object() {"VND", "NT"})
        LabelControl10.Location = New Point(180, 124) : LabelControl10.Text = "Tên:"
        LblTenLoaiTien.Location = New Point(215, 124)
        LabelControl5.Location = New Point(10, 150) : LabelControl5.Text = "Sắp xếp"
        ComboBoxEdit1.Bounds = New Rectangle(110, 147, 120, 20) : ComboBoxEdit1.Properties.Items.AddRange(New Object() {"Theo ngày", "Theo số chứng từ"})
        LabelControl11.Location = New Point(240, 150) : LabelControl11.Text = "Xuất Excel"
        OPtExport_Excel.Bounds = New Rectangle(330, 147, 136, 20) : OPtExport_Excel.Properties.Items.AddRange(New Object() {"Không", "Có"})
        LabelControl12.Location = New Point(10, 174) : LabelControl12.Text = "Gộp tài khoản"
        TxtBtGopBravalia.Bounds = New Rectangle(110, 171, 120, 20)
        GroupControl5.Bounds = New Rectangle(12, 328, 200, 70) : GroupControl5.Text = "Mẫu in" : GroupControl5.Controls.AddRange(New Control() {OptMauIn})
        OptMauIn.Bounds = New Rectangle(8, 22, 184, 42) : OptMauIn.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "Mẫu chuẩn"), New RadioGroupItem(1, "Mẫu rút gọn")})
        Prg.Bounds = New Rectangle(222, 340, 266, 14)
        Cmd_In.Bounds = New Rectangle(318, 368, 80, 26) : Cmd_In.Text = "In"
        CmdThoat.Bounds = New Rectangle(408, 368, 80, 26) : CmdThoat.Text = "Thoát"
        ClientSize = New Size(500, 406) : KeyPreview = True : StartPosition = FormStartPosition.CenterScreen : Text = "Sổ công nợ theo đối tượng" : Name = "PrintReportForm2"
        Controls.AddRange(New Control() {LabelControl1, GroupControl2, GroupControl1, GroupControl5, Prg, Cmd_In, CmdThoat})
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
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl5 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents OptMauIn As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents CmdThoat As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Cmd_In As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Prg As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents LblMatk As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtMatk As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents txt_Matk_View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LblMadtpn As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtMadtpn As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents TxtMadtpnView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LblDsdtIn As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtDsDtpnIn As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ComboBoxEdit1 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents OptLoaiTien As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblTenLoaiTien As DevExpress.XtraEditors.LabelControl
    Friend WithEvents OptInNhieu As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents OPtExport_Excel As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents TxtBtGopBravalia As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblDdIn1N As DevExpress.XtraEditors.LabelControl
End Class
