Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AccountPrintForm2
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
        GroupControl1 = New GroupControl()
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
        GroupControl2 = New GroupControl()
        OptLoaiTien = New RadioGroup()
        GroupControl4 = New GroupControl()
        OptNgonNgu = New RadioGroup()
        GroupControl5 = New GroupControl()
        OptMauIn = New RadioGroup()
        GroupControl3 = New GroupControl()
        OptInTkdu = New CheckEdit()
        OptInHd = New CheckEdit()
        OptInMakh = New CheckEdit()
        OptCoInTenkh = New CheckEdit()
        OptInNguoiGiaoDich = New CheckEdit()
        OptInNguoiLap = New CheckEdit()
        OptCoInLctg = New CheckEdit()
        Prg = New ProgressBarControl()
        CmdIn = New SimpleButton()
        CmdThoat = New SimpleButton()
        SuspendLayout()
        '
        'LabelControl1
        '
        LabelControl1.Location = New Point(12, 10)
        LabelControl1.Text = "SỔ CHI TIẾT TÀI KHOẢN"
        LabelControl1.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        '
        'GroupControl1
        '
        GroupControl1.Bounds = New Rectangle(12, 36, 476, 84)
        GroupControl1.Text = "Thời gian"
        GroupControl1.Controls.AddRange(New Control() {LblListDatabase, TxtThang, LblNgayCt, TxtTuNgay, LabelControl8, TxtDenNgay, LabelControl2, TxtNgayIn})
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
        TxtMatk.Bounds = New Rectangle(100, 129, 150, 20)
        '
        'TxtMatkView
        '
        TxtMatk.Properties.View = TxtMatkView
        '
        'GroupControl2
        '
        GroupControl2.Bounds = New Rectangle(12, 160, 150, 70)
        GroupControl2.Text = "Loại tiền"
        GroupControl2.Controls.AddRange(New Control() {OptLoaiTien})
        '
        'OptLoaiTien
        '
        OptLoaiTien.Bounds = New Rectangle(8, 22, 134, 42)
        OptLoaiTien.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "VNĐ"), New RadioGroupItem(1, "Ngoại tệ")})
        '
        'GroupControl4
        '
        GroupControl4.Bounds = New Rectangle(175, 160, 150, 70)
        GroupControl4.Text = "Ngôn ngữ"
        GroupControl4.Controls.AddRange(New Control() {OptNgonNgu})
        '
        'OptNgonNgu
        '
        OptNgonNgu.Bounds = New Rectangle(8, 22, 134, 42)
        OptNgonNgu.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "Tiếng Việt"), New RadioGroupItem(1, "Tiếng Anh")})
        '
        'GroupControl5
        '
        GroupControl5.Bounds = New Rectangle(338, 160, 150, 70)
        GroupControl5.Text = "Mẫu in"
        GroupControl5.Controls.AddRange(New Control() {OptMauIn})
        '
        'OptMauIn
        '
        OptMauIn.Bounds = New Rectangle(8, 22, 134, 42)
        OptMauIn.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "Mẫu chuẩn"), New RadioGroupItem(1, "Mẫu rút gọn")})
        '
        'GroupControl3
        '
        GroupControl3.Bounds = New Rectangle(12, 236, 476, 118)
        GroupControl3.Text = "Các cột in thêm"
        GroupControl3.Controls.AddRange(New Control() {OptInTkdu, OptInHd, OptInMakh, OptCoInTenkh, OptInNguoiGiaoDich, OptInNguoiLap, OptCoInLctg})
        '
        'OptInTkdu
        '
        OptInTkdu.Bounds = New Rectangle(10, 24, 220, 20)
        OptInTkdu.Text = "In tài khoản đối ứng"
        '
        'OptInHd
        '
        OptInHd.Bounds = New Rectangle(10, 46, 220, 20)
        OptInHd.Text = "In số hoá đơn"
        '
        'OptInMakh
        '
        OptInMakh.Bounds = New Rectangle(10, 68, 220, 20)
        OptInMakh.Text = "In mã khách hàng"
        '
        'OptCoInTenkh
        '
        OptCoInTenkh.Bounds = New Rectangle(240, 24, 220, 20)
        OptCoInTenkh.Text = "In tên khách hàng"
        '
        'OptInNguoiGiaoDich
        '
        OptInNguoiGiaoDich.Bounds = New Rectangle(240, 46, 220, 20)
        OptInNguoiGiaoDich.Text = "In người giao dịch"
        '
        'OptInNguoiLap
        '
        OptInNguoiLap.Bounds = New Rectangle(240, 68, 220, 20)
        OptInNguoiLap.Text = "In người lập"
        '
        'OptCoInLctg
        '
        OptCoInLctg.Bounds = New Rectangle(10, 90, 220, 20)
        OptCoInLctg.Text = "In loại chứng từ"
        '
        'Prg
        '
        Prg.Bounds = New Rectangle(12, 364, 476, 14)
        '
        'CmdIn
        '
        CmdIn.Bounds = New Rectangle(318, 388, 80, 26)
        CmdIn.Text = "In"
        '
        'CmdThoat
        '
        CmdThoat.Bounds = New Rectangle(408, 388, 80, 26)
        CmdThoat.Text = "Thoát"
        '
        'AccountPrintForm2
        '
        ClientSize = New Size(500, 426)
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Text = "Sổ chi tiết tài khoản"
        Controls.AddRange(New Control() {LabelControl1, GroupControl1, LblMatk, TxtMatk, GroupControl2, GroupControl4, GroupControl5, GroupControl3, Prg, CmdIn, CmdThoat})
        Name = "AccountPrintForm2"
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents TxtDenNgay As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtTuNgay As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtThang As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LblListDatabase As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblNgayCt As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtNgayIn As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblMatk As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtMatk As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents TxtMatkView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents OptLoaiTien As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents GroupControl4 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents OptNgonNgu As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents Prg As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents GroupControl3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupControl5 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents OptMauIn As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents OptInNguoiGiaoDich As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents OptInNguoiLap As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents OptCoInLctg As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents OptCoInTenkh As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents OptInTkdu As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents OptInHd As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CmdIn As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CmdThoat As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OptInMakh As DevExpress.XtraEditors.CheckEdit
End Class
