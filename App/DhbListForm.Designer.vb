Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DhbListForm
    Inherits DevExpress.XtraEditors.XtraForm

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
        Grid_DHB = New GridControl() : Grid_DHB_View = New GridView()
        SuspendLayout()
        Grid_DHB.Dock = DockStyle.Fill
        Grid_DHB.MainView = Grid_DHB_View : Grid_DHB_View.OptionsBehavior.Editable = False
        ClientSize = New Size(600, 400)
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Text = "Danh mục đơn hàng bán"
        Controls.AddRange(New Control() {Grid_DHB})
        Name = "DhbListForm"
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents Grid_DHB As DevExpress.XtraGrid.GridControl
    Friend WithEvents Grid_DHB_View As DevExpress.XtraGrid.Views.Grid.GridView
End Class
