Imports DevExpress.XtraEditors
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CostAllocationForm
    Inherits DevExpress.XtraEditors.XtraForm

    'Form irá substituir o método Dispose para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Exigida pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        LabelControl1 = New LabelControl() : GroupControl2 = New GroupControl() : lbl_List_Database = New LabelControl() : txt_thang = New ComboBoxEdit() : LabelControl8 = New LabelControl()
        txt_GiaiDoan = New TextEdit() : LabelControl3 = New LabelControl() : txt_Tu_ngay = New TextEdit() : LabelControl4 = New LabelControl() : txt_Den_ngay = New TextEdit()
        GroupControl1 = New GroupControl() : Opt_phanbo_621 = New RadioGroup() : GroupControl4 = New GroupControl() : Opt_phanbo_622 = New RadioGroup() : GroupControl7 = New GroupControl() : Opt_phanbo_627 = New RadioGroup()
        GroupControl6 = New GroupControl() : Opt_GopCPNLTheoTK = New CheckEdit() : lblTenTienTrinh = New LabelControl() : Prg = New ProgressBarControl() : CmdHelp = New SimpleButton() : CmdOK = New SimpleButton() : CmdThoat = New SimpleButton()
        SuspendLayout()
        LabelControl1.Location = New Point(12, 10)
        LabelControl1.Text = "PHÂN BỔ CHI PHÍ GIÁ THÀNH"
        LabelControl1.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        GroupControl2.Bounds = New Rectangle(12, 36, 460, 80)
        GroupControl2.Text = "Thời gian"
        GroupControl2.Controls.AddRange(New Control() {lbl_List_Database, txt_thang, LabelControl8, txt_GiaiDoan, LabelControl3, txt_Tu_ngay, LabelControl4, txt_Den_ngay})
        lbl_List_Database.Location = New Point(10, 28)
        lbl_List_Database.Text = "Tháng"
        txt_thang.Bounds = New Rectangle(85, 25, 60, 20)
        txt_thang.Properties.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12"})
        LabelControl8.Location = New Point(235, 28)
        LabelControl8.Text = "Giai đoạn"
        txt_GiaiDoan.Bounds = New Rectangle(310, 25, 110, 20)
        LabelControl3.Location = New Point(10, 54)
        LabelControl3.Text = "Từ ngày"
        txt_Tu_ngay.Bounds = New Rectangle(85, 51, 110, 20)
        LabelControl4.Location = New Point(235, 54)
        LabelControl4.Text = "Đến ngày"
        txt_Den_ngay.Bounds = New Rectangle(310, 51, 110, 20)
        GroupControl1.Bounds = New Rectangle(12, 122, 460, 94)
        GroupControl1.Text = "TK 621 - Chi phí NVL trực tiếp"
        GroupControl1.Controls.Add(Opt_phanbo_621)
        GroupControl4.Bounds = New Rectangle(12, 220, 460, 94)
        GroupControl4.Text = "TK 622 - Chi phí nhân công trực tiếp"
        GroupControl4.Controls.Add(Opt_phanbo_622)
        GroupControl7.Bounds = New Rectangle(12, 318, 460, 94)
        GroupControl7.Text = "TK 627 - Chi phí sản xuất chung"
        GroupControl7.Controls.Add(Opt_phanbo_627)
        For Each r In {Opt_phanbo_621, Opt_phanbo_622, Opt_phanbo_627}
            r.Bounds = New Rectangle(10, 22, 440, 66)
        Next
        PbItems(Opt_phanbo_621, Opt_phanbo_622, Opt_phanbo_627)
        GroupControl6.Bounds = New Rectangle(12, 416, 460, 46)
        GroupControl6.Text = "Tùy chọn"
        GroupControl6.Controls.Add(Opt_GopCPNLTheoTK)
        Opt_GopCPNLTheoTK.Bounds = New Rectangle(10, 22, 300, 20)
        Opt_GopCPNLTheoTK.Text = "Gộp chi phí NVL theo tài khoản"
        lblTenTienTrinh.Location = New Point(12, 468)
        Prg.Bounds = New Rectangle(12, 488, 460, 14)
        CmdHelp.Bounds = New Rectangle(212, 510, 80, 26)
        CmdHelp.Text = "Hướng dẫn"
        CmdOK.Bounds = New Rectangle(302, 510, 80, 26)
        CmdOK.Text = "Thực hiện"
        CmdThoat.Bounds = New Rectangle(392, 510, 80, 26)
        CmdThoat.Text = "Thoát"
        ClientSize = New Size(484, 546)
        StartPosition = FormStartPosition.CenterScreen
        Text = "Phân bổ chi phí giá thành"
        Controls.AddRange(New Control() {LabelControl1, GroupControl2, GroupControl1, GroupControl4, GroupControl7, GroupControl6, lblTenTienTrinh, Prg, CmdHelp, CmdOK, CmdThoat})
        Name = "CostAllocationForm"
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbl_List_Database As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt_thang As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents txt_GiaiDoan As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txt_Tu_ngay As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txt_Den_ngay As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmdThoat As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CmdOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GroupControl7 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Opt_phanbo_627 As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents GroupControl4 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Opt_phanbo_622 As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Opt_phanbo_621 As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents Prg As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents CmdHelp As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblTenTienTrinh As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl6 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Opt_GopCPNLTheoTK As DevExpress.XtraEditors.CheckEdit
End Class
