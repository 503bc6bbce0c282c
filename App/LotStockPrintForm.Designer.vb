Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraTab
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public NotInheritable Partial Class LotStockPrintForm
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
        GroupControl2 = New GroupControl()
        _lbl_ngay_in = New LabelControl()
        _txt_ngay_in = New TextEdit()
        _lbl_den_ngay = New LabelControl()
        _txt_den_ngay = New TextEdit()
        _lbl_tu_ngay = New LabelControl()
        lbl_List_Database = New LabelControl()
        _txt_thang = New ComboBoxEdit()
        _txt_tu_ngay = New TextEdit()
        LabelControl1 = New LabelControl()
        GroupControl5 = New GroupControl()
        OptMau_In = New RadioGroup()
        Cmd_Thoat = New SimpleButton()
        Cmd_In = New SimpleButton()
        Prg = New ProgressBarControl()
        _lbl_Matk = New LabelControl()
        _txt_Matk = New GridLookUpEdit()
        txt_Matk_View = New GridView()
        _lbl_Madtpn = New LabelControl()
        _txt_Madm = New GridLookUpEdit()
        _txt_Madm_View = New GridView()
        GroupControl7 = New GroupControl()
        OptInHangLoat = New RadioGroup()
        XtraTabControl1 = New XtraTabControl()
        XtraTabPage1 = New XtraTabPage()
        Cmd_XemTongHop = New SimpleButton()
        XtraTabPage2 = New XtraTabPage()
        Grid_Ktdmlo_TongHop = New GridControl()
        Grid_Ktdmlo_TongHop_View = New GridView()
        XtraTabPage3 = New XtraTabPage()
        Grid_ktdmlo_ChiTiet = New GridControl()
        Grid_Ktdmlo_ChiTiet_View = New GridView()
        _lbl_lo = New LabelControl()
        txt_lo = New GridLookUpEdit()
        _txt_Malo_View = New GridView()
        _lbl_Makho = New LabelControl()
        _txt_Makho = New GridLookUpEdit()
        _txt_Makho_View = New GridView()
        CmdListHH = New SimpleButton()
        CmdListLo = New SimpleButton()
        CmdListKho = New SimpleButton()
        _txt_LoaiTien = New ComboBoxEdit()
        _lbl_LoaiTien = New LabelControl()
        CheckAllLo = New CheckEdit()
        CheckAllMadm = New CheckEdit()
        CheckAllMaKho = New CheckEdit()
        _lbl_DonviF12 = New LabelControl()
        txt_TentkF12 = New LabelControl()
        _txt_MatkF12 = New LabelControl()
        _lbl_TentkF12 = New LabelControl()
        lbl_MatkF12 = New LabelControl()
        _txt_HansudungF12 = New TextEdit()
        _lbl_HansudungF12 = New LabelControl()
        _txt_Ngaylof12 = New LabelControl()
        _txt_SoloF12 = New LabelControl()
        lbl_Ngaylof12 = New LabelControl()
        _lbl_SoloF12 = New LabelControl()
        _txt_TenkhoF12 = New LabelControl()
        _txt_MakhoF12 = New LabelControl()
        _lbl_TenkhoF12 = New LabelControl()
        _lbl_MakhoF12 = New LabelControl()
        _lbl_VndTon_CkF12 = New LabelControl()
        _txt_VndTon_CkF12 = New TextEdit()
        _lbl_Ton_CkF12 = New LabelControl()
        _txt_Ton_CkF12 = New TextEdit()
        _txt_DonviF12 = New LabelControl()
        _txt_TendmF12 = New LabelControl()
        txt_MadmF12 = New LabelControl()
        _lbl_TendmF12 = New LabelControl()
        _lbl_MadmF12 = New LabelControl()
        _lbl_VndXuat_tF12 = New LabelControl()
        _txt_VndXuat_tF12 = New TextEdit()
        _lbl_Xuat_TF12 = New LabelControl()
        _txt_Xuat_TF12 = New TextEdit()
        _lbl_VndNhap_tF12 = New LabelControl()
        _txt_VndNhap_tF12 = New TextEdit()
        _lbl_Nhap_tF12 = New LabelControl()
        Txt_Nhap_tF12 = New TextEdit()
        _lbl_VndTon_tF12 = New LabelControl()
        _txt_VndTon_tF12 = New TextEdit()
        _lbl_Ton_tF12 = New LabelControl()
        _txt_Ton_tF12 = New TextEdit()
        CmdAnTTchung = New SimpleButton()
        GroupTTchung = New GroupControl()
        GroupControl1 = New GroupControl()
        GroupControl3 = New GroupControl()
        _chb_NoInMaKoPs = New CheckEdit()
        chb_CoInHanDung = New CheckEdit()
        _chb_ExToExcel = New CheckEdit()
        _chb_ChiInSoLuong = New CheckEdit()
        _txt_dsMadmIn = New TextEdit()
        CheckEdit1 = New CheckEdit()
        LabelControl2 = New LabelControl()
        Chb_ThayDiengiaiBTenkh = New CheckEdit()
        Chb_KoNgatTrangKhiInNhieu = New CheckEdit()
        Chb_AllMadmTo1Sheet = New CheckEdit()
        Chb_CoXuLyDgLo = New CheckEdit()
        SuspendLayout()
        LabelControl1.Location = New Point(12, 10)
        LabelControl1.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        LabelControl1.Text = "SỔ CHI TIẾT LÔ HÀNG"
        XtraTabControl1.Bounds = New Rectangle(12, 36, 616, 444)
        XtraTabPage1.Bounds = New Rectangle(0, 0, 610, 418)
        XtraTabPage1.Text = "Điều kiện"
        GroupControl2.Bounds = New Rectangle(6, 6, 596, 84)
        GroupControl2.Text = "Thời gian"
        lbl_List_Database.Location = New Point(10, 28)
        lbl_List_Database.Text = "Tháng"
        _txt_thang.Bounds = New Rectangle(70, 25, 60, 20)
        _txt_thang.Properties.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12"})
        _lbl_tu_ngay.Location = New Point(145, 28)
        _lbl_tu_ngay.Text = "Từ ngày"
        _txt_tu_ngay.Bounds = New Rectangle(200, 25, 90, 20)
        _lbl_den_ngay.Location = New Point(305, 28)
        _lbl_den_ngay.Text = "Đến ngày"
        _txt_den_ngay.Bounds = New Rectangle(365, 25, 90, 20)
        _lbl_ngay_in.Location = New Point(10, 56)
        _lbl_ngay_in.Text = "Ngày in"
        _txt_ngay_in.Bounds = New Rectangle(70, 53, 90, 20)
        _lbl_Matk.Location = New Point(16, 102)
        _lbl_Matk.Text = "Tài khoản"
        _txt_Matk.Bounds = New Rectangle(110, 99, 150, 20)
        _txt_Matk.Properties.View = txt_Matk_View
        _lbl_LoaiTien.Location = New Point(290, 102)
        _lbl_LoaiTien.Text = "Loại tiền"
        _txt_LoaiTien.Bounds = New Rectangle(360, 99, 120, 20)
        _txt_LoaiTien.Properties.Items.AddRange(New Object() {"VNĐ", "Ngoại tệ"})
        _lbl_Madtpn.Location = New Point(16, 128)
        _lbl_Madtpn.Text = "Vật tư"
        _txt_Madm.Bounds = New Rectangle(110, 125, 150, 20)
        _txt_Madm.Properties.View = _txt_Madm_View
        CmdListHH.Bounds = New Rectangle(266, 123, 80, 24)
        CmdListHH.Text = "DS vật tư"
        CheckAllMadm.Bounds = New Rectangle(356, 126, 160, 20)
        CheckAllMadm.Text = "Tất cả vật tư"
        _lbl_lo.Location = New Point(16, 154)
        _lbl_lo.Text = "Số lô"
        txt_lo.Bounds = New Rectangle(110, 151, 150, 20)
        txt_lo.Properties.View = _txt_Malo_View
        CmdListLo.Bounds = New Rectangle(266, 149, 80, 24)
        CmdListLo.Text = "DS lô"
        CheckAllLo.Bounds = New Rectangle(356, 152, 160, 20)
        CheckAllLo.Text = "Tất cả lô"
        _lbl_Makho.Location = New Point(16, 180)
        _lbl_Makho.Text = "Kho"
        _txt_Makho.Bounds = New Rectangle(110, 177, 150, 20)
        _txt_Makho.Properties.View = _txt_Makho_View
        CmdListKho.Bounds = New Rectangle(266, 175, 80, 24)
        CmdListKho.Text = "DS kho"
        CheckAllMaKho.Bounds = New Rectangle(356, 178, 160, 20)
        CheckAllMaKho.Text = "Tất cả kho"
        LabelControl2.Location = New Point(16, 206)
        LabelControl2.Text = "Vật tư in"
        _txt_dsMadmIn.Bounds = New Rectangle(110, 203, 406, 20)
        GroupControl5.Bounds = New Rectangle(6, 232, 290, 60)
        GroupControl5.Text = "Mẫu in"
        OptMau_In.Bounds = New Rectangle(8, 24, 274, 28)
        OptMau_In.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "Số lượng và giá trị"), New RadioGroupItem(1, "Số lượng")})
        GroupControl7.Bounds = New Rectangle(306, 232, 296, 60)
        GroupControl7.Text = "In"
        OptInHangLoat.Bounds = New Rectangle(8, 24, 280, 28)
        OptInHangLoat.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "Từng lô"), New RadioGroupItem(1, "Hàng loạt")})
        GroupControl1.Bounds = New Rectangle(6, 298, 290, 112)
        GroupControl1.Text = "Tùy chọn"
        _chb_NoInMaKoPs.Bounds = New Rectangle(8, 22, 274, 20)
        _chb_NoInMaKoPs.Text = "Không in lô không phát sinh"
        chb_CoInHanDung.Bounds = New Rectangle(8, 44, 274, 20)
        chb_CoInHanDung.Text = "In hạn dùng"
        _chb_ExToExcel.Bounds = New Rectangle(8, 66, 274, 20)
        _chb_ExToExcel.Text = "Xuất ra Excel"
        _chb_ChiInSoLuong.Bounds = New Rectangle(8, 88, 130, 20)
        _chb_ChiInSoLuong.Text = "Chỉ in số lượng"
        CheckEdit1.Bounds = New Rectangle(150, 88, 130, 20)
        CheckEdit1.Text = "In ngày lô"
        GroupControl3.Bounds = New Rectangle(306, 298, 296, 112)
        GroupControl3.Text = "Khác"
        Chb_ThayDiengiaiBTenkh.Bounds = New Rectangle(8, 22, 280, 20)
        Chb_ThayDiengiaiBTenkh.Text = "Thay diễn giải bằng tên khách"
        Chb_KoNgatTrangKhiInNhieu.Bounds = New Rectangle(8, 44, 280, 20)
        Chb_KoNgatTrangKhiInNhieu.Text = "Không ngắt trang khi in nhiều"
        Chb_AllMadmTo1Sheet.Bounds = New Rectangle(8, 66, 280, 20)
        Chb_AllMadmTo1Sheet.Text = "Mọi vật tư vào một sheet"
        Chb_CoXuLyDgLo.Bounds = New Rectangle(8, 88, 280, 20)
        Chb_CoXuLyDgLo.Text = "Xử lý đơn giá lô"
        XtraTabPage2.Bounds = New Rectangle(0, 0, 610, 418)
        XtraTabPage2.Text = "Tổng hợp"
        Cmd_XemTongHop.Bounds = New Rectangle(6, 6, 100, 26)
        Cmd_XemTongHop.Text = "Xem tổng hợp"
        Grid_Ktdmlo_TongHop.Bounds = New Rectangle(6, 38, 596, 372)
        Grid_Ktdmlo_TongHop.MainView = Grid_Ktdmlo_TongHop_View
        XtraTabPage3.Bounds = New Rectangle(0, 0, 610, 418)
        XtraTabPage3.Text = "Chi tiết"
        CmdAnTTchung.Bounds = New Rectangle(6, 6, 100, 26)
        CmdAnTTchung.Text = "Thông tin chung"
        Grid_ktdmlo_ChiTiet.Bounds = New Rectangle(6, 38, 596, 224)
        Grid_ktdmlo_ChiTiet.MainView = Grid_Ktdmlo_ChiTiet_View
        GroupTTchung.Bounds = New Rectangle(6, 266, 596, 150)
        GroupTTchung.Text = "Thông tin chung (F12)"
        _lbl_MadmF12.Location = New Point(8, 24)
        _lbl_MadmF12.Text = "Vật tư"
        txt_MadmF12.Location = New Point(70, 24)
        _lbl_TendmF12.Location = New Point(150, 24)
        _lbl_TendmF12.Text = "Tên"
        _txt_TendmF12.Location = New Point(190, 24)
        _lbl_DonviF12.Location = New Point(420, 24)
        _lbl_DonviF12.Text = "ĐVT"
        _txt_DonviF12.Location = New Point(460, 24)
        lbl_MatkF12.Location = New Point(8, 44)
        lbl_MatkF12.Text = "TK"
        _txt_MatkF12.Location = New Point(70, 44)
        _lbl_TentkF12.Location = New Point(150, 44)
        _lbl_TentkF12.Text = "Tên TK"
        txt_TentkF12.Location = New Point(190, 44)
        _lbl_MakhoF12.Location = New Point(8, 64)
        _lbl_MakhoF12.Text = "Kho"
        _txt_MakhoF12.Location = New Point(70, 64)
        _lbl_TenkhoF12.Location = New Point(150, 64)
        _lbl_TenkhoF12.Text = "Tên kho"
        _txt_TenkhoF12.Location = New Point(190, 64)
        _lbl_SoloF12.Location = New Point(8, 84)
        _lbl_SoloF12.Text = "Số lô"
        _txt_SoloF12.Location = New Point(70, 84)
        lbl_Ngaylof12.Location = New Point(150, 84)
        lbl_Ngaylof12.Text = "Ngày lô"
        _txt_Ngaylof12.Location = New Point(200, 84)
        _lbl_HansudungF12.Location = New Point(300, 84)
        _lbl_HansudungF12.Text = "Hạn dùng"
        _txt_HansudungF12.Bounds = New Rectangle(360, 81, 90, 20)
        _lbl_Ton_tF12.Location = New Point(8, 108)
        _lbl_Ton_tF12.Text = "Tồn đầu"
        _txt_Ton_tF12.Bounds = New Rectangle(70, 105, 60, 20)
        _lbl_VndTon_tF12.Location = New Point(140, 108)
        _lbl_VndTon_tF12.Text = "Tiền"
        _txt_VndTon_tF12.Bounds = New Rectangle(175, 105, 90, 20)
        _lbl_Nhap_tF12.Location = New Point(280, 108)
        _lbl_Nhap_tF12.Text = "Nhập"
        Txt_Nhap_tF12.Bounds = New Rectangle(330, 105, 60, 20)
        _lbl_VndNhap_tF12.Location = New Point(400, 108)
        _lbl_VndNhap_tF12.Text = "Tiền"
        _txt_VndNhap_tF12.Bounds = New Rectangle(435, 105, 90, 20)
        _lbl_Xuat_TF12.Location = New Point(8, 130)
        _lbl_Xuat_TF12.Text = "Xuất"
        _txt_Xuat_TF12.Bounds = New Rectangle(70, 127, 60, 20)
        _lbl_VndXuat_tF12.Location = New Point(140, 130)
        _lbl_VndXuat_tF12.Text = "Tiền"
        _txt_VndXuat_tF12.Bounds = New Rectangle(175, 127, 90, 20)
        _lbl_Ton_CkF12.Location = New Point(280, 130)
        _lbl_Ton_CkF12.Text = "Tồn cuối"
        _txt_Ton_CkF12.Bounds = New Rectangle(330, 127, 60, 20)
        _lbl_VndTon_CkF12.Location = New Point(400, 130)
        _lbl_VndTon_CkF12.Text = "Tiền"
        _txt_VndTon_CkF12.Bounds = New Rectangle(435, 127, 90, 20)
        Prg.Bounds = New Rectangle(12, 488, 616, 14)
        Cmd_In.Bounds = New Rectangle(458, 514, 80, 26)
        Cmd_In.Text = "In"
        Cmd_Thoat.Bounds = New Rectangle(548, 514, 80, 26)
        Cmd_Thoat.Text = "Thoát"
        XtraTabControl1.Controls.AddRange(New Control() {XtraTabPage1, XtraTabPage2, XtraTabPage3})
        XtraTabPage1.Controls.AddRange(New Control() {GroupControl2, _lbl_Matk, _txt_Matk, _lbl_LoaiTien, _txt_LoaiTien, _lbl_Madtpn, _txt_Madm, CmdListHH, CheckAllMadm, _lbl_lo, txt_lo, CmdListLo, CheckAllLo, _lbl_Makho, _txt_Makho, CmdListKho, CheckAllMaKho, LabelControl2, _txt_dsMadmIn, GroupControl5, GroupControl7, GroupControl1, GroupControl3})
        GroupControl2.Controls.AddRange(New Control() {lbl_List_Database, _txt_thang, _lbl_tu_ngay, _txt_tu_ngay, _lbl_den_ngay, _txt_den_ngay, _lbl_ngay_in, _txt_ngay_in})
        GroupControl5.Controls.AddRange(New Control() {OptMau_In})
        GroupControl7.Controls.AddRange(New Control() {OptInHangLoat})
        GroupControl1.Controls.AddRange(New Control() {_chb_NoInMaKoPs, chb_CoInHanDung, _chb_ExToExcel, _chb_ChiInSoLuong, CheckEdit1})
        GroupControl3.Controls.AddRange(New Control() {Chb_ThayDiengiaiBTenkh, Chb_KoNgatTrangKhiInNhieu, Chb_AllMadmTo1Sheet, Chb_CoXuLyDgLo})
        XtraTabPage2.Controls.AddRange(New Control() {Cmd_XemTongHop, Grid_Ktdmlo_TongHop})
        XtraTabPage3.Controls.AddRange(New Control() {CmdAnTTchung, Grid_ktdmlo_ChiTiet, GroupTTchung})
        GroupTTchung.Controls.AddRange(New Control() {_lbl_MadmF12, txt_MadmF12, _lbl_TendmF12, _txt_TendmF12, _lbl_DonviF12, _txt_DonviF12, lbl_MatkF12, _txt_MatkF12, _lbl_TentkF12, txt_TentkF12, _lbl_MakhoF12, _txt_MakhoF12, _lbl_TenkhoF12, _txt_TenkhoF12, _lbl_SoloF12, _txt_SoloF12, lbl_Ngaylof12, _txt_Ngaylof12, _lbl_HansudungF12, _txt_HansudungF12, _lbl_Ton_tF12, _txt_Ton_tF12, _lbl_VndTon_tF12, _txt_VndTon_tF12, _lbl_Nhap_tF12, Txt_Nhap_tF12, _lbl_VndNhap_tF12, _txt_VndNhap_tF12, _lbl_Xuat_TF12, _txt_Xuat_TF12, _lbl_VndXuat_tF12, _txt_VndXuat_tF12, _lbl_Ton_CkF12, _txt_Ton_CkF12, _lbl_VndTon_CkF12, _txt_VndTon_CkF12})
        ClientSize = New Size(640, 560)
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Text = "Sổ chi tiết lô hàng"
        Controls.AddRange(New Control() {LabelControl1, XtraTabControl1, Prg, Cmd_In, Cmd_Thoat})
        Name = "LotStockPrintForm"
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _lbl_ngay_in As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _txt_ngay_in As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _lbl_den_ngay As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _txt_den_ngay As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _lbl_tu_ngay As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbl_List_Database As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _txt_thang As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents _txt_tu_ngay As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl5 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents OptMau_In As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents Cmd_Thoat As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Cmd_In As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Prg As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents _lbl_Matk As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _txt_Matk As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents txt_Matk_View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents _lbl_Madtpn As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _txt_Madm As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents _txt_Madm_View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GroupControl7 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents OptInHangLoat As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents Cmd_XemTongHop As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents XtraTabPage2 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents Grid_Ktdmlo_TongHop As DevExpress.XtraGrid.GridControl
    Friend WithEvents Grid_Ktdmlo_TongHop_View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents XtraTabPage3 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents Grid_ktdmlo_ChiTiet As DevExpress.XtraGrid.GridControl
    Friend WithEvents Grid_Ktdmlo_ChiTiet_View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents _lbl_lo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt_lo As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents _txt_Malo_View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents _lbl_Makho As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _txt_Makho As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents _txt_Makho_View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents CmdListHH As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CmdListLo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CmdListKho As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _txt_LoaiTien As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents _lbl_LoaiTien As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CheckAllLo As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckAllMadm As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckAllMaKho As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _lbl_DonviF12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt_TentkF12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _txt_MatkF12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lbl_TentkF12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbl_MatkF12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _txt_HansudungF12 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _lbl_HansudungF12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _txt_Ngaylof12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _txt_SoloF12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbl_Ngaylof12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lbl_SoloF12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _txt_TenkhoF12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _txt_MakhoF12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lbl_TenkhoF12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lbl_MakhoF12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lbl_VndTon_CkF12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _txt_VndTon_CkF12 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _lbl_Ton_CkF12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _txt_Ton_CkF12 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _txt_DonviF12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _txt_TendmF12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt_MadmF12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lbl_TendmF12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lbl_MadmF12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lbl_VndXuat_tF12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _txt_VndXuat_tF12 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _lbl_Xuat_TF12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _txt_Xuat_TF12 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _lbl_VndNhap_tF12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _txt_VndNhap_tF12 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _lbl_Nhap_tF12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Txt_Nhap_tF12 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _lbl_VndTon_tF12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _txt_VndTon_tF12 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _lbl_Ton_tF12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _txt_Ton_tF12 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CmdAnTTchung As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GroupTTchung As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupControl3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _chb_NoInMaKoPs As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chb_CoInHanDung As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _chb_ExToExcel As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _chb_ChiInSoLuong As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _txt_dsMadmIn As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CheckEdit1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Chb_ThayDiengiaiBTenkh As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Chb_KoNgatTrangKhiInNhieu As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Chb_AllMadmTo1Sheet As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Chb_CoXuLyDgLo As DevExpress.XtraEditors.CheckEdit
End Class
