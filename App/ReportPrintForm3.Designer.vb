Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraTab
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial NotInheritable Class ReportPrintForm3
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
        LabelControl1 = New LabelControl() : XtraTabControl1 = New XtraTabControl() : XtraTabPage1 = New XtraTabPage() : XtraTabPage2 = New XtraTabPage() : XtraTabPage3 = New XtraTabPage()
        GroupBox1 = New GroupBox() : LabelControl3 = New LabelControl() : txt_thang = New ComboBoxEdit() : LblNgayCt = New LabelControl() : TxtTuNgay = New TextEdit() : LabelControl8 = New LabelControl()
        txt_den_ngay = New TextEdit() : LabelControl2 = New LabelControl() : TxtNgayIn = New TextEdit() : LblMatk = New LabelControl() : TxtMatk = New GridLookUpEdit() : TxtMatkView = New GridView()
        LblMadtpn = New LabelControl() : TxtMadtpn = New GridLookUpEdit() : txt_Madtpn_View = New GridView() : LblListDatabase = New LabelControl() : TxtDsDtpnIn = New TextEdit() : CmdChonDsDtpn = New SimpleButton()
        GroupControl1 = New GroupControl() : OptLoaiTien = New RadioGroup() : GroupControl4 = New GroupControl() : OptNgonNgu = New RadioGroup() : GroupControl5 = New GroupControl() : OptMau_In = New RadioGroup()
        GroupControl7 = New GroupControl() : OptInNhieu = New RadioGroup() : GroupControl8 = New GroupControl() : OptChonBtGopBravalia = New RadioGroup() : TxtBtGopBravalia = New TextEdit() : CmdChonBtGop = New SimpleButton()
        GroupControl3 = New GroupControl() : OptSubtotalSoct = New CheckEdit() : Opt_In_DTPNCO = New CheckEdit() : OptThayDiengiaiByTendm = New CheckEdit() : OptGopTuTkcon = New CheckEdit()
        OptInSoXe = New CheckEdit() : OptInCotModel = New CheckEdit() : OptInCotSoLuongQuidoi = New CheckEdit() : OptChiInDtCoPs = New CheckEdit() : OptExportToExcel = New CheckEdit()
        CmdXemTongHop = New SimpleButton() : GridKtcnTongHop = New GridControl() : GridKtcnTongHopView = New GridView() : LabelControl11 = New LabelControl() : TxtMakh = New LabelControl()
        LabelControl12 = New LabelControl() : TxtTenkh = New LabelControl() : GridKtcnChiTiet = New GridControl() : Grid_Ktcn_ChiTiet_View = New GridView()
        LabelControl5 = New LabelControl() : TxtVndduNo = New TextEdit() : LabelControl4 = New LabelControl() : TxtVndduCo = New TextEdit() : LabelControl7 = New LabelControl() : TxtVndpsNo = New TextEdit()
        LabelControl6 = New LabelControl() : TxtVndpsCo = New TextEdit() : LabelControl10 = New LabelControl() : TxtVndckNo = New TextEdit() : LabelControl9 = New LabelControl() : txt_VndckCo = New TextEdit()
        Prg = New ProgressBarControl() : CmdIn = New SimpleButton() : CmdThoat = New SimpleButton()
        SuspendLayout()
        LabelControl1.Location = New Point(12, 10)
        LabelControl1.Text = "THUYẾT MINH CÔNG NỢ THEO ĐỐI TƯỢNG"
        LabelControl1.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        XtraTabControl1.Bounds = New Rectangle(12, 36, 616, 420)
        XtraTabControl1.TabPages.AddRange(New TabPage() {XtraTabPage1, XtraTabPage2, XtraTabPage3})
        XtraTabPage1.Text = "Điều kiện" : XtraTabPage2.Text = "Tổng hợp" : XtraTabPage3.Text = "Chi tiết"
        XtraTabPage1.Controls.AddRange(New Control() {GroupBox1, GroupControl1, GroupControl4, GroupControl5, GroupControl7, GroupControl8, GroupControl3, OptExportToExcel})
        GroupBox1.Bounds = New Rectangle(6, 6, 596, 128)
        GroupBox1.Text = "Thời gian và đối tượng"
        GroupBox1.Controls.AddRange(New Control() {LabelControl3, txt_thang, LblNgayCt, TxtTuNgay, LabelControl8, txt_den_ngay, LabelControl2, TxtNgayIn, LblMatk, TxtMatk, LblMadtpn, TxtMadtpn, LblListDatabase, TxtDsDtpnIn, CmdChonDsDtpn})
        For Each c In {New Object() {LabelControl3, "Tháng", 10, 22}, New Object() {LblNgayCt, "Từ ngày", 145, 22}, New Object() {LabelControl8, "Đến ngày", 305, 22}, New Object() {LabelControl2, "Ngày in", 465, 22},
                       New Object() {LblMatk, "Tài khoản", 10, 50}, New Object() {LblMadtpn, "Đối tượng", 250, 50}, New Object() {LblListDatabase, "Danh sách đối tượng", 10, 78}, New Object() {LabelControl11, "Mã đối tượng", 6, 10},
                       New Object() {LabelControl12, "Tên", 200, 10}, New Object() {LabelControl5, "Dư nợ đầu", 6, 338}, New Object() {LabelControl4, "Dư có đầu", 6, 362}, New Object() {LabelControl7, "Phát sinh nợ", 206, 338},
                       New Object() {LabelControl6, "Phát sinh có", 206, 362}, New Object() {LabelControl10, "Dư nợ cuối", 406, 338}, New Object() {LabelControl9, "Dư có cuối", 406, 362}}
            CType(c(0), LabelControl).Text = CStr(c(1)) : CType(c(0), LabelControl).Location = New Point(CInt(c(2)), CInt(c(3)))
        Next
        txt_thang.Bounds = New Rectangle(70, 19, 60, 20)
        txt_thang.Properties.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12"})
        TxtTuNgay.Bounds = New Rectangle(200, 19, 90, 20) : txt_den_ngay.Bounds = New Rectangle(365, 19, 90, 20) : TxtNgayIn.Bounds = New Rectangle(515, 19, 75, 20)
        TxtMatk.Bounds = New Rectangle(70, 47, 150, 20) : TxtMatk.Properties.View = TxtMatkView
        TxtMadtpn.Bounds = New Rectangle(315, 47, 150, 20) : TxtMadtpn.Properties.View = txt_Madtpn_View
        TxtDsDtpnIn.Bounds = New Rectangle(130, 75, 380, 20)
        CmdChonDsDtpn.Bounds = New Rectangle(515, 74, 75, 22) : CmdChonDsDtpn.Text = "Chọn"
        Dim opt = Sub(g As GroupControl, r As RadioGroup, x As Integer, text As String, items As String())
                      g.Bounds = New Rectangle(x, 140, 146, 74) : g.Text = text : g.Controls.Add(r)
                      r.Dock = DockStyle.Fill
                      r.Properties.Items.AddRange(items.Select(Function(t, i) New RadioGroupItem(i, t)).ToArray())
                  End Sub
        opt(GroupControl1, OptLoaiTien, 6, "Loại tiền", {"VNĐ", "Ngoại tệ"})
        opt(GroupControl4, OptNgonNgu, 156, "Ngôn ngữ", {"Tiếng Việt", "Tiếng Anh"})
        opt(GroupControl5, OptMau_In, 306, "Mẫu in", {"Chi tiết", "Tổng hợp"})
        opt(GroupControl7, OptInNhieu, 456, "Kiểu in", {"Một đối tượng", "Danh sách đối tượng"})
        GroupControl8.Bounds = New Rectangle(6, 220, 220, 100)
        GroupControl8.Text = "Bút toán gộp"
        GroupControl8.Controls.AddRange(New Control() {OptChonBtGopBravalia, TxtBtGopBravalia, CmdChonBtGop})
        OptChonBtGopBravalia.Bounds = New Rectangle(6, 20, 208, 46)
        OptChonBtGopBravalia.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "Không gộp"), New RadioGroupItem(1, "Gộp các bút toán")})
        TxtBtGopBravalia.Bounds = New Rectangle(6, 70, 140, 20)
        CmdChonBtGop.Bounds = New Rectangle(150, 69, 64, 22) : CmdChonBtGop.Text = "Chọn"
        GroupControl3.Bounds = New Rectangle(232, 220, 370, 124)
        GroupControl3.Text = "Tùy chọn"
        Dim k = 0
        For Each c In {New Object() {OptSubtotalSoct, "Cộng theo số chứng từ"}, New Object() {Opt_In_DTPNCO, "In đối tượng bên có"}, New Object() {OptThayDiengiaiByTendm, "Diễn giải bằng tên đối tượng"},
                       New Object() {OptGopTuTkcon, "Gộp từ tài khoản con"}, New Object() {OptInSoXe, "In số xe"}, New Object() {OptInCotModel, "In cột model"},
                       New Object() {OptInCotSoLuongQuidoi, "In số lượng quy đổi"}, New Object() {OptChiInDtCoPs, "Chỉ đối tượng có phát sinh"}}
            Dim e = CType(c(0), CheckEdit)
            e.Text = CStr(c(1)) : e.Bounds = New Rectangle(6 + (k Mod 2) * 182, 22 + (k \ 2) * 24, 180, 20) : GroupControl3.Controls.Add(e) : k += 1
        Next
        OptExportToExcel.Bounds = New Rectangle(6, 330, 200, 20) : OptExportToExcel.Text = "Xuất ra Excel"
        XtraTabPage2.Controls.AddRange(New Control() {CmdXemTongHop, GridKtcnTongHop})
        CmdXemTongHop.Bounds = New Rectangle(6, 6, 110, 26) : CmdXemTongHop.Text = "Xem tổng hợp"
        GridKtcnTongHop.Bounds = New Rectangle(6, 38, 596, 348) : GridKtcnTongHop.MainView = GridKtcnTongHopView : GridKtcnTongHopView.OptionsBehavior.Editable = False
        XtraTabPage3.Controls.AddRange(New Control() {LabelControl11, TxtMakh, LabelControl12, TxtTenkh, GridKtcnChiTiet, LabelControl5, TxtVndduNo, LabelControl4, TxtVndduCo, LabelControl7, TxtVndpsNo, LabelControl6, TxtVndpsCo, LabelControl10, TxtVndckNo, LabelControl9, txt_VndckCo})
        TxtMakh.Location = New Point(90, 10) : TxtTenkh.Location = New Point(230, 10)
        GridKtcnChiTiet.Bounds = New Rectangle(6, 30, 596, 300) : GridKtcnChiTiet.MainView = Grid_Ktcn_ChiTiet_View
        For Each c In {New Object() {TxtVndduNo, 80, 335}, New Object() {TxtVndduCo, 80, 359}, New Object() {TxtVndpsNo, 285, 335}, New Object() {TxtVndpsCo, 285, 359}, New Object() {TxtVndckNo, 480, 335}, New Object() {txt_VndckCo, 480, 359}}
            CType(c(0), TextEdit).Bounds = New Rectangle(CInt(c(1)), CInt(c(2)), 110, 20) : CType(c(0), TextEdit).ReadOnly = True
        Next
        Prg.Bounds = New Rectangle(12, 462, 616, 14)
        CmdIn.Bounds = New Rectangle(458, 482, 80, 26) : CmdIn.Text = "In"
        CmdThoat.Bounds = New Rectangle(548, 482, 80, 26) : CmdThoat.Text = "Thoát"
        ClientSize = New Size(640, 520)
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Text = "Thuyết minh báo cáo tài chính"
        Controls.AddRange(New Control() {LabelControl1, XtraTabControl1, Prg, CmdIn, CmdThoat})
        Name = "ReportPrintForm3"
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents OptLoaiTien As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents GroupControl4 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents OptNgonNgu As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl5 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents OptMau_In As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents CmdThoat As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CmdIn As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Prg As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents GroupControl7 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents OptInNhieu As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents OptExportToExcel As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GroupControl8 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents OptChonBtGopBravalia As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents GroupControl3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents OptSubtotalSoct As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Opt_In_DTPNCO As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents OptThayDiengiaiByTendm As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents OptGopTuTkcon As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents OptInSoXe As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents OptInCotModel As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents OptInCotSoLuongQuidoi As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents CmdXemTongHop As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents XtraTabPage2 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents GridKtcnTongHop As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridKtcnTongHopView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents XtraTabPage3 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents GridKtcnChiTiet As DevExpress.XtraGrid.GridControl
    Friend WithEvents Grid_Ktcn_ChiTiet_View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt_VndckCo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtVndckNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtVndpsCo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtVndpsNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtVndduCo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtVndduNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtTenkh As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtMakh As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents OptChiInDtCoPs As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txt_den_ngay As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtTuNgay As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtDsDtpnIn As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CmdChonDsDtpn As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CmdChonBtGop As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txt_thang As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblListDatabase As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtBtGopBravalia As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblMatk As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtMatk As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents TxtMatkView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LblNgayCt As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblMadtpn As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtNgayIn As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtMadtpn As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents txt_Madtpn_View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
End Class
