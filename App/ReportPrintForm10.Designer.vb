Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Controls
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReportPrintForm10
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
        GroupControl2 = New GroupControl()
        LabelControl8 = New LabelControl()
        TxtThang = New ComboBoxEdit()
        LabelControl1 = New LabelControl()
        TxtTuNgay = New TextEdit()
        LblNgayCt = New LabelControl()
        TxtDenNgay = New TextEdit()
        LabelControl2 = New LabelControl()
        TxtNgayIn = New TextEdit()
        LblListDatabase = New LabelControl()
        GroupControl3 = New GroupControl()
        LabelControl6 = New LabelControl()
        TxtTknoTp = New GridLookUpEdit()
        TxtTknoTpView = New GridView()
        LabelControl5 = New LabelControl()
        TxtMadtpnNoTp = New GridLookUpEdit()
        TxtMadtpnNoTpView = New GridView()
        LabelControl4 = New LabelControl()
        TxtTkcoTp = New GridLookUpEdit()
        TxtTkcoTpView = New GridView()
        LabelControl3 = New LabelControl()
        TxtMadtpnCoTp = New GridLookUpEdit()
        TxtMadtpnCoTpView = New GridView()
        GroupControl1 = New GroupControl()
        LabelControl12 = New LabelControl()
        TxtTknoNl = New GridLookUpEdit()
        TxtTknoNlView = New GridView()
        LabelControl9 = New LabelControl()
        TxtMadtpnNoNl = New GridLookUpEdit()
        TxtMadtpnNoNlView = New GridView()
        LabelControl10 = New LabelControl()
        TxtTkcoNl = New GridLookUpEdit()
        TxtTkcoNlView = New GridView()
        LabelControl7 = New LabelControl()
        TxtMadtpnCoNl = New GridLookUpEdit()
        TxtMadtpnCoNlView = New GridView()
        GroupControl5 = New GroupControl()
        OptMauIn = New RadioGroup()
        GroupControl8 = New GroupControl()
        CmdListTk = New SimpleButton()
        Prg = New ProgressBarControl()
        CmdIn = New SimpleButton()
        CmdThoat = New SimpleButton()
        SuspendLayout()
        GroupControl2.Bounds = New Rectangle(12, 12, 536, 84)
        GroupControl2.Text = "Thời gian"
        GroupControl2.Controls.AddRange(New Control() {LabelControl8, TxtThang, LabelControl1, TxtTuNgay, LblNgayCt, TxtDenNgay, LabelControl2, TxtNgayIn, LblListDatabase})
        LabelControl8.Location = New Point(10, 28)
        LabelControl8.Text = "Tháng"
        TxtThang.Bounds = New Rectangle(70, 25, 60, 20)
        TxtThang.Properties.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12"})
        LabelControl1.Location = New Point(145, 28)
        LabelControl1.Text = "Từ ngày"
        TxtTuNgay.Bounds = New Rectangle(200, 25, 90, 20)
        LblNgayCt.Location = New Point(305, 28)
        LblNgayCt.Text = "Đến ngày"
        TxtDenNgay.Bounds = New Rectangle(365, 25, 90, 20)
        LabelControl2.Location = New Point(10, 56)
        LabelControl2.Text = "Ngày in"
        TxtNgayIn.Bounds = New Rectangle(70, 53, 90, 20)
        LblListDatabase.Location = New Point(200, 56)
        LblListDatabase.Text = ""
        GroupControl3.Bounds = New Rectangle(12, 102, 536, 80)
        GroupControl3.Text = "Thành phẩm (bán cho đối tượng)"
        GroupControl3.Controls.AddRange(New Control() {LabelControl6, TxtTknoTp, LabelControl5, TxtMadtpnNoTp, LabelControl4, TxtTkcoTp, LabelControl3, TxtMadtpnCoTp})
        LabelControl6.Location = New Point(10, 28)
        LabelControl6.Text = "TK nợ"
        TxtTknoTp.Bounds = New Rectangle(90, 25, 120, 20)
        TxtTknoTp.Properties.View = TxtTknoTpView
        LabelControl5.Location = New Point(260, 28)
        LabelControl5.Text = "Đối tượng nợ"
        TxtMadtpnNoTp.Bounds = New Rectangle(350, 25, 170, 20)
        TxtMadtpnNoTp.Properties.View = TxtMadtpnNoTpView
        LabelControl4.Location = New Point(10, 54)
        LabelControl4.Text = "TK có"
        TxtTkcoTp.Bounds = New Rectangle(90, 51, 120, 20)
        TxtTkcoTp.Properties.View = TxtTkcoTpView
        LabelControl3.Location = New Point(260, 54)
        LabelControl3.Text = "Đối tượng có"
        TxtMadtpnCoTp.Bounds = New Rectangle(350, 51, 170, 20)
        TxtMadtpnCoTp.Properties.View = TxtMadtpnCoTpView
        GroupControl1.Bounds = New Rectangle(12, 188, 536, 80)
        GroupControl1.Text = "Nguyên liệu (mua của đối tượng)"
        GroupControl1.Controls.AddRange(New Control() {LabelControl12, TxtTknoNl, LabelControl9, TxtMadtpnNoNl, LabelControl10, TxtTkcoNl, LabelControl7, TxtMadtpnCoNl})
        LabelControl12.Location = New Point(10, 28)
        LabelControl12.Text = "TK nợ"
        TxtTknoNl.Bounds = New Rectangle(90, 25, 120, 20)
        TxtTknoNl.Properties.View = TxtTknoNlView
        LabelControl9.Location = New Point(260, 28)
        LabelControl9.Text = "Đối tượng nợ"
        TxtMadtpnNoNl.Bounds = New Rectangle(350, 25, 170, 20)
        TxtMadtpnNoNl.Properties.View = TxtMadtpnNoNlView
        LabelControl10.Location = New Point(10, 54)
        LabelControl10.Text = "TK có"
        TxtTkcoNl.Bounds = New Rectangle(90, 51, 120, 20)
        TxtTkcoNl.Properties.View = TxtTkcoNlView
        LabelControl7.Location = New Point(260, 54)
        LabelControl7.Text = "Đối tượng có"
        TxtMadtpnCoNl.Bounds = New Rectangle(350, 51, 170, 20)
        TxtMadtpnCoNl.Properties.View = TxtMadtpnCoNlView
        GroupControl5.Bounds = New Rectangle(12, 274, 260, 70)
        GroupControl5.Text = "Mẫu in"
        GroupControl5.Controls.AddRange(New Control() {OptMauIn})
        OptMauIn.Bounds = New Rectangle(8, 22, 244, 42)
        OptMauIn.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "Chi tiết"), New RadioGroupItem(1, "Tổng hợp")})
        GroupControl8.Bounds = New Rectangle(288, 274, 260, 70)
        GroupControl8.Text = "Tài khoản"
        GroupControl8.Controls.AddRange(New Control() {CmdListTk})
        CmdListTk.Bounds = New Rectangle(10, 28, 150, 26)
        CmdListTk.Text = "Danh sách tài khoản"
        Prg.Bounds = New Rectangle(12, 356, 536, 14)
        CmdIn.Bounds = New Rectangle(378, 380, 80, 26)
        CmdIn.Text = "In"
        CmdThoat.Bounds = New Rectangle(468, 380, 80, 26)
        CmdThoat.Text = "Thoát"
        ClientSize = New Size(560, 470)
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Text = "Sổ đối chiếu công nợ"
        Controls.AddRange(New Control() {GroupControl2, GroupControl3, GroupControl1, GroupControl5, GroupControl8, Prg, CmdIn, CmdThoat})
        Name = "ReportPrintForm10"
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
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl5 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents OptMauIn As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents CmdThoat As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CmdIn As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Prg As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents GroupControl8 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CmdListTk As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtMadtpnCoNl As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents TxtMadtpnCoNlView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtTkcoNl As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents TxtTkcoNlView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtMadtpnNoNl As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents TxtMadtpnNoNlView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtTknoNl As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents TxtTknoNlView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GroupControl3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtMadtpnCoTp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents TxtMadtpnCoTpView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtTkcoTp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents TxtTkcoTpView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtMadtpnNoTp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents TxtMadtpnNoTpView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtTknoTp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents TxtTknoTpView As DevExpress.XtraGrid.Views.Grid.GridView
End Class
