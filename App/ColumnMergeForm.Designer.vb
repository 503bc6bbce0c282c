Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.XtraEditors
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ColumnMergeForm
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

    Friend WithEvents Lst_DsCot_Gop As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmdOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CmdThoat As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Lst_DsCot_Nguon As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        GroupControl1 = New GroupControl() : Lst_DsCot_Nguon = New DevExpress.XtraGrid.GridControl() : GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        GroupControl2 = New GroupControl() : Lst_DsCot_Gop = New ListBoxControl() : LabelControl1 = New LabelControl()
        CmdOK = New SimpleButton() : CmdThoat = New SimpleButton()
        SuspendLayout()
        Lst_DsCot_Nguon.MainView = GridView1
        GroupControl1.Bounds = New Rectangle(12, 8, 240, 260)
        GroupControl1.Text = "Cột nguồn (Enter: chọn)"
        GroupControl1.Controls.Add(Lst_DsCot_Nguon)
        Lst_DsCot_Nguon.Dock = DockStyle.Fill
        GroupControl2.Bounds = New Rectangle(260, 8, 240, 260)
        GroupControl2.Text = "Cột gộp (Delete: bỏ)"
        GroupControl2.Controls.Add(Lst_DsCot_Gop)
        Lst_DsCot_Gop.Dock = DockStyle.Fill
        LabelControl1.Bounds = New Rectangle(12, 280, 300, 20)
        LabelControl1.Text = "Các cột gộp thành một cột mới của lưới"
        CmdOK.Bounds = New Rectangle(330, 276, 80, 26)
        CmdOK.Text = "Gộp"
        CmdThoat.Bounds = New Rectangle(420, 276, 80, 26)
        CmdThoat.Text = "Thoát"
        ClientSize = New Size(512, 312)
        StartPosition = FormStartPosition.CenterScreen
        Text = "Gộp cột"
        Controls.AddRange(New Control() {GroupControl1, GroupControl2, LabelControl1, CmdOK, CmdThoat})
        Name = "ColumnMergeForm"
        ResumeLayout(False)
    End Sub
End Class
