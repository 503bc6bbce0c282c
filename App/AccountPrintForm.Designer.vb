Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AccountPrintForm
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
        TxtThang = New ComboBoxEdit()
        LblNgayCT = New LabelControl()
        TxtTuNgay = New TextEdit()
        LabelControl8 = New LabelControl()
        TxtDenNgay = New TextEdit()
        LabelControl2 = New LabelControl()
        TxtNgayIn = New TextEdit()
        lbl_Matk = New LabelControl()
        TxtMatk = New GridLookUpEdit()
        TxtMatkView = New GridView()
        LblMadtpn = New LabelControl()
        TxtMadtpn = New GridLookUpEdit()
        TxtMadtpnView = New GridView()
        GroupControl7 = New GroupControl()
        OptInNhieu = New RadioGroup()
        GroupControl1 = New GroupControl()
        OptLoaiTien = New RadioGroup()
        GroupControl4 = New GroupControl()
        OptNgonNgu = New RadioGroup()
        GroupControl3 = New GroupControl()
        OptChiInhdNo = New CheckEdit()
        Prg = New ProgressBarControl()
        CmdIn = New SimpleButton()
        CmdThoat = New SimpleButton()
        SuspendLayout()
        '
        'LabelControl1
        '
        LabelControl1.Location = New Point(12, 10)
        LabelControl1.Text = "SỔ CHI TIẾT CÔNG NỢ THEO ĐỐI TƯỢNG"
        LabelControl1.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        '
        'GroupControl2
        '
        GroupControl2.Bounds = New Rectangle(12, 36, 476, 84)
        GroupControl2.Text = "Thời gian"
        GroupControl2.Controls.AddRange(New Control() {lbl_List_Database, TxtThang, LblNgayCT, TxtTuNgay, LabelControl8, TxtDenNgay, LabelControl2, TxtNgayIn})
        '
        'lbl_List_Database
        '
        lbl_List_Database.Location = New Point(10, 28)
        lbl_List_Database.Text = "Tháng"
        '
        'TxtThang
        '
        TxtThang.Bounds = New Rectangle(70, 25, 60, 20)
        TxtThang.Properties.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12"})
        '
        'LblNgayCT
        '
        LblNgayCT.Location = New Point(145, 28)
        LblNgayCT.Text = "Từ ngày"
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
        'lbl_Matk
        '
        lbl_Matk.Location = New Point(22, 132)
        lbl_Matk.Text = "Tài khoản"
        '
        'TxtMatk
        '
        TxtMatk.Bounds = New Rectangle(100, 129, 150, 20)
        '
        'TxtMatkView
        '
        TxtMatk.Properties.View = TxtMatkView
        '
        'LblMadtpn
        '
        LblMadtpn.Location = New Point(22, 160)
        LblMadtpn.Text = "Đối tượng"
        '
        'TxtMadtpn
        '
        TxtMadtpn.Bounds = New Rectangle(100, 157, 250, 20)
        '
        'TxtMadtpnView
        '
        TxtMadtpn.Properties.View = TxtMadtpnView
        '
        'GroupControl7
        '
        GroupControl7.Bounds = New Rectangle(338, 186, 150, 70)
        GroupControl7.Text = "Cách in"
        GroupControl7.Controls.AddRange(New Control() {OptInNhieu})
        '
        'OptInNhieu
        '
        OptInNhieu.Bounds = New Rectangle(8, 22, 134, 42)
        OptInNhieu.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "Một đối tượng"), New RadioGroupItem(1, "Tất cả đối tượng")})
        '
        'GroupControl1
        '
        GroupControl1.Bounds = New Rectangle(12, 186, 150, 70)
        GroupControl1.Text = "Loại tiền"
        GroupControl1.Controls.AddRange(New Control() {OptLoaiTien})
        '
        'OptLoaiTien
        '
        OptLoaiTien.Bounds = New Rectangle(8, 22, 134, 42)
        OptLoaiTien.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "VNĐ"), New RadioGroupItem(1, "Ngoại tệ")})
        '
        'GroupControl4
        '
        GroupControl4.Bounds = New Rectangle(175, 186, 150, 70)
        GroupControl4.Text = "Ngôn ngữ"
        GroupControl4.Controls.AddRange(New Control() {OptNgonNgu})
        '
        'OptNgonNgu
        '
        OptNgonNgu.Bounds = New Rectangle(8, 22, 134, 42)
        OptNgonNgu.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "Tiếng Việt"), New RadioGroupItem(1, "Tiếng Anh")})
        '
        'GroupControl3
        '
        GroupControl3.Bounds = New Rectangle(12, 262, 476, 48)
        GroupControl3.Text = "Tuỳ chọn"
        GroupControl3.Controls.AddRange(New Control() {OptChiInhdNo})
        '
        'OptChiInhdNo
        '
        OptChiInhdNo.Bounds = New Rectangle(10, 22, 300, 20)
        OptChiInhdNo.Text = "Chỉ in đối tượng còn số dư nợ"
        '
        'Prg
        '
        Prg.Bounds = New Rectangle(12, 320, 476, 14)
        '
        'CmdIn
        '
        CmdIn.Bounds = New Rectangle(318, 344, 80, 26)
        CmdIn.Text = "In"
        '
        'CmdThoat
        '
        CmdThoat.Bounds = New Rectangle(408, 344, 80, 26)
        CmdThoat.Text = "Thoát"
        '
        'AccountPrintForm
        '
        ClientSize = New Size(500, 382)
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Text = "Sổ chi tiết công nợ"
        Controls.AddRange(New Control() {LabelControl1, GroupControl2, lbl_Matk, TxtMatk, LblMadtpn, TxtMadtpn, GroupControl7, GroupControl1, GroupControl4, GroupControl3, Prg, CmdIn, CmdThoat})
        Name = "AccountPrintForm"
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtNgayIn As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblNgayCT As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtDenNgay As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbl_List_Database As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtThang As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents TxtTuNgay As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents OptLoaiTien As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents GroupControl4 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents OptNgonNgu As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmdThoat As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CmdIn As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Prg As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents lbl_Matk As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtMatk As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents TxtMatkView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LblMadtpn As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtMadtpn As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents TxtMadtpnView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GroupControl7 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents OptInNhieu As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents GroupControl3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents OptChiInhdNo As DevExpress.XtraEditors.CheckEdit
End Class
