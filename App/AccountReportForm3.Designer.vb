Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AccountReportForm3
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
        LabelControl1 = New LabelControl()
        GroupControl2 = New GroupControl()
        lbl_List_Database = New LabelControl()
        txt_thang = New ComboBoxEdit()
        lbl_NgayCT = New LabelControl()
        txt_tu_ngay = New TextEdit()
        LabelControl8 = New LabelControl()
        txt_den_ngay = New TextEdit()
        LabelControl2 = New LabelControl()
        txt_ngay_in = New TextEdit()
        lbl_Matk = New LabelControl()
        txt_Matk = New GridLookUpEdit()
        txt_Matk_View = New GridView()
        lbl_Madtpn = New LabelControl()
        txt_MaNhom = New GridLookUpEdit()
        txt_MaNhom_View = New GridView()
        LabelControl24 = New LabelControl()
        txt_Madm = New GridLookUpEdit()
        txt_Madm_View = New GridView()
        LabelControl3 = New LabelControl()
        txt_Madtpn = New GridLookUpEdit()
        txt_Madtpn_View = New GridView()
        LabelControl15 = New LabelControl()
        txt_loai_tien = New ComboBoxEdit()
        LabelControl16 = New LabelControl()
        txt_Model = New ComboBoxEdit()
        lbl_dstk_in = New LabelControl()
        txt_dsTaiKhoan_In = New TextEdit()
        Cmd_Chon_tk_In = New SimpleButton()
        Cmd_List_TK = New SimpleButton()
        Opt_Intheo_dstk = New CheckEdit()
        Opt_IntatCatkHH = New CheckEdit()
        Grp_ChonCatKyTu = New GroupControl()
        LabelControl6 = New LabelControl()
        TxtTuSoKyTu = New TextEdit()
        LabelControl4 = New LabelControl()
        TxtDenSoKyTu = New TextEdit()
        LabelControl7 = New LabelControl()
        TxtNhomMa = New TextEdit()
        LabelControl9 = New LabelControl()
        txt_KyHieu = New TextEdit()
        GroupControl8 = New GroupControl()
        Opt_InSoLuong = New CheckEdit()
        Opt_InChuyenKho = New CheckEdit()
        Opt_ToTal_Matk = New CheckEdit()
        Opt_ToTal_Nhom = New CheckEdit()
        Opt_ToTal_MadmMe = New CheckEdit()
        GroupControl5 = New GroupControl()
        Opt_Mau_In = New RadioGroup()
        GroupControl1 = New GroupControl()
        Opt_InExcelReport = New RadioGroup()
        Opt_TinhLaiGiaTri = New CheckEdit()
        Prg = New ProgressBarControl()
        Cmd_In = New SimpleButton()
        Cmd_Thoat = New SimpleButton()
        SuspendLayout()
        '
        'LabelControl1
        '
        LabelControl1.Location = New Point(12, 10)
        LabelControl1.Text = "BẢNG TỔNG HỢP NHẬP XUẤT TỒN"
        LabelControl1.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        '
        'GroupControl2
        '
        GroupControl2.Bounds = New Rectangle(12, 36, 536, 84)
        GroupControl2.Text = "Thời gian"
        GroupControl2.Controls.AddRange(New Control() {lbl_List_Database, txt_thang, lbl_NgayCT, txt_tu_ngay, LabelControl8, txt_den_ngay, LabelControl2, txt_ngay_in})
        '
        'lbl_List_Database
        '
        lbl_List_Database.Location = New Point(10, 28)
        lbl_List_Database.Text = "Tháng"
        '
        'txt_thang
        '
        txt_thang.Bounds = New Rectangle(70, 25, 60, 20)
        txt_thang.Properties.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12"})
        '
        'lbl_NgayCT
        '
        lbl_NgayCT.Location = New Point(145, 28)
        lbl_NgayCT.Text = "Từ ngày"
        '
        'txt_tu_ngay
        '
        txt_tu_ngay.Bounds = New Rectangle(200, 25, 90, 20)
        '
        'LabelControl8
        '
        LabelControl8.Location = New Point(305, 28)
        LabelControl8.Text = "Đến ngày"
        '
        'txt_den_ngay
        '
        txt_den_ngay.Bounds = New Rectangle(365, 25, 90, 20)
        '
        'LabelControl2
        '
        LabelControl2.Location = New Point(10, 56)
        LabelControl2.Text = "Ngày in"
        '
        'txt_ngay_in
        '
        txt_ngay_in.Bounds = New Rectangle(70, 53, 90, 20)
        '
        'lbl_Matk
        '
        lbl_Matk.Location = New Point(22, 132)
        lbl_Matk.Text = "Tài khoản"
        '
        'txt_Matk
        '
        txt_Matk.Bounds = New Rectangle(110, 129, 150, 20)
        '
        'txt_Matk_View
        '
        txt_Matk.Properties.View = txt_Matk_View
        '
        'lbl_Madtpn
        '
        lbl_Madtpn.Location = New Point(290, 132)
        lbl_Madtpn.Text = "Kho"
        '
        'txt_MaNhom
        '
        txt_MaNhom.Bounds = New Rectangle(390, 129, 158, 20)
        '
        'txt_MaNhom_View
        '
        txt_MaNhom.Properties.View = txt_MaNhom_View
        '
        'LabelControl24
        '
        LabelControl24.Location = New Point(22, 158)
        LabelControl24.Text = "Vật tư"
        '
        'txt_Madm
        '
        txt_Madm.Bounds = New Rectangle(110, 155, 150, 20)
        '
        'txt_Madm_View
        '
        txt_Madm.Properties.View = txt_Madm_View
        '
        'LabelControl3
        '
        LabelControl3.Location = New Point(290, 158)
        LabelControl3.Text = "Đối tượng"
        '
        'txt_Madtpn
        '
        txt_Madtpn.Bounds = New Rectangle(390, 155, 158, 20)
        '
        'txt_Madtpn_View
        '
        txt_Madtpn.Properties.View = txt_Madtpn_View
        '
        'LabelControl15
        '
        LabelControl15.Location = New Point(22, 184)
        LabelControl15.Text = "Loại tiền"
        '
        'txt_loai_tien
        '
        txt_loai_tien.Bounds = New Rectangle(110, 181, 80, 20)
        txt_loai_tien.Properties.Items.AddRange(New Object() {"VNĐ", "USD"})
        '
        'LabelControl16
        '
        LabelControl16.Location = New Point(290, 184)
        LabelControl16.Text = "Mẫu"
        '
        'txt_Model
        '
        txt_Model.Bounds = New Rectangle(390, 181, 158, 20)
        txt_Model.Properties.Items.AddRange(New Object() {"Mẫu 01", "Mẫu 02"})
        '
        'lbl_dstk_in
        '
        lbl_dstk_in.Location = New Point(22, 210)
        lbl_dstk_in.Text = "Tài khoản in"
        '
        'txt_dsTaiKhoan_In
        '
        txt_dsTaiKhoan_In.Bounds = New Rectangle(110, 207, 280, 20)
        '
        'Cmd_Chon_tk_In
        '
        Cmd_Chon_tk_In.Bounds = New Rectangle(398, 205, 70, 24)
        Cmd_Chon_tk_In.Text = "Chọn"
        '
        'Cmd_List_TK
        '
        Cmd_List_TK.Bounds = New Rectangle(476, 205, 72, 24)
        Cmd_List_TK.Text = "Tất cả"
        '
        'Opt_Intheo_dstk
        '
        Opt_Intheo_dstk.Bounds = New Rectangle(22, 232, 250, 20)
        Opt_Intheo_dstk.Text = "In theo danh sách tài khoản"
        '
        'Opt_IntatCatkHH
        '
        Opt_IntatCatkHH.Bounds = New Rectangle(290, 232, 250, 20)
        Opt_IntatCatkHH.Text = "In tất cả tài khoản hàng hoá"
        '
        'Grp_ChonCatKyTu
        '
        Grp_ChonCatKyTu.Bounds = New Rectangle(12, 258, 268, 84)
        Grp_ChonCatKyTu.Text = "Cắt ký tự mã"
        Grp_ChonCatKyTu.Controls.AddRange(New Control() {LabelControl6, TxtTuSoKyTu, LabelControl4, TxtDenSoKyTu, LabelControl7, TxtNhomMa, LabelControl9, txt_KyHieu})
        '
        'LabelControl6
        '
        LabelControl6.Location = New Point(10, 28)
        LabelControl6.Text = "Từ ký tự"
        '
        'TxtTuSoKyTu
        '
        TxtTuSoKyTu.Bounds = New Rectangle(75, 25, 45, 20)
        '
        'LabelControl4
        '
        LabelControl4.Location = New Point(135, 28)
        LabelControl4.Text = "Đến ký tự"
        '
        'TxtDenSoKyTu
        '
        TxtDenSoKyTu.Bounds = New Rectangle(205, 25, 45, 20)
        '
        'LabelControl7
        '
        LabelControl7.Location = New Point(10, 56)
        LabelControl7.Text = "Nhóm mã"
        '
        'TxtNhomMa
        '
        TxtNhomMa.Bounds = New Rectangle(75, 53, 45, 20)
        '
        'LabelControl9
        '
        LabelControl9.Location = New Point(135, 56)
        LabelControl9.Text = "Ký hiệu"
        '
        'txt_KyHieu
        '
        txt_KyHieu.Bounds = New Rectangle(205, 53, 45, 20)
        '
        'GroupControl8
        '
        GroupControl8.Bounds = New Rectangle(286, 258, 262, 136)
        GroupControl8.Text = "Tuỳ chọn in"
        GroupControl8.Controls.AddRange(New Control() {Opt_InSoLuong, Opt_InChuyenKho, Opt_ToTal_Matk, Opt_ToTal_Nhom, Opt_ToTal_MadmMe})
        '
        'Opt_InSoLuong
        '
        Opt_InSoLuong.Bounds = New Rectangle(10, 22, 240, 20)
        Opt_InSoLuong.Text = "In số lượng"
        '
        'Opt_InChuyenKho
        '
        Opt_InChuyenKho.Bounds = New Rectangle(10, 44, 240, 20)
        Opt_InChuyenKho.Text = "In chuyển kho nội bộ"
        '
        'Opt_ToTal_Matk
        '
        Opt_ToTal_Matk.Bounds = New Rectangle(10, 66, 240, 20)
        Opt_ToTal_Matk.Text = "Cộng theo tài khoản"
        '
        'Opt_ToTal_Nhom
        '
        Opt_ToTal_Nhom.Bounds = New Rectangle(10, 88, 240, 20)
        Opt_ToTal_Nhom.Text = "Cộng theo nhóm"
        '
        'Opt_ToTal_MadmMe
        '
        Opt_ToTal_MadmMe.Bounds = New Rectangle(10, 110, 240, 20)
        Opt_ToTal_MadmMe.Text = "Cộng theo mã mẹ"
        '
        'GroupControl5
        '
        GroupControl5.Bounds = New Rectangle(12, 346, 130, 70)
        GroupControl5.Text = "Mẫu in"
        GroupControl5.Controls.AddRange(New Control() {Opt_Mau_In})
        '
        'Opt_Mau_In
        '
        Opt_Mau_In.Bounds = New Rectangle(8, 22, 114, 42)
        Opt_Mau_In.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "Tổng hợp"), New RadioGroupItem(1, "Chi tiết")})
        '
        'GroupControl1
        '
        GroupControl1.Bounds = New Rectangle(150, 346, 130, 70)
        GroupControl1.Text = "Kết xuất"
        GroupControl1.Controls.AddRange(New Control() {Opt_InExcelReport})
        '
        'Opt_InExcelReport
        '
        Opt_InExcelReport.Bounds = New Rectangle(8, 22, 114, 42)
        Opt_InExcelReport.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "Báo cáo"), New RadioGroupItem(1, "Excel")})
        '
        'Opt_TinhLaiGiaTri
        '
        Opt_TinhLaiGiaTri.Bounds = New Rectangle(290, 400, 250, 20)
        Opt_TinhLaiGiaTri.Text = "Tính lại giá trị xuất"
        '
        'Prg
        '
        Prg.Bounds = New Rectangle(12, 426, 536, 14)
        '
        'Cmd_In
        '
        Cmd_In.Bounds = New Rectangle(378, 450, 80, 26)
        Cmd_In.Text = "In"
        '
        'Cmd_Thoat
        '
        Cmd_Thoat.Bounds = New Rectangle(468, 450, 80, 26)
        Cmd_Thoat.Text = "Thoát"
        '
        'AccountReportForm3
        '
        ClientSize = New Size(560, 488)
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Text = "Tổng hợp nhập xuất tồn"
        Controls.AddRange(New Control() {LabelControl1, GroupControl2, lbl_Matk, txt_Matk, lbl_Madtpn, txt_MaNhom, LabelControl24, txt_Madm, LabelControl3, txt_Madtpn, LabelControl15, txt_loai_tien, LabelControl16, txt_Model, lbl_dstk_in, txt_dsTaiKhoan_In, Cmd_Chon_tk_In, Cmd_List_TK, Opt_Intheo_dstk, Opt_IntatCatkHH, Grp_ChonCatKyTu, GroupControl8, GroupControl5, GroupControl1, Opt_TinhLaiGiaTri, Prg, Cmd_In, Cmd_Thoat})
        Name = "AccountReportForm3"
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents GroupControl5 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Opt_Mau_In As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl24 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt_Madm As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents txt_Madm_View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents Opt_Intheo_dstk As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Cmd_List_TK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbl_Matk As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt_Matk As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents txt_Matk_View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents lbl_Madtpn As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt_MaNhom As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents txt_MaNhom_View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents Cmd_Thoat As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Cmd_In As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Opt_IntatCatkHH As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lbl_dstk_in As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Cmd_Chon_tk_In As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt_dsTaiKhoan_In As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txt_ngay_in As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lbl_NgayCT As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt_den_ngay As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbl_List_Database As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt_thang As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents txt_tu_ngay As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txt_loai_tien As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents txt_Model As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents Grp_ChonCatKyTu As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtDenSoKyTu As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtTuSoKyTu As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtNhomMa As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt_KyHieu As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GroupControl8 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Opt_InChuyenKho As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Opt_ToTal_Nhom As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Opt_ToTal_MadmMe As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Opt_ToTal_Matk As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Opt_InSoLuong As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Prg As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Opt_InExcelReport As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt_Madtpn As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents txt_Madtpn_View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents Opt_TinhLaiGiaTri As DevExpress.XtraEditors.CheckEdit
End Class
