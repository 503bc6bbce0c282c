Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class WarehouseStockExportForm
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
        LblMatk = New LabelControl()
        CboMaKho = New GridLookUpEdit()
        CboMaKhoView = New GridView()
        LblMadtpn = New LabelControl()
        CboMakh = New GridLookUpEdit()
        CboMakhView = New GridView()
        LabelControl2 = New LabelControl()
        TxtNgayIn = New TextEdit()
        LblNgayCT = New LabelControl()
        TxtDenNgay = New TextEdit()
        LabelControl8 = New LabelControl()
        LblListDatabase = New LabelControl()
        TxtThang = New ComboBoxEdit()
        TxtTuNgay = New TextEdit()
        CmdChonTkXuatkho = New SimpleButton()
        LblDstkKtdm = New LabelControl()
        TxtDstkKtdm = New TextEdit()
        CmdListMakh = New SimpleButton()
        CmdListMaKho = New SimpleButton()
        CmdThoat = New SimpleButton()
        CmdOk = New SimpleButton()
        ProgressBar = New ProgressBarControl()
        CheckAllMaKho = New CheckEdit()
        CheckAllMaKh = New CheckEdit()
        GroupControl5 = New GroupControl()
        OptChonMauIn = New RadioGroup()
        CmdGetAllTkhh = New SimpleButton()
        SuspendLayout()
        LabelControl1.Location = New Point(12, 10)
        LabelControl1.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        LabelControl1.Text = "BẢNG KÊ XUẤT KHO"
        GroupControl2.Bounds = New Rectangle(12, 36, 536, 84)
        GroupControl2.Text = "Thời gian"
        LblListDatabase.Location = New Point(10, 28)
        LblListDatabase.Text = "Tháng"
        TxtThang.Bounds = New Rectangle(70, 25, 60, 20)
        TxtThang.Properties.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12"})
        LblNgayCT.Location = New Point(145, 28)
        LblNgayCT.Text = "Từ ngày"
        TxtTuNgay.Bounds = New Rectangle(200, 25, 90, 20)
        LabelControl8.Location = New Point(305, 28)
        LabelControl8.Text = "Đến ngày"
        TxtDenNgay.Bounds = New Rectangle(365, 25, 90, 20)
        LabelControl2.Location = New Point(10, 56)
        LabelControl2.Text = "Ngày in"
        TxtNgayIn.Bounds = New Rectangle(70, 53, 90, 20)
        LblMatk.Location = New Point(22, 132)
        LblMatk.Text = "Mã kho"
        CboMaKho.Bounds = New Rectangle(120, 129, 150, 20)
        CboMaKho.Properties.View = CboMaKhoView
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
        CheckAllMaKh.Bounds = New Rectangle(380, 160, 160, 20)
        CheckAllMaKh.Text = "Tất cả khách hàng"
        LblDstkKtdm.Location = New Point(22, 192)
        LblDstkKtdm.Text = "TK kho"
        TxtDstkKtdm.Bounds = New Rectangle(120, 189, 250, 20)
        CmdChonTkXuatkho.Bounds = New Rectangle(380, 187, 80, 24)
        CmdChonTkXuatkho.Text = "Chọn TK"
        CmdGetAllTkhh.Bounds = New Rectangle(466, 187, 82, 24)
        CmdGetAllTkhh.Text = "Tất cả TK"
        GroupControl5.Bounds = New Rectangle(12, 222, 536, 60)
        GroupControl5.Text = "Mẫu in"
        OptChonMauIn.Bounds = New Rectangle(8, 24, 520, 28)
        OptChonMauIn.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "Theo chứng từ"), New RadioGroupItem(1, "Theo vật tư")})
        ProgressBar.Bounds = New Rectangle(12, 290, 536, 14)
        CmdOk.Bounds = New Rectangle(378, 314, 80, 26)
        CmdOk.Text = "In"
        CmdThoat.Bounds = New Rectangle(468, 314, 80, 26)
        CmdThoat.Text = "Thoát"
        GroupControl2.Controls.AddRange(New Control() {LblListDatabase, TxtThang, LblNgayCT, TxtTuNgay, LabelControl8, TxtDenNgay, LabelControl2, TxtNgayIn})
        GroupControl5.Controls.AddRange(New Control() {OptChonMauIn})
        ClientSize = New Size(560, 420)
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Text = "Bảng kê xuất kho"
        Controls.AddRange(New Control() {LabelControl1, GroupControl2, LblMatk, CboMaKho, CmdListMaKho, CheckAllMaKho, LblMadtpn, CboMakh, CmdListMakh, CheckAllMaKh, LblDstkKtdm, TxtDstkKtdm, CmdChonTkXuatkho, CmdGetAllTkhh, GroupControl5, ProgressBar, CmdOk, CmdThoat})
        Name = "WarehouseStockExportForm"
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LblMatk As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CboMaKho As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents CboMaKhoView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LblMadtpn As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CboMakh As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents CboMakhView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtNgayIn As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblNgayCT As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtDenNgay As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblListDatabase As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtThang As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents TxtTuNgay As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CmdChonTkXuatkho As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LblDstkKtdm As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtDstkKtdm As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CmdListMakh As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CmdListMaKho As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CmdThoat As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CmdOk As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents CheckAllMaKho As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckAllMaKh As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GroupControl5 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents OptChonMauIn As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents CmdGetAllTkhh As DevExpress.XtraEditors.SimpleButton
End Class
