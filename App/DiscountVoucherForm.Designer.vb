Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors


Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Grid
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DiscountVoucherForm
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
        GroupControl1 = New GroupControl() : GroupControl2 = New GroupControl() : GroupDienGiaiCK = New GroupControl()
        _lblMadtgt = New LabelControl() : _txt_TKNO = New GridLookUpEdit() : CboTKNO_View = New GridView()
        LabelControl2 = New LabelControl() : _txt_TKCO = New GridLookUpEdit() : CboTKCO_View = New GridView()
        LblTTVND = New LabelControl() : Txt_TienHang = New TextEdit()
        _lblPTCK = New LabelControl() : Txt_PTCK = New TextEdit()
        LabelControl4 = New LabelControl() : Txt_TienChietKhau = New TextEdit()
        LabelControl3 = New LabelControl() : Txt_TienHangSau = New TextEdit()
        LabelControl5 = New LabelControl() : Txt_TS_GTGT = New TextEdit()
        LabelControl6 = New LabelControl() : Txt_TongTienThue = New TextEdit()
        LabelControl7 = New LabelControl() : Txt_TongThanhToan = New TextEdit()
        _opt_TinhChietKhau = New RadioGroup()
        _txt_DiengiaiCK = New TextEdit() : LabelControl8 = New LabelControl() : _txt_CoDienGiai = New TextEdit()
        CmdOK = New SimpleButton() : Cmd_Thoat = New SimpleButton()
        SuspendLayout()
        _txt_TKNO.Properties.View = CboTKNO_View : _txt_TKCO.Properties.View = CboTKCO_View
        GroupControl1.Bounds = New Rectangle(8, 8, 470, 160) : GroupControl1.Text = "Chiết khấu"
        Dim labels = New Control() {_lblMadtgt, LabelControl2, LblTTVND, _lblPTCK, LabelControl4, LabelControl3, LabelControl5, LabelControl6, LabelControl7}
        Dim edits = New Control() {_txt_TKNO, _txt_TKCO, Txt_TienHang, Txt_PTCK, Txt_TienChietKhau, Txt_TienHangSau, Txt_TS_GTGT, Txt_TongTienThue, Txt_TongThanhToan}
        Dim caps = {"Tài khoản nợ", "Tài khoản có", "Tiền hàng", "Tỷ lệ CK (%)", "Tiền chiết khấu", "Tiền hàng sau CK", "Thuế suất GTGT (%)", "Tiền thuế", "Tổng thanh toán"}
        For i = 0 To 8
            labels(i).Location = New Point(12 + (i Mod 2) * 235, 27 + (i \ 2) * 26) : labels(i).Text = caps(i)
            edits(i).Bounds = New Rectangle(120 + (i Mod 2) * 235, 24 + (i \ 2) * 26, 110, 20)
        Next
        GroupControl1.Controls.AddRange(labels.Concat(edits).ToArray())
        GroupControl2.Bounds = New Rectangle(8, 174, 470, 50) : GroupControl2.Text = "Cách tính chiết khấu"
        _opt_TinhChietKhau.Bounds = New Rectangle(10, 20, 450, 24)
        _opt_TinhChietKhau.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "Chiết khấu trước thuế"), New RadioGroupItem(1, "Chiết khấu sau thuế")})
        GroupControl2.Controls.Add(_opt_TinhChietKhau)
        GroupDienGiaiCK.Bounds = New Rectangle(8, 230, 470, 76) : GroupDienGiaiCK.Text = "Diễn giải"
        _txt_DiengiaiCK.Bounds = New Rectangle(12, 24, 446, 20)
        LabelControl8.Location = New Point(12, 51) : LabelControl8.Text = "Đối tượng bên có"
        _txt_CoDienGiai.Bounds = New Rectangle(120, 48, 110, 20)
        GroupDienGiaiCK.Controls.AddRange(New Control() {_txt_DiengiaiCK, LabelControl8, _txt_CoDienGiai})
        CmdOK.Bounds = New Rectangle(302, 314, 85, 26) : CmdOK.Text = "Đồng ý"
        Cmd_Thoat.Bounds = New Rectangle(393, 314, 85, 26) : Cmd_Thoat.Text = "Thoát"
        ClientSize = New Size(486, 350)
        Controls.AddRange(New Control() {GroupControl1, GroupControl2, GroupDienGiaiCK, CmdOK, Cmd_Thoat})
        StartPosition = FormStartPosition.CenterScreen
        Name = "DiscountVoucherForm"
        Text = "Nhập chứng từ chiết khấu"
        ResumeLayout(False)
    End Sub

    Friend WithEvents _txt_TKNO As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents CboTKNO_View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents _lblMadtgt As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _txt_TKCO As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents CboTKCO_View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents Txt_TienHang As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblTTVND As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Txt_PTCK As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _lblPTCK As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Txt_TienChietKhau As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Txt_TS_GTGT As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Txt_TongTienThue As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Txt_TongThanhToan As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmdOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _opt_TinhChietKhau As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Cmd_Thoat As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GroupDienGiaiCK As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _txt_DiengiaiCK As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _txt_CoDienGiai As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Txt_TienHangSau As DevExpress.XtraEditors.TextEdit
End Class
