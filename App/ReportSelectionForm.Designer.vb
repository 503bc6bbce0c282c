Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReportSelectionForm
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
        CmdChonTkDoanhthu = New SimpleButton()
        LabelControl3 = New LabelControl()
        TxtDstkDoanhthu = New TextEdit()
        LblMatk = New LabelControl()
        Cbo_Ma_kho = New GridLookUpEdit()
        CboMaKhoView = New GridView()
        LblMadtpn = New LabelControl()
        CboMakh = New GridLookUpEdit()
        CboMakhView = New GridView()
        LabelControl2 = New LabelControl()
        TxtNgayIn = New TextEdit()
        lbl_NgayCT = New LabelControl()
        TxtDenNgay = New TextEdit()
        LabelControl8 = New LabelControl()
        LblListDatabase = New LabelControl()
        txt_thang = New ComboBoxEdit()
        TxtTuNgay = New TextEdit()
        CmdChonTkXuatkho = New SimpleButton()
        LblDstkKtdm = New LabelControl()
        TxtDstkKtdm = New TextEdit()
        GroupControl1 = New GroupControl()
        OptChonInMakh = New RadioGroup()
        GroupControl3 = New GroupControl()
        OptChonInMaKho = New RadioGroup()
        CmdHelp = New SimpleButton()
        CmdListMakh = New SimpleButton()
        CmdListMaKho = New SimpleButton()
        CmdThoat = New SimpleButton()
        CmdOk = New SimpleButton()
        Prg = New ProgressBarControl()
        CheckAllMaKho = New CheckEdit()
        Check_all_MaKh = New CheckEdit()
        GroupControl5 = New GroupControl()
        OptChonMauIn = New RadioGroup()
        CmdGetAllTkhh = New SimpleButton()
        CmdGetAllTkdt = New SimpleButton()
        SuspendLayout()
        LabelControl1.Location = New Point(12, 10)
        LabelControl1.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        LabelControl1.Text = "SỔ HÀNG HOÁ THEO KHO VÀ KHÁCH HÀNG"
        GroupControl2.Bounds = New Rectangle(12, 36, 536, 84)
        GroupControl2.Text = "Thời gian"
        LblListDatabase.Location = New Point(10, 28)
        LblListDatabase.Text = "Tháng"
        txt_thang.Bounds = New Rectangle(70, 25, 60, 20)
        txt_thang.Properties.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12"})
        lbl_NgayCT.Location = New Point(145, 28)
        lbl_NgayCT.Text = "Từ ngày"
        TxtTuNgay.Bounds = New Rectangle(200, 25, 90, 20)
        LabelControl8.Location = New Point(305, 28)
        LabelControl8.Text = "Đến ngày"
        TxtDenNgay.Bounds = New Rectangle(365, 25, 90, 20)
        LabelControl2.Location = New Point(10, 56)
        LabelControl2.Text = "Ngày in"
        TxtNgayIn.Bounds = New Rectangle(70, 53, 90, 20)
        LblMatk.Location = New Point(22, 132)
        LblMatk.Text = "Mã kho"
        Cbo_Ma_kho.Bounds = New Rectangle(120, 129, 150, 20)
        Cbo_Ma_kho.Properties.View = CboMaKhoView
        CmdListMaKho.Bounds = New Rectangle(280, 127, 90, 24)
        CmdListMaKho.Text = "Thêm kho"
        CheckAllMaKho.Bounds = New Rectangle(380, 130, 160, 20)
        CheckAllMaKho.Text = "Tất cả kho"
        LblMadtpn.Location = New Point(22, 162)
        LblMadtpn.Text = "Khách hàng"
        CboMakh.Bounds = New Rectangle(120, 159, 150, 20)
        CboMakh.Properties.View = CboMakhView
        CmdListMakh.Bounds = New Rectangle(280, 157, 90, 24)
        CmdListMakh.Text = "Thêm khách"
        Check_all_MaKh.Bounds = New Rectangle(380, 160, 160, 20)
        Check_all_MaKh.Text = "Tất cả khách hàng"
        LblDstkKtdm.Location = New Point(22, 192)
        LblDstkKtdm.Text = "TK kho"
        TxtDstkKtdm.Bounds = New Rectangle(120, 189, 250, 20)
        CmdChonTkXuatkho.Bounds = New Rectangle(380, 187, 80, 24)
        CmdChonTkXuatkho.Text = "Chọn TK"
        CmdGetAllTkhh.Bounds = New Rectangle(466, 187, 82, 24)
        CmdGetAllTkhh.Text = "Tất cả TK"
        LabelControl3.Location = New Point(22, 222)
        LabelControl3.Text = "TK doanh thu"
        TxtDstkDoanhthu.Bounds = New Rectangle(120, 219, 250, 20)
        CmdChonTkDoanhthu.Bounds = New Rectangle(380, 217, 80, 24)
        CmdChonTkDoanhthu.Text = "Chọn TK"
        CmdGetAllTkdt.Bounds = New Rectangle(466, 217, 82, 24)
        CmdGetAllTkdt.Text = "Tất cả TK"
        GroupControl3.Bounds = New Rectangle(12, 250, 176, 70)
        GroupControl3.Text = "Kho"
        OptChonInMaKho.Bounds = New Rectangle(8, 22, 160, 42)
        OptChonInMaKho.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "In theo kho"), New RadioGroupItem(1, "Gộp các kho")})
        GroupControl1.Bounds = New Rectangle(192, 250, 176, 70)
        GroupControl1.Text = "Khách hàng"
        OptChonInMakh.Bounds = New Rectangle(8, 22, 160, 42)
        OptChonInMakh.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "In theo khách hàng"), New RadioGroupItem(1, "Gộp khách hàng")})
        GroupControl5.Bounds = New Rectangle(372, 250, 176, 70)
        GroupControl5.Text = "Mẫu in"
        OptChonMauIn.Bounds = New Rectangle(8, 22, 160, 42)
        OptChonMauIn.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "Kho, khách hàng"), New RadioGroupItem(1, "Khách hàng, kho")})
        Prg.Bounds = New Rectangle(12, 328, 536, 14)
        CmdHelp.Bounds = New Rectangle(12, 352, 80, 26)
        CmdHelp.Text = "Hướng dẫn"
        CmdOk.Bounds = New Rectangle(378, 352, 80, 26)
        CmdOk.Text = "In"
        CmdThoat.Bounds = New Rectangle(468, 352, 80, 26)
        CmdThoat.Text = "Thoát"
        GroupControl2.Controls.AddRange(New Control() {LblListDatabase, txt_thang, lbl_NgayCT, TxtTuNgay, LabelControl8, TxtDenNgay, LabelControl2, TxtNgayIn})
        GroupControl3.Controls.AddRange(New Control() {OptChonInMaKho})
        GroupControl1.Controls.AddRange(New Control() {OptChonInMakh})
        GroupControl5.Controls.AddRange(New Control() {OptChonMauIn})
        ClientSize = New Size(560, 480)
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Text = "Sổ hàng hoá theo kho và khách hàng"
        Controls.AddRange(New Control() {LabelControl1, GroupControl2, LblMatk, Cbo_Ma_kho, CmdListMaKho, CheckAllMaKho, LblMadtpn, CboMakh, CmdListMakh, Check_all_MaKh, LblDstkKtdm, TxtDstkKtdm, CmdChonTkXuatkho, CmdGetAllTkhh, LabelControl3, TxtDstkDoanhthu, CmdChonTkDoanhthu, CmdGetAllTkdt, GroupControl3, GroupControl1, GroupControl5, Prg, CmdHelp, CmdOk, CmdThoat})
        Name = "ReportSelectionForm"
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CmdChonTkDoanhthu As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtDstkDoanhthu As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblMatk As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Cbo_Ma_kho As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents CboMaKhoView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LblMadtpn As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CboMakh As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents CboMakhView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtNgayIn As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lbl_NgayCT As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtDenNgay As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblListDatabase As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt_thang As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents TxtTuNgay As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CmdChonTkXuatkho As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LblDstkKtdm As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtDstkKtdm As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents OptChonInMakh As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents GroupControl3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents OptChonInMaKho As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents CmdHelp As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CmdListMakh As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CmdListMaKho As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CmdThoat As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CmdOk As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Prg As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents CheckAllMaKho As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Check_all_MaKh As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GroupControl5 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents OptChonMauIn As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents CmdGetAllTkhh As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CmdGetAllTkdt As DevExpress.XtraEditors.SimpleButton
End Class
