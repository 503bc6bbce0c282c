<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SourceSelectionForm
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
        LabelControl1 = New DevExpress.XtraEditors.LabelControl() : GroupControl1 = New DevExpress.XtraEditors.GroupControl() : Lst_Nguon = New DevExpress.XtraGrid.GridControl()
        Lst_Nguon_View = New DevExpress.XtraGrid.Views.Grid.GridView() : Cmd_OK = New DevExpress.XtraEditors.SimpleButton() : Cmd_Thoat = New DevExpress.XtraEditors.SimpleButton()
        SuspendLayout()
        LabelControl1.Location = New Point(12, 10) : LabelControl1.Text = "CHỌN NGUỒN DỮ LIỆU" : LabelControl1.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        GroupControl1.Bounds = New Rectangle(12, 36, 360, 220) : GroupControl1.Text = "Cơ sở dữ liệu trên máy chủ"
        Lst_Nguon.Dock = DockStyle.Fill : Lst_Nguon.MainView = Lst_Nguon_View : Lst_Nguon_View.OptionsBehavior.Editable = False : GroupControl1.Controls.Add(Lst_Nguon)
        Cmd_OK.Bounds = New Rectangle(200, 264, 80, 26) : Cmd_OK.Text = "Chọn"
        Cmd_Thoat.Bounds = New Rectangle(292, 264, 80, 26) : Cmd_Thoat.Text = "Thoát"
        ClientSize = New Size(384, 300)
        StartPosition = FormStartPosition.CenterScreen
        Text = "Chọn nguồn"
        Controls.AddRange(New Control() {LabelControl1, GroupControl1, Cmd_OK, Cmd_Thoat})
        Name = "SourceSelectionForm"
        ResumeLayout(False)
    End Sub


    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Lst_Nguon As DevExpress.XtraGrid.GridControl
    Friend WithEvents Lst_Nguon_View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Cmd_Thoat As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Cmd_OK As DevExpress.XtraEditors.SimpleButton
End Class
