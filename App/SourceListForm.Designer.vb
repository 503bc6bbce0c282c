Imports DevExpress.XtraEditors
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SourceListForm
    Inherits System.Windows.Forms.Form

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
        _lbl_Tieude = New LabelControl() : _lbl_ten_form = New LabelControl() : GroupControl1 = New GroupControl() : Lst_Nguon = New DevExpress.XtraGrid.GridControl()
        Lst_Nguon_Gridview = New DevExpress.XtraGrid.Views.Grid.GridView() : GroupControl2 = New GroupControl() : Lst02 = New ListBoxControl() : LabelControl1 = New LabelControl()
        TxtDsCot = New TextEdit() : CmdXoa = New SimpleButton() : CmdOK = New SimpleButton() : CmdThoat = New SimpleButton()
        SuspendLayout()
        _lbl_Tieude.Location = New Point(12, 10) : _lbl_Tieude.Text = "DANH SÁCH CỘT NGUỒN" : _lbl_Tieude.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        _lbl_ten_form.Location = New Point(220, 12)
        GroupControl1.Bounds = New Rectangle(12, 36, 230, 240) : GroupControl1.Text = "Cột của bảng (nhấn đúp: chọn)"
        Lst_Nguon.Dock = DockStyle.Fill : Lst_Nguon.MainView = Lst_Nguon_Gridview : Lst_Nguon_Gridview.OptionsBehavior.Editable = False : GroupControl1.Controls.Add(Lst_Nguon)
        GroupControl2.Bounds = New Rectangle(250, 36, 200, 240) : GroupControl2.Text = "Cột chọn"
        Lst02.Dock = DockStyle.Fill : GroupControl2.Controls.Add(Lst02)
        LabelControl1.Location = New Point(12, 286) : LabelControl1.Text = "Danh sách cột" : TxtDsCot.Bounds = New Rectangle(100, 283, 350, 20)
        CmdXoa.Bounds = New Rectangle(190, 312, 80, 26) : CmdXoa.Text = "Bỏ cột"
        CmdOK.Bounds = New Rectangle(280, 312, 80, 26) : CmdOK.Text = "Xem"
        CmdThoat.Bounds = New Rectangle(370, 312, 80, 26) : CmdThoat.Text = "Thoát"
        ClientSize = New Size(462, 348)
        StartPosition = FormStartPosition.CenterScreen
        Text = "Danh sách cột nguồn"
        Controls.AddRange(New Control() {_lbl_Tieude, _lbl_ten_form, GroupControl1, GroupControl2, LabelControl1, TxtDsCot, CmdXoa, CmdOK, CmdThoat})
        Name = "SourceListForm"
        ResumeLayout(False)
    End Sub


    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Lst02 As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CmdOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CmdThoat As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CmdXoa As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Lst_Nguon As DevExpress.XtraGrid.GridControl
    Friend WithEvents Lst_Nguon_Gridview As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents TxtDsCot As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lbl_Tieude As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lbl_ten_form As DevExpress.XtraEditors.LabelControl
End Class
