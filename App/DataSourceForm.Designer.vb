Imports System.Drawing
Imports System.Windows.Forms
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DataSourceForm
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

    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Lst_Nguon As DevExpress.XtraGrid.GridControl
    Friend WithEvents Lst_Nguon_Gridview As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents CmdOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CmdThoat As DevExpress.XtraEditors.SimpleButton
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        GroupControl1 = New DevExpress.XtraEditors.GroupControl() : Lst_Nguon = New DevExpress.XtraGrid.GridControl() : Lst_Nguon_Gridview = New DevExpress.XtraGrid.Views.Grid.GridView()
        CmdOK = New DevExpress.XtraEditors.SimpleButton() : CmdThoat = New DevExpress.XtraEditors.SimpleButton()
        SuspendLayout()
        Lst_Nguon.MainView = Lst_Nguon_Gridview : Lst_Nguon.Dock = DockStyle.Fill
        Lst_Nguon_Gridview.OptionsBehavior.Editable = False
        GroupControl1.Bounds = New Rectangle(12, 8, 360, 300)
        GroupControl1.Text = "Bảng và khung nhìn của cơ sở dữ liệu"
        GroupControl1.Controls.Add(Lst_Nguon)
        CmdOK.Bounds = New Rectangle(202, 316, 80, 26)
        CmdOK.Text = "Chọn"
        CmdThoat.Bounds = New Rectangle(292, 316, 80, 26)
        CmdThoat.Text = "Thoát"
        ClientSize = New Size(384, 352)
        StartPosition = FormStartPosition.CenterScreen
        Text = "Chọn nguồn dữ liệu"
        Controls.AddRange(New Control() {GroupControl1, CmdOK, CmdThoat})
        Name = "DataSourceForm"
        ResumeLayout(False)
    End Sub
End Class
