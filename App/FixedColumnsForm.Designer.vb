Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.XtraEditors
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FixedColumnsForm
    Inherits System.Windows.Forms.Form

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

    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Lst02 As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CmdOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CmdThoat As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CmdXoa As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Lst_Nguon As DevExpress.XtraGrid.GridControl
    Friend WithEvents Lst_Nguon_Gridview As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _txt_socot_codinh As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmdChenVaoGiua As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CmdXoaHet As DevExpress.XtraEditors.SimpleButton
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        GroupControl1 = New GroupControl() : Lst_Nguon = New DevExpress.XtraGrid.GridControl() : Lst_Nguon_Gridview = New DevExpress.XtraGrid.Views.Grid.GridView()
        GroupControl2 = New GroupControl() : Lst02 = New ListBoxControl() : LabelControl2 = New LabelControl() : _txt_socot_codinh = New TextEdit() : LabelControl5 = New LabelControl()
        CmdChenVaoGiua = New SimpleButton() : CmdXoa = New SimpleButton() : CmdXoaHet = New SimpleButton() : CmdOK = New SimpleButton() : CmdThoat = New SimpleButton()
        SuspendLayout()
        Lst_Nguon.MainView = Lst_Nguon_Gridview : Lst_Nguon.Dock = DockStyle.Fill
        Lst_Nguon_Gridview.OptionsBehavior.Editable = False
        GroupControl1.Bounds = New Rectangle(12, 8, 280, 300)
        GroupControl1.Text = "Danh sách (Enter: chọn)"
        GroupControl1.Controls.Add(Lst_Nguon)
        GroupControl2.Bounds = New Rectangle(300, 8, 220, 300)
        GroupControl2.Text = "Cột cố định của báo cáo"
        GroupControl2.Controls.Add(Lst02)
        Lst02.Dock = DockStyle.Fill
        LabelControl2.Bounds = New Rectangle(12, 318, 80, 18)
        LabelControl2.Text = "Số cột"
        _txt_socot_codinh.Bounds = New Rectangle(95, 315, 40, 21)
        _txt_socot_codinh.ReadOnly = True
        LabelControl5.Bounds = New Rectangle(145, 318, 375, 18)
        LabelControl5.Text = "Delete: bỏ cột chọn; Chèn: đặt trước cột chọn; tối đa 26 cột (A-Z)"
        CmdChenVaoGiua.Bounds = New Rectangle(12, 344, 90, 26)
        CmdChenVaoGiua.Text = "Chèn"
        CmdXoa.Bounds = New Rectangle(108, 344, 70, 26)
        CmdXoa.Text = "Xóa"
        CmdXoaHet.Bounds = New Rectangle(184, 344, 80, 26)
        CmdXoaHet.Text = "Xóa hết"
        CmdOK.Bounds = New Rectangle(350, 344, 80, 26)
        CmdOK.Text = "Đồng ý"
        CmdThoat.Bounds = New Rectangle(440, 344, 80, 26)
        CmdThoat.Text = "Thoát"
        ClientSize = New Size(532, 380)
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Text = "Cột cố định của báo cáo"
        Controls.AddRange(New Control() {GroupControl1, GroupControl2, LabelControl2, _txt_socot_codinh, LabelControl5, CmdChenVaoGiua, CmdXoa, CmdXoaHet, CmdOK, CmdThoat})
        Name = "FixedColumnsForm"
        ResumeLayout(False)
    End Sub
End Class
