Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BalancePrintForm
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
        LabelControl1 = New LabelControl()
        GroupControl1 = New GroupControl()
        Opt_chon_mau_in = New RadioGroup()
        GroupControl2 = New GroupControl()
        LabelControl2 = New LabelControl()
        CboThang = New ComboBoxEdit()
        LabelControl4 = New LabelControl()
        txt_ngay_in_so = New TextEdit()
        LabelControl5 = New LabelControl()
        txt_den_ngay = New TextEdit()
        LabelControl3 = New LabelControl()
        txt_tu_ngay = New TextEdit()
        lbl_Ma_Ct = New LabelControl()
        Txt_MA_CT = New GridLookUpEdit()
        Txt_MA_CT_View = New GridView()
        CmdOK = New SimpleButton()
        Cmd_Thoat = New SimpleButton()
        Prg = New ProgressBarControl()
        lbl_So_hopdong = New LabelControl()
        txt_So_hopdong = New GridLookUpEdit()
        txt_So_hopdong_View = New GridView()
        lbl_Matk = New LabelControl()
        txt_Matk = New GridLookUpEdit()
        txt_Matk_View = New GridView()
        lbl_Madtpn = New LabelControl()
        txt_Madtpn = New GridLookUpEdit()
        txt_Madtpn_View = New GridView()
        lbl_Soct_U = New LabelControl()
        txt_Soct_U = New GridLookUpEdit()
        txt_Soct_U_View = New GridView()
        Cbo_DsCot_Gop = New ComboBoxEdit()
        LabelControl7 = New LabelControl()
        SimpleButton1 = New SimpleButton()
        Cbo_LoaiTien = New ComboBoxEdit()
        LabelControl8 = New LabelControl()
        GroupControl3 = New GroupControl()
        Opt_Hide_So_hopdong = New CheckEdit()
        Opt_Hide_Ma_ct = New CheckEdit()
        Cmd_XuLy_Sodu = New SimpleButton()
        SuspendLayout()
        LabelControl1.Location = New Point(12, 10)
        LabelControl1.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        LabelControl1.Text = "BÁO CÁO XUẤT PHỤ TÙNG"
        GroupControl2.Bounds = New Rectangle(12, 36, 536, 84)
        GroupControl2.Text = "Thời gian"
        LabelControl2.Location = New Point(10, 28)
        LabelControl2.Text = "Tháng"
        CboThang.Bounds = New Rectangle(70, 25, 60, 20)
        CboThang.Properties.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12"})
        LabelControl3.Location = New Point(145, 28)
        LabelControl3.Text = "Từ ngày"
        txt_tu_ngay.Bounds = New Rectangle(200, 25, 90, 20)
        LabelControl5.Location = New Point(305, 28)
        LabelControl5.Text = "Đến ngày"
        txt_den_ngay.Bounds = New Rectangle(365, 25, 90, 20)
        LabelControl4.Location = New Point(10, 56)
        LabelControl4.Text = "Ngày in"
        txt_ngay_in_so.Bounds = New Rectangle(70, 53, 90, 20)
        lbl_Ma_Ct.Location = New Point(22, 132)
        lbl_Ma_Ct.Text = "Loại chứng từ"
        Txt_MA_CT.Bounds = New Rectangle(120, 129, 150, 20)
        Txt_MA_CT.Properties.View = Txt_MA_CT_View
        lbl_So_hopdong.Location = New Point(290, 132)
        lbl_So_hopdong.Text = "Hợp đồng"
        txt_So_hopdong.Bounds = New Rectangle(380, 129, 150, 20)
        txt_So_hopdong.Properties.View = txt_So_hopdong_View
        lbl_Matk.Location = New Point(22, 158)
        lbl_Matk.Text = "TK kho"
        txt_Matk.Bounds = New Rectangle(120, 155, 150, 20)
        txt_Matk.Properties.View = txt_Matk_View
        lbl_Madtpn.Location = New Point(290, 158)
        lbl_Madtpn.Text = "Khách hàng"
        txt_Madtpn.Bounds = New Rectangle(380, 155, 150, 20)
        txt_Madtpn.Properties.View = txt_Madtpn_View
        lbl_Soct_U.Location = New Point(22, 184)
        lbl_Soct_U.Text = "Số chứng từ"
        txt_Soct_U.Bounds = New Rectangle(120, 181, 150, 20)
        txt_Soct_U.Properties.View = txt_Soct_U_View
        LabelControl8.Location = New Point(290, 184)
        LabelControl8.Text = "Loại tiền"
        Cbo_LoaiTien.Bounds = New Rectangle(380, 181, 150, 20)
        Cbo_LoaiTien.Properties.Items.AddRange(New Object() {"VNĐ", "Ngoại tệ"})
        LabelControl7.Location = New Point(22, 210)
        LabelControl7.Text = "Cột gộp"
        Cbo_DsCot_Gop.Bounds = New Rectangle(120, 207, 150, 20)
        SimpleButton1.Bounds = New Rectangle(290, 205, 100, 24)
        SimpleButton1.Text = "Chọn cột"
        GroupControl3.Bounds = New Rectangle(12, 238, 264, 70)
        GroupControl3.Text = "Ẩn cột"
        Opt_Hide_So_hopdong.Bounds = New Rectangle(8, 22, 248, 20)
        Opt_Hide_So_hopdong.Text = "Ẩn hợp đồng"
        Opt_Hide_Ma_ct.Bounds = New Rectangle(8, 44, 248, 20)
        Opt_Hide_Ma_ct.Text = "Ẩn loại chứng từ"
        GroupControl1.Bounds = New Rectangle(284, 238, 264, 70)
        GroupControl1.Text = "Mẫu in"
        Opt_chon_mau_in.Bounds = New Rectangle(8, 22, 248, 42)
        Opt_chon_mau_in.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "Chi tiết"), New RadioGroupItem(1, "Tổng hợp theo phụ tùng")})
        Prg.Bounds = New Rectangle(12, 316, 536, 14)
        Cmd_XuLy_Sodu.Bounds = New Rectangle(12, 340, 110, 26)
        Cmd_XuLy_Sodu.Text = "Xử lý số dư"
        CmdOK.Bounds = New Rectangle(378, 340, 80, 26)
        CmdOK.Text = "In"
        Cmd_Thoat.Bounds = New Rectangle(468, 340, 80, 26)
        Cmd_Thoat.Text = "Thoát"
        GroupControl2.Controls.AddRange(New Control() {LabelControl2, CboThang, LabelControl3, txt_tu_ngay, LabelControl5, txt_den_ngay, LabelControl4, txt_ngay_in_so})
        GroupControl3.Controls.AddRange(New Control() {Opt_Hide_So_hopdong, Opt_Hide_Ma_ct})
        GroupControl1.Controls.AddRange(New Control() {Opt_chon_mau_in})
        ClientSize = New Size(560, 430)
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Text = "Báo cáo xuất phụ tùng"
        Controls.AddRange(New Control() {LabelControl1, GroupControl2, lbl_Ma_Ct, Txt_MA_CT, lbl_So_hopdong, txt_So_hopdong, lbl_Matk, txt_Matk, lbl_Madtpn, txt_Madtpn, lbl_Soct_U, txt_Soct_U, LabelControl8, Cbo_LoaiTien, LabelControl7, Cbo_DsCot_Gop, SimpleButton1, GroupControl3, GroupControl1, Prg, Cmd_XuLy_Sodu, CmdOK, Cmd_Thoat})
        Name = "BalancePrintForm"
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Opt_chon_mau_in As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CboThang As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt_ngay_in_so As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt_den_ngay As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt_tu_ngay As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lbl_Ma_Ct As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Txt_MA_CT As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents Txt_MA_CT_View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents CmdOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Cmd_Thoat As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Prg As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents lbl_So_hopdong As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt_So_hopdong As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents txt_So_hopdong_View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents lbl_Matk As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt_Matk As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents txt_Matk_View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents lbl_Madtpn As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt_Madtpn As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents txt_Madtpn_View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents lbl_Soct_U As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt_Soct_U As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents txt_Soct_U_View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents Cbo_DsCot_Gop As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Cbo_LoaiTien As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Opt_Hide_So_hopdong As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Opt_Hide_Ma_ct As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Cmd_XuLy_Sodu As DevExpress.XtraEditors.SimpleButton
End Class
