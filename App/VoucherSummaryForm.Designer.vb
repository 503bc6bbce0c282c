Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraTab
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VoucherSummaryForm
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
        XtraTabControl1 = New XtraTabControl() : XtraTabPage1 = New XtraTabPage() : XtraTabPage2 = New XtraTabPage()
        GroupControl2 = New GroupControl() : LblThang = New LabelControl() : CboThang = New ComboBoxEdit() : LblTuNgay = New LabelControl() : TxtTuNgay = New TextEdit()
        LblDenNgay = New LabelControl() : TxtDenNgay = New TextEdit() : LblLctgTonghop = New LabelControl() : CboLctgTh = New GridLookUpEdit() : CboLctgThView = New GridView()
        LblSoctTonghop = New LabelControl() : TxtSoctTongHop = New LookUpEdit() : GroupControl1 = New GroupControl() : CmdListTongHop = New SimpleButton()
        CmdXemChiTiet = New SimpleButton() : CmdThoat = New SimpleButton() : ListChungTu = New GridControl() : ListChungTuView = New GridView()
        PanelControl1 = New PanelControl() : LblLctgChitiet = New LabelControl() : TxtLctgChitiet = New TextEdit() : LblSoctChitiet = New LabelControl() : TxtSoctChiTiet = New TextEdit()
        LblNgayctChitiet = New LabelControl() : TxtNgayctChitiet = New TextEdit() : LblTenkhChitiet = New LabelControl() : TxtTenkh = New TextEdit()
        LblDiengiaiChitiet = New LabelControl() : TxtDiengiai = New TextEdit() : LblSoHdChitiet = New LabelControl() : TxtSoHd = New TextEdit() : LblSrHd = New LabelControl() : TxtSrHd = New TextEdit()
        LblNgayHdChitiet = New LabelControl() : TxtNgayHd = New TextEdit() : LabelControl1 = New LabelControl() : TxtTsGtgt = New TextEdit() : LblUsdChietkhau = New LabelControl() : TxtPtCk = New TextEdit()
        ListDoanhThu = New GridControl() : ListDoanhThuView = New GridView() : PanelControl2 = New PanelControl()
        LblVndTienHang = New LabelControl() : TxtVndTienHang = New TextEdit() : LblUsdTienHang = New LabelControl() : TxtUsdTienHang = New TextEdit() : TxtVndChietkhau = New TextEdit() : TxtUsdChietkhau = New TextEdit()
        LblVndTienThue = New LabelControl() : TxtVndTienThue = New TextEdit() : LblUsdTienThue = New LabelControl() : TxtUsdTienThue = New TextEdit()
        LblVndTongTien = New LabelControl() : TxtVndTongTien = New TextEdit() : LblUsdTongTien = New LabelControl() : TxtUsdTongTien = New TextEdit()
        CmdCtuDau = New SimpleButton() : CmdCtuTruoc = New SimpleButton() : CmdCtuSau = New SimpleButton() : CmdCtuCuoi = New SimpleButton() : CmdView = New SimpleButton() : CmdIn = New SimpleButton()
        CmdSave = New SimpleButton() : CmdNhapps = New SimpleButton() : CmdMoBravalia = New SimpleButton() : SimpleButton7 = New SimpleButton() : CmdQuayLai = New SimpleButton()
        SuspendLayout()
        XtraTabControl1.Dock = DockStyle.Fill
        XtraTabControl1.TabPages.AddRange(New TabPage() {XtraTabPage1, XtraTabPage2})
        XtraTabPage1.Text = "Tổng hợp"
        XtraTabPage1.Controls.AddRange(New Control() {GroupControl2, GroupControl1, ListChungTu})
        GroupControl2.Bounds = New Rectangle(6, 6, 560, 84)
        GroupControl2.Text = "Điều kiện"
        CboThang.Properties.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12"})
        CboLctgTh.Properties.View = CboLctgThView
        VcRow(GroupControl2, 10, 24, LblThang, 40, "Tháng", CboThang, 50, Nothing, LblTuNgay, 50, "Từ ngày", TxtTuNgay, 90, Nothing, LblDenNgay, 55, "Đến ngày", TxtDenNgay, 90, Nothing)
        VcRow(GroupControl2, 10, 52, LblLctgTonghop, 80, "Loại chứng từ", CboLctgTh, 100, Nothing, LblSoctTonghop, 70, "Số chứng từ", TxtSoctTongHop, 120, Nothing)
        GroupControl1.Bounds = New Rectangle(572, 6, 200, 84)
        VcRow(GroupControl1, 6, 24, CmdListTongHop, 90, "Liệt kê", CmdXemChiTiet, 90, "Xem chi tiết")
        VcRow(GroupControl1, 6, 52, CmdThoat, 90, "Thoát")
        ListChungTu.Bounds = New Rectangle(6, 96, 766, 400)
        ListChungTu.MainView = ListChungTuView
        XtraTabPage2.Text = "Chi tiết"
        XtraTabPage2.Controls.AddRange(New Control() {PanelControl1, ListDoanhThu, PanelControl2})
        PanelControl1.Bounds = New Rectangle(6, 6, 766, 84)
        VcRow(PanelControl1, 6, 6, LblLctgChitiet, 55, "Loại CT", TxtLctgChitiet, 50, Nothing, LblSoctChitiet, 45, "Số CT", TxtSoctChiTiet, 100, Nothing, LblNgayctChitiet, 55, "Ngày CT", TxtNgayctChitiet, 80, Nothing, LblTenkhChitiet, 70, "Khách hàng", TxtTenkh, 170, Nothing)
        VcRow(PanelControl1, 6, 32, LblDiengiaiChitiet, 55, "Diễn giải", TxtDiengiai, 330, Nothing, LblSoHdChitiet, 40, "Số HĐ", TxtSoHd, 80, Nothing, LblSrHd, 40, "Sê ri", TxtSrHd, 80, Nothing)
        VcRow(PanelControl1, 6, 58, LblNgayHdChitiet, 55, "Ngày HĐ", TxtNgayHd, 80, Nothing, LabelControl1, 70, "Thuế suất %", TxtTsGtgt, 50, Nothing, LblUsdChietkhau, 80, "Chiết khấu %", TxtPtCk, 50, Nothing)
        ListDoanhThu.Bounds = New Rectangle(6, 94, 766, 250)
        ListDoanhThu.MainView = ListDoanhThuView
        PanelControl2.Bounds = New Rectangle(6, 348, 766, 150)
        VcRow(PanelControl2, 6, 6, LblVndTienHang, 90, "Tiền hàng", TxtVndTienHang, 120, Nothing, TxtVndChietkhau, 120, Nothing, LblVndTienThue, 60, "Tiền thuế", TxtVndTienThue, 110, Nothing, LblVndTongTien, 60, "Tổng tiền", TxtVndTongTien, 120, Nothing)
        VcRow(PanelControl2, 6, 32, LblUsdTienHang, 90, "Ngoại tệ", TxtUsdTienHang, 120, Nothing, TxtUsdChietkhau, 120, Nothing, LblUsdTienThue, 60, "Thuế NT", TxtUsdTienThue, 110, Nothing, LblUsdTongTien, 60, "Tổng NT", TxtUsdTongTien, 120, Nothing)
        VcRow(PanelControl2, 6, 70, CmdCtuDau, 60, "|<", CmdCtuTruoc, 60, "<", CmdCtuSau, 60, ">", CmdCtuCuoi, 60, ">|", CmdView, 70, "Xem lại", CmdIn, 70, "In", CmdSave, 70, "Lưu", CmdQuayLai, 80, "Quay lại")
        VcRow(PanelControl2, 6, 100, CmdNhapps, 120, "Nhập phát sinh", CmdMoBravalia, 120, "Mở hoá đơn", SimpleButton7, 120, "")
        ClientSize = New Size(786, 530)
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Text = "Tổng hợp chứng từ doanh thu"
        Controls.Add(XtraTabControl1)
        Name = "VoucherSummaryForm"
        ResumeLayout(False)
    End Sub


    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPage2 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LblTuNgay As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtTuNgay As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtSoctTongHop As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents CboThang As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LblThang As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblSoctTonghop As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblLctgTonghop As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblDenNgay As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtDenNgay As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CmdThoat As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CmdXemChiTiet As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CmdListTongHop As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ListChungTu As DevExpress.XtraGrid.GridControl
    Friend WithEvents ListChungTuView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ListDoanhThu As DevExpress.XtraGrid.GridControl
    Friend WithEvents ListDoanhThuView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents SimpleButton7 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CmdView As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CmdIn As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CmdCtuCuoi As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CmdCtuDau As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CmdCtuSau As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CmdCtuTruoc As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CmdSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CmdNhapps As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CmdMoBravalia As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CboLctgTh As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents CboLctgThView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents CmdQuayLai As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents TxtVndTongTien As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtVndChietkhau As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtVndTienHang As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblUsdChietkhau As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtNgayHd As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblNgayHdChitiet As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtSoHd As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblSoHdChitiet As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtTenkh As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblTenkhChitiet As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtDiengiai As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblDiengiaiChitiet As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtNgayctChitiet As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblNgayctChitiet As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtSoctChiTiet As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblSoctChitiet As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtLctgChitiet As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblLctgChitiet As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblVndTongTien As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblVndTienThue As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblVndTienHang As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblUsdTongTien As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblUsdTienThue As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblUsdTienHang As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtSrHd As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblSrHd As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtVndTienThue As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtTsGtgt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtPtCk As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtUsdTongTien As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtUsdTienThue As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtUsdChietkhau As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtUsdTienHang As DevExpress.XtraEditors.TextEdit

End Class
