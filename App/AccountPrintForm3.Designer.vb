Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AccountPrintForm3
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
        LblListDatabase = New LabelControl()
        TxtThang = New ComboBoxEdit()
        LblNgayCt = New LabelControl()
        TxtTuNgay = New TextEdit()
        LabelControl8 = New LabelControl()
        TxtDenNgay = New TextEdit()
        LabelControl2 = New LabelControl()
        TxtNgayIn = New TextEdit()
        LblMatk = New LabelControl()
        TxtMatk = New GridLookUpEdit()
        TxtMatkView = New GridView()
        LblMadtpn = New LabelControl()
        TxtManhom = New GridLookUpEdit()
        TxtManhomView = New GridView()
        LabelControl3 = New LabelControl()
        TxtMadtpn = New GridLookUpEdit()
        TxtMadtpnView = New GridView()
        LabelControl6 = New LabelControl()
        TxtNhomMadtpn = New TextEdit()
        LabelControl4 = New LabelControl()
        TxtManhom1 = New GridLookUpEdit()
        TxtManhom1View = New GridView()
        LabelControl5 = New LabelControl()
        TxtMaTiepThi = New GridLookUpEdit()
        TxtMaTiepThiView = New GridView()
        GroupControl8 = New GroupControl()
        LblDstkIn = New LabelControl()
        TxtDsTaiKhoanIn = New TextEdit()
        CmdChonTkIn = New SimpleButton()
        CmdListTk = New SimpleButton()
        OptIntheoDstk = New CheckEdit()
        OptInCatkCon = New CheckEdit()
        OptIntatcatkcn = New CheckEdit()
        GroupControl1 = New GroupControl()
        OptLoaiTien = New RadioGroup()
        GroupControl4 = New GroupControl()
        OptNgonNgu = New RadioGroup()
        GroupControl5 = New GroupControl()
        OptMauIn = New RadioGroup()
        OptXuLyButruKh = New CheckEdit()
        OptIndongCongButru = New CheckEdit()
        OptTruCkVaoPsNo = New CheckEdit()
        Prg = New ProgressBarControl()
        CmdIn = New SimpleButton()
        CmdThoat = New SimpleButton()
        SuspendLayout()
        '
        'LabelControl1
        '
        LabelControl1.Location = New Point(12, 10)
        LabelControl1.Text = "BẢNG TỔNG HỢP CÔNG NỢ"
        LabelControl1.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        '
        'GroupControl2
        '
        GroupControl2.Bounds = New Rectangle(12, 36, 536, 84)
        GroupControl2.Text = "Thời gian"
        GroupControl2.Controls.AddRange(New Control() {LblListDatabase, TxtThang, LblNgayCt, TxtTuNgay, LabelControl8, TxtDenNgay, LabelControl2, TxtNgayIn})
        '
        'LblListDatabase
        '
        LblListDatabase.Location = New Point(10, 28)
        LblListDatabase.Text = "Tháng"
        '
        'TxtThang
        '
        TxtThang.Bounds = New Rectangle(70, 25, 60, 20)
        TxtThang.Properties.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12"})
        '
        'LblNgayCt
        '
        LblNgayCt.Location = New Point(145, 28)
        LblNgayCt.Text = "Từ ngày"
        '
        'TxtTuNgay
        '
        TxtTuNgay.Bounds = New Rectangle(200, 25, 90, 20)
        '
        'LabelControl8
        '
        LabelControl8.Location = New Point(305, 28)
        LabelControl8.Text = "Đến ngày"
        '
        'TxtDenNgay
        '
        TxtDenNgay.Bounds = New Rectangle(365, 25, 90, 20)
        '
        'LabelControl2
        '
        LabelControl2.Location = New Point(10, 56)
        LabelControl2.Text = "Ngày in"
        '
        'TxtNgayIn
        '
        TxtNgayIn.Bounds = New Rectangle(70, 53, 90, 20)
        '
        'LblMatk
        '
        LblMatk.Location = New Point(22, 132)
        LblMatk.Text = "Tài khoản"
        '
        'TxtMatk
        '
        TxtMatk.Bounds = New Rectangle(120, 129, 150, 20)
        '
        'TxtMatkView
        '
        TxtMatk.Properties.View = TxtMatkView
        '
        'LblMadtpn
        '
        LblMadtpn.Location = New Point(290, 132)
        LblMadtpn.Text = "Nhóm đối tượng"
        '
        'TxtManhom
        '
        TxtManhom.Bounds = New Rectangle(390, 129, 158, 20)
        '
        'TxtManhomView
        '
        TxtManhom.Properties.View = TxtManhomView
        '
        'LabelControl3
        '
        LabelControl3.Location = New Point(22, 158)
        LabelControl3.Text = "Đối tượng"
        '
        'TxtMadtpn
        '
        TxtMadtpn.Bounds = New Rectangle(120, 155, 150, 20)
        '
        'TxtMadtpnView
        '
        TxtMadtpn.Properties.View = TxtMadtpnView
        '
        'LabelControl6
        '
        LabelControl6.Location = New Point(290, 158)
        LabelControl6.Text = "Nhóm mã ĐT"
        '
        'TxtNhomMadtpn
        '
        TxtNhomMadtpn.Bounds = New Rectangle(390, 155, 158, 20)
        '
        'LabelControl4
        '
        LabelControl4.Location = New Point(22, 184)
        LabelControl4.Text = "Nhóm khách hàng"
        '
        'TxtManhom1
        '
        TxtManhom1.Bounds = New Rectangle(120, 181, 150, 20)
        '
        'TxtManhom1View
        '
        TxtManhom1.Properties.View = TxtManhom1View
        '
        'LabelControl5
        '
        LabelControl5.Location = New Point(290, 184)
        LabelControl5.Text = "Mã tiếp thị"
        '
        'TxtMaTiepThi
        '
        TxtMaTiepThi.Bounds = New Rectangle(390, 181, 158, 20)
        '
        'TxtMaTiepThiView
        '
        TxtMaTiepThi.Properties.View = TxtMaTiepThiView
        '
        'GroupControl8
        '
        GroupControl8.Bounds = New Rectangle(12, 210, 536, 100)
        GroupControl8.Text = "Danh sách tài khoản in"
        GroupControl8.Controls.AddRange(New Control() {LblDstkIn, TxtDsTaiKhoanIn, CmdChonTkIn, CmdListTk, OptIntheoDstk, OptInCatkCon, OptIntatcatkcn})
        '
        'LblDstkIn
        '
        LblDstkIn.Location = New Point(10, 28)
        LblDstkIn.Text = "Tài khoản in"
        '
        'TxtDsTaiKhoanIn
        '
        TxtDsTaiKhoanIn.Bounds = New Rectangle(100, 25, 300, 20)
        '
        'CmdChonTkIn
        '
        CmdChonTkIn.Bounds = New Rectangle(408, 23, 56, 24)
        CmdChonTkIn.Text = "Chọn"
        '
        'CmdListTk
        '
        CmdListTk.Bounds = New Rectangle(470, 23, 56, 24)
        CmdListTk.Text = "Tất cả"
        '
        'OptIntheoDstk
        '
        OptIntheoDstk.Bounds = New Rectangle(10, 52, 250, 20)
        OptIntheoDstk.Text = "In theo danh sách tài khoản"
        '
        'OptInCatkCon
        '
        OptInCatkCon.Bounds = New Rectangle(270, 52, 250, 20)
        OptInCatkCon.Text = "In cả tài khoản con"
        '
        'OptIntatcatkcn
        '
        OptIntatcatkcn.Bounds = New Rectangle(10, 74, 250, 20)
        OptIntatcatkcn.Text = "In tất cả tài khoản công nợ"
        '
        'GroupControl1
        '
        GroupControl1.Bounds = New Rectangle(12, 316, 170, 70)
        GroupControl1.Text = "Loại tiền"
        GroupControl1.Controls.AddRange(New Control() {OptLoaiTien})
        '
        'OptLoaiTien
        '
        OptLoaiTien.Bounds = New Rectangle(8, 22, 154, 42)
        OptLoaiTien.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "VNĐ"), New RadioGroupItem(1, "Ngoại tệ")})
        '
        'GroupControl4
        '
        GroupControl4.Bounds = New Rectangle(195, 316, 170, 70)
        GroupControl4.Text = "Ngôn ngữ"
        GroupControl4.Controls.AddRange(New Control() {OptNgonNgu})
        '
        'OptNgonNgu
        '
        OptNgonNgu.Bounds = New Rectangle(8, 22, 154, 42)
        OptNgonNgu.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "Tiếng Việt"), New RadioGroupItem(1, "Tiếng Anh")})
        '
        'GroupControl5
        '
        GroupControl5.Bounds = New Rectangle(378, 316, 170, 70)
        GroupControl5.Text = "Mẫu in"
        GroupControl5.Controls.AddRange(New Control() {OptMauIn})
        '
        'OptMauIn
        '
        OptMauIn.Bounds = New Rectangle(8, 22, 154, 42)
        OptMauIn.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "Tổng hợp"), New RadioGroupItem(1, "Chi tiết")})
        '
        'OptXuLyButruKh
        '
        OptXuLyButruKh.Bounds = New Rectangle(22, 394, 250, 20)
        OptXuLyButruKh.Text = "Xử lý bù trừ công nợ khách hàng"
        '
        'OptIndongCongButru
        '
        OptIndongCongButru.Bounds = New Rectangle(290, 394, 250, 20)
        OptIndongCongButru.Text = "In dòng cộng bù trừ"
        '
        'OptTruCkVaoPsNo
        '
        OptTruCkVaoPsNo.Bounds = New Rectangle(22, 416, 250, 20)
        OptTruCkVaoPsNo.Text = "Trừ chiết khấu vào phát sinh nợ"
        '
        'Prg
        '
        Prg.Bounds = New Rectangle(12, 442, 536, 14)
        '
        'CmdIn
        '
        CmdIn.Bounds = New Rectangle(378, 466, 80, 26)
        CmdIn.Text = "In"
        '
        'CmdThoat
        '
        CmdThoat.Bounds = New Rectangle(468, 466, 80, 26)
        CmdThoat.Text = "Thoát"
        '
        'AccountPrintForm3
        '
        ClientSize = New Size(560, 504)
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Text = "Tổng hợp công nợ"
        Controls.AddRange(New Control() {LabelControl1, GroupControl2, LblMatk, TxtMatk, LblMadtpn, TxtManhom, LabelControl3, TxtMadtpn, LabelControl6, TxtNhomMadtpn, LabelControl4, TxtManhom1, LabelControl5, TxtMaTiepThi, GroupControl8, GroupControl1, GroupControl4, GroupControl5, OptXuLyButruKh, OptIndongCongButru, OptTruCkVaoPsNo, Prg, CmdIn, CmdThoat})
        Name = "AccountPrintForm3"
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtNgayIn As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblNgayCt As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtDenNgay As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblListDatabase As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtThang As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents TxtTuNgay As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents OptLoaiTien As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents GroupControl4 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents OptNgonNgu As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl5 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents OptMauIn As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents CmdThoat As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CmdIn As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Prg As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents LblMatk As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtMatk As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents TxtMatkView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LblMadtpn As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtManhom As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents TxtManhomView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GroupControl8 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CmdChonTkIn As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LblDstkIn As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtDsTaiKhoanIn As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OptInCatkCon As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents OptIntatcatkcn As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CmdListTk As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OptIndongCongButru As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtManhom1 As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents TxtManhom1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents OptIntheoDstk As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents OptXuLyButruKh As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtMaTiepThi As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents TxtMaTiepThiView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtMadtpn As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents TxtMadtpnView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents TxtNhomMadtpn As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OptTruCkVaoPsNo As DevExpress.XtraEditors.CheckEdit
End Class
