Imports DevExpress.XtraEditors
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.XtraEditors.Controls
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FmThietLapIn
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

    Friend WithEvents Prg As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents TxtBTgop_3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtBTgop_2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtBTgop_1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbl_cot_subtotal_3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbl_cot_subtotal_2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl4 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lbl_cot_subtotal_1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbl_cac_phim_tat As DevExpress.XtraEditors.LabelControl
    Friend WithEvents OptDongTongCong As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents GroupControl3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lbl_Tieude As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtTieude As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lbl_Tieude_F8_D As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Cmd_Thoat As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Cmd_In As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Cmd_Lay_Mau_Truoc As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Lst02 As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Lst_Nguon_Gridview As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents Lst_Nguon As DevExpress.XtraGrid.GridControl
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        GroupControl1 = New GroupControl() : Lst_Nguon = New DevExpress.XtraGrid.GridControl() : Lst_Nguon_Gridview = New DevExpress.XtraGrid.Views.Grid.GridView()
        GroupControl2 = New GroupControl() : Lst02 = New ListBoxControl() : GroupControl3 = New GroupControl() : lbl_Tieude = New LabelControl() : TxtTieude = New TextEdit()
        OptDongTongCong = New RadioGroup() : GroupControl4 = New GroupControl() : lbl_cot_subtotal_1 = New LabelControl() : lbl_cot_subtotal_2 = New LabelControl() : lbl_cot_subtotal_3 = New LabelControl()
        TxtBTgop_1 = New LabelControl() : TxtBTgop_2 = New LabelControl() : TxtBTgop_3 = New LabelControl() : PanelControl1 = New PanelControl() : lbl_cac_phim_tat = New LabelControl() : lbl_Tieude_F8_D = New LabelControl()
        Prg = New ProgressBarControl() : Cmd_Lay_Mau_Truoc = New SimpleButton() : Cmd_In = New SimpleButton() : Cmd_Thoat = New SimpleButton()
        SuspendLayout()
        Lst_Nguon.MainView = Lst_Nguon_Gridview : Lst_Nguon.Dock = DockStyle.Fill
        Lst_Nguon_Gridview.OptionsBehavior.Editable = False
        GroupControl1.Bounds = New Rectangle(12, 8, 250, 260)
        GroupControl1.Text = "Cột của lưới (Enter: chọn)"
        GroupControl1.Controls.Add(Lst_Nguon)
        GroupControl2.Bounds = New Rectangle(270, 8, 200, 260)
        GroupControl2.Text = "Cột in (Delete: bỏ)"
        GroupControl2.Controls.Add(Lst02)
        Lst02.Dock = DockStyle.Fill
        GroupControl3.Bounds = New Rectangle(12, 274, 458, 76)
        GroupControl3.Text = "Tiêu đề và dòng tổng"
        GroupControl3.Controls.AddRange(New Control() {lbl_Tieude, TxtTieude, OptDongTongCong})
        lbl_Tieude.Bounds = New Rectangle(10, 24, 50, 18)
        lbl_Tieude.Text = "Tiêu đề"
        TxtTieude.Bounds = New Rectangle(70, 21, 378, 21)
        OptDongTongCong.Bounds = New Rectangle(10, 46, 438, 26)
        OptDongTongCong.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "Có dòng tổng cộng"), New RadioGroupItem(1, "Không có dòng tổng cộng")})
        GroupControl4.Bounds = New Rectangle(12, 356, 458, 70)
        GroupControl4.Text = "Cột được cộng"
        GroupControl4.Controls.AddRange(New Control() {lbl_cot_subtotal_1, TxtBTgop_1, lbl_cot_subtotal_2, TxtBTgop_2, lbl_cot_subtotal_3, TxtBTgop_3})
        lbl_cot_subtotal_1.Bounds = New Rectangle(10, 24, 50, 18) : lbl_cot_subtotal_1.Text = "Cột 1"
        TxtBTgop_1.Bounds = New Rectangle(62, 24, 85, 18)
        lbl_cot_subtotal_2.Bounds = New Rectangle(155, 24, 50, 18) : lbl_cot_subtotal_2.Text = "Cột 2"
        TxtBTgop_2.Bounds = New Rectangle(207, 24, 85, 18)
        lbl_cot_subtotal_3.Bounds = New Rectangle(300, 24, 50, 18) : lbl_cot_subtotal_3.Text = "Cột 3"
        TxtBTgop_3.Bounds = New Rectangle(352, 24, 95, 18)
        PanelControl1.Bounds = New Rectangle(12, 432, 458, 26)
        PanelControl1.Controls.AddRange(New Control() {lbl_cac_phim_tat, lbl_Tieude_F8_D})
        lbl_cac_phim_tat.Bounds = New Rectangle(4, 4, 80, 18) : lbl_cac_phim_tat.Text = "Phím tắt:"
        lbl_Tieude_F8_D.Bounds = New Rectangle(90, 4, 360, 18) : lbl_Tieude_F8_D.Text = "F8: in; Esc: thoát"
        Prg.Bounds = New Rectangle(12, 464, 458, 12)
        Cmd_Lay_Mau_Truoc.Bounds = New Rectangle(12, 484, 110, 26)
        Cmd_Lay_Mau_Truoc.Text = "Lấy mẫu trước"
        Cmd_In.Bounds = New Rectangle(300, 484, 80, 26)
        Cmd_In.Text = "In"
        Cmd_Thoat.Bounds = New Rectangle(390, 484, 80, 26)
        Cmd_Thoat.Text = "Thoát"
        ClientSize = New Size(482, 520)
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Text = "Thiết lập in"
        Controls.AddRange(New Control() {GroupControl1, GroupControl2, GroupControl3, GroupControl4, PanelControl1, Prg, Cmd_Lay_Mau_Truoc, Cmd_In, Cmd_Thoat})
        Name = "FmThietLapIn"
        ResumeLayout(False)
    End Sub
End Class
