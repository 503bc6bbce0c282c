Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BatchGridForm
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
        BatchGrid = New GridControl()
        BatchGridView = New GridView()
        SuspendLayout()
        BatchGrid.Bounds = New Rectangle(0, 0, 640, 400)
        BatchGrid.Dock = DockStyle.Fill
        BatchGrid.MainView = BatchGridView
        ClientSize = New Size(640, 400)
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Text = "Danh sách lô hàng"
        Controls.AddRange(New Control() {BatchGrid})
        Name = "BatchGridForm"
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents BatchGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents BatchGridView As DevExpress.XtraGrid.Views.Grid.GridView
End Class
