Imports DevExpress.XtraEditors
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ProductEditForm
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
        LabelControl1 = New LabelControl() : GroupControl1 = New GroupControl() : GroupControl2 = New GroupControl() : LabelControl2 = New LabelControl()
        TxtMadm = New TextEdit() : LabelControl3 = New LabelControl() : TxtTendm = New TextEdit() : LabelControl4 = New LabelControl()
        TxtDonVi = New UltraTextEditor() : LabelControl5 = New LabelControl() : TxtKyHieu = New UltraTextEditor() : LabelControl6 = New LabelControl()
        TxtCoThongTinChiTiet = New UltraTextEditor() : LabelControl7 = New LabelControl() : TxtTaiKhoan = New UltraCombo() : LblTentk = New LabelControl()
        LabelControl8 = New LabelControl() : TxtMadmMe = New UltraTextEditor() : LabelControl9 = New LabelControl() : TxtTendmMe = New UltraTextEditor()
        LabelControl10 = New LabelControl() : TxtMaNhom = New UltraTextEditor() : LabelControl11 = New LabelControl() : TxtTenNhom = New UltraTextEditor()
        LabelControl12 = New LabelControl() : TxtNhaSanXuat = New UltraTextEditor() : LabelControl13 = New LabelControl()
        TxtNhacungcap = New UltraTextEditor() : LabelControl14 = New LabelControl() : TxtTon_T = New UltraNumericEditor()
        LabelControl15 = New LabelControl() : txtVndTon_T = New UltraNumericEditor() : LabelControl16 = New LabelControl() : TxtLoNhap = New UltraTextEditor()
        LabelControl17 = New LabelControl() : TxtTkDoanhThu = New UltraTextEditor() : LabelControl18 = New LabelControl()
        TxtTkGiaVon = New UltraTextEditor() : LabelControl19 = New LabelControl() : TxtTkChietKhau = New UltraTextEditor()
        LabelControl20 = New LabelControl() : txtTkTraLai = New UltraTextEditor() : LabelControl21 = New LabelControl() : TxtDgban = New UltraNumericEditor()
        LabelControl22 = New LabelControl() : TxtDgban1 = New UltraNumericEditor() : LabelControl23 = New LabelControl()
        TxtDgban2 = New UltraNumericEditor() : LabelControl24 = New LabelControl() : TxtDgban3 = New UltraNumericEditor()
        LabelControl25 = New LabelControl() : TxtDgban4 = New UltraNumericEditor() : LabelControl26 = New LabelControl() : TxtDonVi1 = New UltraTextEditor()
        LabelControl27 = New LabelControl() : TxtHsqd1 = New UltraNumericEditor() : LabelControl28 = New LabelControl() : TxtDonvi2 = New UltraTextEditor()
        LabelControl29 = New LabelControl() : TxtHsqd2 = New UltraNumericEditor() : LabelControl30 = New LabelControl() : TxtDonvi3 = New UltraTextEditor()
        LabelControl31 = New LabelControl() : TxtHsqd3 = New UltraNumericEditor() : LabelControl32 = New LabelControl()
        TxtThueSuat = New UltraNumericEditor() : LabelControl33 = New LabelControl() : TxtPtChietKhau = New UltraNumericEditor()
        LabelControl34 = New LabelControl() : TxtHanSuDung = New UltraDateTimeEditor() : LabelControl35 = New LabelControl()
        TxtNgaylo = New UltraDateTimeEditor() : CmdAuto = New SimpleButton() : CmdCapNhat = New SimpleButton() : CmdThoat = New SimpleButton()
        SuspendLayout()
        LabelControl1.Location = New Point(12, 10) : LabelControl1.Text = "VẬT TƯ HÀNG HÓA" : LabelControl1.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        GroupControl1.Bounds = New Rectangle(10, 36, 370, 430) : GroupControl1.Text = "Thông tin chung"
        GroupControl1.Controls.AddRange(New Control() {LabelControl2, TxtMadm, LabelControl3, TxtTendm, LabelControl4, TxtDonVi, LabelControl5, TxtKyHieu, LabelControl6, TxtCoThongTinChiTiet, LabelControl7, TxtTaiKhoan, LblTentk, LabelControl8, TxtMadmMe, LabelControl9, TxtTendmMe, LabelControl10, TxtMaNhom, LabelControl11, TxtTenNhom, LabelControl12, TxtNhaSanXuat, LabelControl13, TxtNhacungcap, LabelControl14, TxtTon_T, LabelControl15, txtVndTon_T, LabelControl16, TxtLoNhap})
        GroupControl2.Bounds = New Rectangle(390, 36, 360, 430) : GroupControl2.Text = "Tài khoản, giá bán, quy đổi"
        GroupControl2.Controls.AddRange(New Control() {LabelControl17, TxtTkDoanhThu, LabelControl18, TxtTkGiaVon, LabelControl19, TxtTkChietKhau, LabelControl20, txtTkTraLai, LabelControl21, TxtDgban, LabelControl22, TxtDgban1, LabelControl23, TxtDgban2, LabelControl24, TxtDgban3, LabelControl25, TxtDgban4, LabelControl26, TxtDonVi1, LabelControl27, TxtHsqd1, LabelControl28, TxtDonvi2, LabelControl29, TxtHsqd2, LabelControl30, TxtDonvi3, LabelControl31, TxtHsqd3, LabelControl32, TxtThueSuat, LabelControl33, TxtPtChietKhau, LabelControl34, TxtHanSuDung, LabelControl35, TxtNgaylo})
        LabelControl2.Location = New Point(10, 29) : LabelControl2.Text = "Mã vật tư"
        TxtMadm.Bounds = New Rectangle(120, 26, 120, 20)
        LabelControl3.Location = New Point(10, 55) : LabelControl3.Text = "Tên vật tư"
        TxtTendm.Bounds = New Rectangle(120, 52, 235, 20)
        LabelControl4.Location = New Point(10, 81) : LabelControl4.Text = "Đơn vị tính"
        TxtDonVi.Bounds = New Rectangle(120, 78, 120, 20)
        LabelControl5.Location = New Point(10, 107) : LabelControl5.Text = "Ký hiệu"
        TxtKyHieu.Bounds = New Rectangle(120, 104, 120, 20)
        LabelControl6.Location = New Point(10, 133) : LabelControl6.Text = "Thông tin chi tiết"
        TxtCoThongTinChiTiet.Bounds = New Rectangle(120, 130, 235, 20)
        LabelControl7.Location = New Point(10, 159) : LabelControl7.Text = "Tài khoản"
        TxtTaiKhoan.Bounds = New Rectangle(120, 156, 80, 20)
        LblTentk.Location = New Point(205, 159)
        LabelControl8.Location = New Point(10, 185) : LabelControl8.Text = "Mã vật tư mẹ"
        TxtMadmMe.Bounds = New Rectangle(120, 182, 120, 20)
        LabelControl9.Location = New Point(10, 211) : LabelControl9.Text = "Tên vật tư mẹ"
        TxtTendmMe.Bounds = New Rectangle(120, 208, 235, 20) : TxtTendmMe.ReadOnly = True
        LabelControl10.Location = New Point(10, 237) : LabelControl10.Text = "Mã nhóm"
        TxtMaNhom.Bounds = New Rectangle(120, 234, 120, 20)
        LabelControl11.Location = New Point(10, 263) : LabelControl11.Text = "Tên nhóm"
        TxtTenNhom.Bounds = New Rectangle(120, 260, 235, 20) : TxtTenNhom.ReadOnly = True
        LabelControl12.Location = New Point(10, 289) : LabelControl12.Text = "Nhà sản xuất"
        TxtNhaSanXuat.Bounds = New Rectangle(120, 286, 235, 20)
        LabelControl13.Location = New Point(10, 315) : LabelControl13.Text = "Nhà cung cấp"
        TxtNhacungcap.Bounds = New Rectangle(120, 312, 235, 20)
        LabelControl14.Location = New Point(10, 341) : LabelControl14.Text = "Tồn đầu (lượng)"
        TxtTon_T.Bounds = New Rectangle(120, 338, 120, 20)
        LabelControl15.Location = New Point(10, 367) : LabelControl15.Text = "Tồn đầu (tiền)"
        txtVndTon_T.Bounds = New Rectangle(120, 364, 120, 20)
        LabelControl16.Location = New Point(10, 393) : LabelControl16.Text = "Lô nhập"
        TxtLoNhap.Bounds = New Rectangle(120, 390, 120, 20)
        LabelControl17.Location = New Point(10, 29) : LabelControl17.Text = "TK doanh thu"
        TxtTkDoanhThu.Bounds = New Rectangle(120, 26, 120, 20)
        LabelControl18.Location = New Point(10, 54) : LabelControl18.Text = "TK giá vốn"
        TxtTkGiaVon.Bounds = New Rectangle(120, 51, 120, 20)
        LabelControl19.Location = New Point(10, 79) : LabelControl19.Text = "TK chiết khấu"
        TxtTkChietKhau.Bounds = New Rectangle(120, 76, 120, 20)
        LabelControl20.Location = New Point(10, 104) : LabelControl20.Text = "TK trả lại"
        txtTkTraLai.Bounds = New Rectangle(120, 101, 120, 20)
        LabelControl21.Location = New Point(10, 129) : LabelControl21.Text = "Giá bán"
        TxtDgban.Bounds = New Rectangle(120, 126, 120, 20)
        LabelControl22.Location = New Point(10, 154) : LabelControl22.Text = "Giá bán 1"
        TxtDgban1.Bounds = New Rectangle(120, 151, 120, 20)
        LabelControl23.Location = New Point(10, 179) : LabelControl23.Text = "Giá bán 2"
        TxtDgban2.Bounds = New Rectangle(120, 176, 120, 20)
        LabelControl24.Location = New Point(10, 204) : LabelControl24.Text = "Giá bán 3"
        TxtDgban3.Bounds = New Rectangle(120, 201, 120, 20)
        LabelControl25.Location = New Point(10, 229) : LabelControl25.Text = "Giá bán 4"
        TxtDgban4.Bounds = New Rectangle(120, 226, 120, 20)
        LabelControl26.Location = New Point(10, 254) : LabelControl26.Text = "Đơn vị quy đổi 1"
        TxtDonVi1.Bounds = New Rectangle(120, 251, 70, 20)
        LabelControl27.Location = New Point(200, 254) : LabelControl27.Text = "Hệ số"
        TxtHsqd1.Bounds = New Rectangle(270, 251, 80, 20)
        LabelControl28.Location = New Point(10, 279) : LabelControl28.Text = "Đơn vị quy đổi 2"
        TxtDonvi2.Bounds = New Rectangle(120, 276, 70, 20)
        LabelControl29.Location = New Point(200, 279) : LabelControl29.Text = "Hệ số"
        TxtHsqd2.Bounds = New Rectangle(270, 276, 80, 20)
        LabelControl30.Location = New Point(10, 304) : LabelControl30.Text = "Đơn vị quy đổi 3"
        TxtDonvi3.Bounds = New Rectangle(120, 301, 70, 20)
        LabelControl31.Location = New Point(200, 304) : LabelControl31.Text = "Hệ số"
        TxtHsqd3.Bounds = New Rectangle(270, 301, 80, 20)
        LabelControl32.Location = New Point(10, 329) : LabelControl32.Text = "Thuế suất (%)"
        TxtThueSuat.Bounds = New Rectangle(120, 326, 120, 20)
        LabelControl33.Location = New Point(10, 354) : LabelControl33.Text = "Chiết khấu (%)"
        TxtPtChietKhau.Bounds = New Rectangle(120, 351, 120, 20)
        LabelControl34.Location = New Point(10, 379) : LabelControl34.Text = "Hạn sử dụng"
        TxtHanSuDung.Bounds = New Rectangle(120, 376, 120, 20)
        LabelControl35.Location = New Point(10, 404) : LabelControl35.Text = "Ngày lô"
        TxtNgaylo.Bounds = New Rectangle(120, 401, 120, 20)
        CmdAuto.Bounds = New Rectangle(480, 476, 90, 26) : CmdAuto.Text = "Mã tự động"
        CmdCapNhat.Bounds = New Rectangle(580, 476, 80, 26) : CmdCapNhat.Text = "Cập nhật"
        CmdThoat.Bounds = New Rectangle(670, 476, 80, 26) : CmdThoat.Text = "Thoát"
        ClientSize = New Size(760, 512)
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Text = "Danh mục vật tư hàng hóa"
        Controls.AddRange(New Control() {LabelControl1, GroupControl1, GroupControl2, CmdAuto, CmdCapNhat, CmdThoat})
        Name = "ProductEditForm"
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtTaiKhoan As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents TxtCoThongTinChiTiet As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents TxtKyHieu As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents TxtDonVi As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CmdCapNhat As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CmdAuto As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CmdThoat As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LblTentk As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtMadm As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtTendm As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl35 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl34 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl33 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl32 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl31 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl30 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl29 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl28 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl27 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl26 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl25 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl24 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl23 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl22 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl21 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl20 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl19 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtVndTon_T As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents TxtNhaSanXuat As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents TxtTon_T As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtTkTraLai As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents TxtTkGiaVon As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents TxtTkChietKhau As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents TxtTkDoanhThu As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents TxtDgban As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents TxtDgban1 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents TxtTendmMe As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents TxtDgban2 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents TxtTenNhom As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents TxtDgban3 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents TxtMaNhom As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents TxtDgban4 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents TxtMadmMe As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents TxtHsqd1 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents TxtHsqd2 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents TxtNhacungcap As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents TxtHsqd3 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents TxtThueSuat As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents TxtHanSuDung As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents TxtPtChietKhau As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents TxtDonvi3 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents TxtDonVi1 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents TxtNgaylo As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents TxtDonvi2 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents TxtLoNhap As Infragistics.Win.UltraWinEditors.UltraTextEditor
End Class
