Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AccountPrintForm5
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
        GroupControl2 = New GroupControl()
        LblListDatabase = New LabelControl()
        MonthCombo = New ComboBoxEdit()
        LblNgayCT = New LabelControl()
        TuNgayText = New TextEdit()
        LabelControl8 = New LabelControl()
        DenNgayText = New TextEdit()
        LabelControl2 = New LabelControl()
        NgayInText = New TextEdit()
        LblMatk = New LabelControl()
        MatkLookup = New GridLookUpEdit()
        MatkView = New GridView()
        LblMadtpn = New LabelControl()
        ManhomLookup = New GridLookUpEdit()
        ManhomView = New GridView()
        LabelControl4 = New LabelControl()
        MadtpnLookup = New GridLookUpEdit()
        MadtpnView = New GridView()
        LabelControl6 = New LabelControl()
        NhomMadtpnText = New TextEdit()
        LabelControl7 = New LabelControl()
        Manhom1Lookup = New GridLookUpEdit()
        Manhom1View = New GridView()
        LabelControl5 = New LabelControl()
        MaTiepThiLookup = New GridLookUpEdit()
        MaTiepThiView = New GridView()
        LabelControl9 = New LabelControl()
        BtGopText = New TextEdit()
        GroupControl8 = New GroupControl()
        LblDstkIn = New LabelControl()
        DsTaiKhoanInText = New TextEdit()
        ChooseAccountsButton = New SimpleButton()
        IntheoDstkOption = New CheckEdit()
        InCatkConOption = New CheckEdit()
        IntatcatkcnOption = New CheckEdit()
        TruCkVaoPsNoOption = New CheckEdit()
        GroupControl1 = New GroupControl()
        LoaiTienOptions = New RadioGroup()
        GroupControl4 = New GroupControl()
        NgonNguOptions = New RadioGroup()
        GroupControl5 = New GroupControl()
        MauInOptions = New RadioGroup()
        ProgressBar = New ProgressBarControl()
        PrintButton = New SimpleButton()
        ExitButton = New SimpleButton()
        SuspendLayout()
        '
        'LabelControl1
        '
        LabelControl1.Location = New Point(12, 10)
        LabelControl1.Text = "BẢNG CÂN ĐỐI PHÁT SINH CÔNG NỢ"
        LabelControl1.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        '
        'GroupControl2
        '
        GroupControl2.Bounds = New Rectangle(12, 36, 536, 84)
        GroupControl2.Text = "Thời gian"
        GroupControl2.Controls.AddRange(New Control() {LblListDatabase, MonthCombo, LblNgayCT, TuNgayText, LabelControl8, DenNgayText, LabelControl2, NgayInText})
        '
        'LblListDatabase
        '
        LblListDatabase.Location = New Point(10, 28)
        LblListDatabase.Text = "Tháng"
        '
        'MonthCombo
        '
        MonthCombo.Bounds = New Rectangle(70, 25, 60, 20)
        MonthCombo.Properties.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12"})
        '
        'LblNgayCT
        '
        LblNgayCT.Location = New Point(145, 28)
        LblNgayCT.Text = "Từ ngày"
        '
        'TuNgayText
        '
        TuNgayText.Bounds = New Rectangle(200, 25, 90, 20)
        '
        'LabelControl8
        '
        LabelControl8.Location = New Point(305, 28)
        LabelControl8.Text = "Đến ngày"
        '
        'DenNgayText
        '
        DenNgayText.Bounds = New Rectangle(365, 25, 90, 20)
        '
        'LabelControl2
        '
        LabelControl2.Location = New Point(10, 56)
        LabelControl2.Text = "Ngày in"
        '
        'NgayInText
        '
        NgayInText.Bounds = New Rectangle(70, 53, 90, 20)
        '
        'LblMatk
        '
        LblMatk.Location = New Point(22, 132)
        LblMatk.Text = "Tài khoản"
        '
        'MatkLookup
        '
        MatkLookup.Bounds = New Rectangle(120, 129, 150, 20)
        '
        'MatkView
        '
        MatkLookup.Properties.View = MatkView
        '
        'LblMadtpn
        '
        LblMadtpn.Location = New Point(290, 132)
        LblMadtpn.Text = "Nhóm đối tượng"
        '
        'ManhomLookup
        '
        ManhomLookup.Bounds = New Rectangle(390, 129, 158, 20)
        '
        'ManhomView
        '
        ManhomLookup.Properties.View = ManhomView
        '
        'LabelControl4
        '
        LabelControl4.Location = New Point(22, 158)
        LabelControl4.Text = "Đối tượng"
        '
        'MadtpnLookup
        '
        MadtpnLookup.Bounds = New Rectangle(120, 155, 150, 20)
        '
        'MadtpnView
        '
        MadtpnLookup.Properties.View = MadtpnView
        '
        'LabelControl6
        '
        LabelControl6.Location = New Point(290, 158)
        LabelControl6.Text = "Nhóm mã ĐT"
        '
        'NhomMadtpnText
        '
        NhomMadtpnText.Bounds = New Rectangle(390, 155, 158, 20)
        '
        'LabelControl7
        '
        LabelControl7.Location = New Point(22, 184)
        LabelControl7.Text = "Nhóm khách hàng"
        '
        'Manhom1Lookup
        '
        Manhom1Lookup.Bounds = New Rectangle(120, 181, 150, 20)
        '
        'Manhom1View
        '
        Manhom1Lookup.Properties.View = Manhom1View
        '
        'LabelControl5
        '
        LabelControl5.Location = New Point(290, 184)
        LabelControl5.Text = "Mã tiếp thị"
        '
        'MaTiepThiLookup
        '
        MaTiepThiLookup.Bounds = New Rectangle(390, 181, 158, 20)
        '
        'MaTiepThiView
        '
        MaTiepThiLookup.Properties.View = MaTiepThiView
        '
        'LabelControl9
        '
        LabelControl9.Location = New Point(22, 210)
        LabelControl9.Text = "Gộp tài khoản"
        '
        'BtGopText
        '
        BtGopText.Bounds = New Rectangle(120, 207, 150, 20)
        '
        'GroupControl8
        '
        GroupControl8.Bounds = New Rectangle(12, 236, 536, 100)
        GroupControl8.Text = "Danh sách tài khoản in"
        GroupControl8.Controls.AddRange(New Control() {LblDstkIn, DsTaiKhoanInText, ChooseAccountsButton, IntheoDstkOption, InCatkConOption, IntatcatkcnOption, TruCkVaoPsNoOption})
        '
        'LblDstkIn
        '
        LblDstkIn.Location = New Point(10, 28)
        LblDstkIn.Text = "Tài khoản in"
        '
        'DsTaiKhoanInText
        '
        DsTaiKhoanInText.Bounds = New Rectangle(100, 25, 330, 20)
        '
        'ChooseAccountsButton
        '
        ChooseAccountsButton.Bounds = New Rectangle(438, 23, 88, 24)
        ChooseAccountsButton.Text = "Chọn tài khoản"
        '
        'IntheoDstkOption
        '
        IntheoDstkOption.Bounds = New Rectangle(10, 52, 250, 20)
        IntheoDstkOption.Text = "In theo danh sách tài khoản"
        '
        'InCatkConOption
        '
        InCatkConOption.Bounds = New Rectangle(270, 52, 250, 20)
        InCatkConOption.Text = "In cả tài khoản con"
        '
        'IntatcatkcnOption
        '
        IntatcatkcnOption.Bounds = New Rectangle(10, 74, 250, 20)
        IntatcatkcnOption.Text = "In tất cả tài khoản công nợ"
        '
        'TruCkVaoPsNoOption
        '
        TruCkVaoPsNoOption.Bounds = New Rectangle(270, 74, 250, 20)
        TruCkVaoPsNoOption.Text = "Trừ chiết khấu vào phát sinh nợ"
        '
        'GroupControl1
        '
        GroupControl1.Bounds = New Rectangle(12, 342, 170, 70)
        GroupControl1.Text = "Loại tiền"
        GroupControl1.Controls.AddRange(New Control() {LoaiTienOptions})
        '
        'LoaiTienOptions
        '
        LoaiTienOptions.Bounds = New Rectangle(8, 22, 154, 42)
        LoaiTienOptions.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "VNĐ"), New RadioGroupItem(1, "Ngoại tệ")})
        '
        'GroupControl4
        '
        GroupControl4.Bounds = New Rectangle(195, 342, 170, 70)
        GroupControl4.Text = "Ngôn ngữ"
        GroupControl4.Controls.AddRange(New Control() {NgonNguOptions})
        '
        'NgonNguOptions
        '
        NgonNguOptions.Bounds = New Rectangle(8, 22, 154, 42)
        NgonNguOptions.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "Tiếng Việt"), New RadioGroupItem(1, "Tiếng Anh")})
        '
        'GroupControl5
        '
        GroupControl5.Bounds = New Rectangle(378, 342, 170, 70)
        GroupControl5.Text = "Mẫu in"
        GroupControl5.Controls.AddRange(New Control() {MauInOptions})
        '
        'MauInOptions
        '
        MauInOptions.Bounds = New Rectangle(8, 22, 154, 42)
        MauInOptions.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "Theo đối tượng"), New RadioGroupItem(1, "Theo nhóm")})
        '
        'ProgressBar
        '
        ProgressBar.Bounds = New Rectangle(12, 420, 536, 14)
        '
        'PrintButton
        '
        PrintButton.Bounds = New Rectangle(378, 444, 80, 26)
        PrintButton.Text = "In"
        '
        'ExitButton
        '
        ExitButton.Bounds = New Rectangle(468, 444, 80, 26)
        ExitButton.Text = "Thoát"
        '
        'AccountPrintForm5
        '
        ClientSize = New Size(560, 482)
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Text = "Cân đối phát sinh công nợ"
        Controls.AddRange(New Control() {LabelControl1, GroupControl2, LblMatk, MatkLookup, LblMadtpn, ManhomLookup, LabelControl4, MadtpnLookup, LabelControl6, NhomMadtpnText, LabelControl7, Manhom1Lookup, LabelControl5, MaTiepThiLookup, LabelControl9, BtGopText, GroupControl8, GroupControl1, GroupControl4, GroupControl5, ProgressBar, PrintButton, ExitButton})
        Name = "AccountPrintForm5"
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NgayInText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblNgayCT As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DenNgayText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblListDatabase As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MonthCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents TuNgayText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LoaiTienOptions As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents GroupControl4 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents NgonNguOptions As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl5 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents MauInOptions As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PrintButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents GroupControl8 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ChooseAccountsButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LblDstkIn As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DsTaiKhoanInText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents InCatkConOption As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents IntatcatkcnOption As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents TruCkVaoPsNoOption As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents IntheoDstkOption As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MadtpnLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents MadtpnView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MaTiepThiLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents MaTiepThiView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Manhom1Lookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents Manhom1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LblMatk As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MatkLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents MatkView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LblMadtpn As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ManhomLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents ManhomView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents NhomMadtpnText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BtGopText As DevExpress.XtraEditors.TextEdit
End Class
