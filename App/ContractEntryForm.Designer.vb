Imports DevExpress.XtraEditors
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ContractEntryForm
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
        LabelControl1 = New LabelControl() : GroupControl1 = New GroupControl() : _lbl_SoHopdong = New LabelControl() : TxtSoHopdong = New TextEdit()
        lbl_NgayHopDong = New LabelControl() : TxtNgayHopDong = New TextEdit() : _lbl_NgayDaoHan = New LabelControl() : TxtNgayDaoHan = New TextEdit()
        LabelControl10 = New LabelControl() : _lbl_Madtpn = New LabelControl() : TxtMadtpn = New TextEdit() : _lbl_Tendtpn = New LabelControl()
        TxtTendtpn = New TextEdit() : lbl_Matk = New LabelControl() : TxtMatk = New TextEdit() : lbl_Noidung = New LabelControl()
        TxtNoidung = New TextEdit() : _lbl_Giatri_Vnd = New LabelControl() : TxtGiatri_Vnd = New TextEdit() : _lbl_GiaTri_Usd = New LabelControl()
        TxtGiaTri_Usd = New TextEdit() : Cmd_Them = New SimpleButton() : Cmd_Thoat = New SimpleButton()
        SuspendLayout()
        LabelControl1.Location = New Point(12, 10) : LabelControl1.Text = "THÊM HỢP ĐỒNG" : LabelControl1.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        GroupControl1.Bounds = New Rectangle(10, 34, 450, 220) : GroupControl1.Text = "Hợp đồng"
        GroupControl1.Controls.AddRange(New Control() {_lbl_SoHopdong, TxtSoHopdong, lbl_NgayHopDong, TxtNgayHopDong, _lbl_NgayDaoHan, TxtNgayDaoHan, LabelControl10, _lbl_Madtpn, TxtMadtpn, _lbl_Tendtpn, TxtTendtpn, lbl_Matk, TxtMatk, lbl_Noidung, TxtNoidung, _lbl_Giatri_Vnd, TxtGiatri_Vnd, _lbl_GiaTri_Usd, TxtGiaTri_Usd})
        _lbl_SoHopdong.Location = New Point(15, 30) : _lbl_SoHopdong.Text = "Số hợp đồng"
        TxtSoHopdong.Bounds = New Rectangle(120, 27, 120, 20)
        lbl_NgayHopDong.Location = New Point(15, 56) : lbl_NgayHopDong.Text = "Ngày hợp đồng"
        TxtNgayHopDong.Bounds = New Rectangle(120, 53, 90, 20)
        _lbl_NgayDaoHan.Location = New Point(225, 56) : _lbl_NgayDaoHan.Text = "Ngày đáo hạn"
        TxtNgayDaoHan.Bounds = New Rectangle(310, 53, 90, 20)
        LabelControl10.Location = New Point(405, 56) : LabelControl10.Text = "dd/MM/yyyy"
        _lbl_Madtpn.Location = New Point(15, 82) : _lbl_Madtpn.Text = "Mã đối tượng"
        TxtMadtpn.Bounds = New Rectangle(120, 79, 120, 20)
        _lbl_Tendtpn.Location = New Point(15, 108) : _lbl_Tendtpn.Text = "Tên đối tượng"
        TxtTendtpn.Bounds = New Rectangle(120, 105, 315, 20)
        lbl_Matk.Location = New Point(15, 134) : lbl_Matk.Text = "Tài khoản"
        TxtMatk.Bounds = New Rectangle(120, 131, 120, 20)
        lbl_Noidung.Location = New Point(15, 160) : lbl_Noidung.Text = "Nội dung"
        TxtNoidung.Bounds = New Rectangle(120, 157, 315, 20)
        _lbl_Giatri_Vnd.Location = New Point(15, 186) : _lbl_Giatri_Vnd.Text = "Giá trị VND"
        TxtGiatri_Vnd.Bounds = New Rectangle(120, 183, 120, 20)
        _lbl_GiaTri_Usd.Location = New Point(255, 186) : _lbl_GiaTri_Usd.Text = "Giá trị USD"
        TxtGiaTri_Usd.Bounds = New Rectangle(325, 183, 110, 20)
        Cmd_Them.Bounds = New Rectangle(290, 264, 80, 26) : Cmd_Them.Text = "Thêm"
        Cmd_Thoat.Bounds = New Rectangle(380, 264, 80, 26) : Cmd_Thoat.Text = "Thoát"
        ClientSize = New Size(470, 300)
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Text = "Danh mục hợp đồng"
        Controls.AddRange(New Control() {LabelControl1, GroupControl1, Cmd_Them, Cmd_Thoat})
        Name = "ContractEntryForm"
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Cmd_Thoat As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Cmd_Them As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TxtSoHopdong As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _lbl_SoHopdong As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbl_NgayHopDong As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtNgayHopDong As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtNgayDaoHan As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _lbl_NgayDaoHan As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtMadtpn As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _lbl_Madtpn As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtMatk As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lbl_Matk As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtTendtpn As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _lbl_Tendtpn As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtNoidung As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lbl_Noidung As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lbl_Giatri_Vnd As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lbl_GiaTri_Usd As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtGiaTri_Usd As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtGiatri_Vnd As DevExpress.XtraEditors.TextEdit
End Class
