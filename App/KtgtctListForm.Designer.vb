Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class KtgtctListForm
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
        Grid_Ktgtct = New GridControl()
        Grid_Ktgtct_View = New GridView()
        SuspendLayout()
        Grid_Ktgtct.Bounds = New Rectangle(0, 0, 720, 400)
        Grid_Ktgtct.Dock = DockStyle.Fill
        Grid_Ktgtct.MainView = Grid_Ktgtct_View
        ClientSize = New Size(720, 400)
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Text = "Danh sách giá thành công trình"
        Controls.AddRange(New Control() {Grid_Ktgtct})
        Name = "KtgtctListForm"
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents Grid_Ktgtct As DevExpress.XtraGrid.GridControl
    Friend WithEvents Grid_Ktgtct_View As DevExpress.XtraGrid.Views.Grid.GridView
End Class
