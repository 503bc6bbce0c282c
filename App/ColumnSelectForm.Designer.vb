<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ColumnSelectForm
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        SourceGrid = New DevExpress.XtraGrid.GridControl() : SourceGridView = New DevExpress.XtraGrid.Views.Grid.GridView() : GroupSelected = New DevExpress.XtraEditors.GroupControl()
        SelectedColumns = New DevExpress.XtraEditors.ListBoxControl() : LabelSelected = New DevExpress.XtraEditors.LabelControl() : CmdOk = New DevExpress.XtraEditors.SimpleButton() : CmdThoat = New DevExpress.XtraEditors.SimpleButton()
        SuspendLayout()
        SourceGrid.Bounds = New Rectangle(12, 12, 250, 260) : SourceGrid.MainView = SourceGridView : SourceGridView.OptionsBehavior.Editable = False
        GroupSelected.Bounds = New Rectangle(270, 12, 200, 260) : GroupSelected.Text = "Cột hiển thị"
        SelectedColumns.Dock = DockStyle.Fill : GroupSelected.Controls.Add(SelectedColumns)
        LabelSelected.Bounds = New Rectangle(12, 280, 260, 20) : LabelSelected.Text = "Nhấn đúp để chọn, bỏ chọn cột"
        CmdOk.Bounds = New Rectangle(300, 278, 80, 26) : CmdOk.Text = "Đồng ý"
        CmdThoat.Bounds = New Rectangle(390, 278, 80, 26) : CmdThoat.Text = "Thoát"
        ClientSize = New Size(482, 314)
        StartPosition = FormStartPosition.CenterScreen
        Text = "Chọn cột hiển thị"
        Controls.AddRange(New Control() {SourceGrid, GroupSelected, LabelSelected, CmdOk, CmdThoat})
        Name = "ColumnSelectForm"
        ResumeLayout(False)
    End Sub


    Friend WithEvents SourceGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents SourceGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GroupSelected As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SelectedColumns As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents LabelSelected As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmdOk As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CmdThoat As DevExpress.XtraEditors.SimpleButton
End Class
