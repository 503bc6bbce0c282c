Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CostAggregationForm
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
        lbl_NgayCT = New LabelControl() : Txt_TK_154 = New GridLookUpEdit() : Txt_TK_154_View = New GridView() : GroupControl6 = New GroupControl() : Opt_Cot_Diengiai = New RadioGroup()
        GroupControl1 = New GroupControl() : Opt_Gop_MaThanhPham = New RadioGroup() : Prg = New ProgressBarControl() : Cmd_OK = New SimpleButton() : Cmd_Thoat = New SimpleButton()
        SuspendLayout()
        LabelControl1.Location = New Point(12, 10)
        LabelControl1.Text = "TẬP HỢP CHI PHÍ GIÁ THÀNH"
        LabelControl1.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        GroupControl2.Bounds = New Rectangle(12, 36, 460, 106)
        GroupControl2.Text = "Thời gian và tài khoản"
        GroupControl2.Controls.AddRange(New Control() {lbl_List_Database, txt_thang, LabelControl8, txt_GiaiDoan, LabelControl3, txt_Tu_ngay, LabelControl4, txt_Den_ngay, lbl_NgayCT, Txt_TK_154})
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
        lbl_NgayCT.Location = New Point(10, 80)
        lbl_NgayCT.Text = "TK giá thành"
        Txt_TK_154.Bounds = New Rectangle(85, 77, 110, 20)
        Txt_TK_154.Properties.View = Txt_TK_154_View
        GroupControl6.Bounds = New Rectangle(12, 148, 460, 70)
        GroupControl6.Text = "Cột diễn giải"
        GroupControl6.Controls.Add(Opt_Cot_Diengiai)
        Opt_Cot_Diengiai.Bounds = New Rectangle(10, 22, 440, 42)
        Opt_Cot_Diengiai.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "Diễn giải kết chuyển"), New RadioGroupItem(1, "Diễn giải của chứng từ")})
        GroupControl1.Bounds = New Rectangle(12, 224, 460, 70)
        GroupControl1.Text = "Mã thành phẩm"
        GroupControl1.Controls.Add(Opt_Gop_MaThanhPham)
        Opt_Gop_MaThanhPham.Bounds = New Rectangle(10, 22, 440, 42)
        Opt_Gop_MaThanhPham.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "Theo từng đối tượng giá thành"), New RadioGroupItem(1, "Gộp theo tài khoản")})
        Opt_Cot_Diengiai.SelectedIndex = 0 : Opt_Gop_MaThanhPham.SelectedIndex = 0
        Prg.Bounds = New Rectangle(12, 302, 460, 14)
        Prg.Visible = False
        Cmd_OK.Bounds = New Rectangle(302, 324, 80, 26)
        Cmd_OK.Text = "Thực hiện"
        Cmd_Thoat.Bounds = New Rectangle(392, 324, 80, 26)
        Cmd_Thoat.Text = "Thoát"
        ClientSize = New Size(484, 360)
        StartPosition = FormStartPosition.CenterScreen
        Text = "Tập hợp chi phí giá thành"
        Controls.AddRange(New Control() {LabelControl1, GroupControl2, GroupControl6, GroupControl1, Prg, Cmd_OK, Cmd_Thoat})
        Name = "CostAggregationForm"
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lbl_NgayCT As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbl_List_Database As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt_thang As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents txt_GiaiDoan As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl6 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Cmd_Thoat As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Cmd_OK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Prg As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt_Tu_ngay As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txt_Den_ngay As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Txt_TK_154 As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents Txt_TK_154_View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents Opt_Cot_Diengiai As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Opt_Gop_MaThanhPham As DevExpress.XtraEditors.RadioGroup
End Class
