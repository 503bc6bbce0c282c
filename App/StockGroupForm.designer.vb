Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class StockGroupForm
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
        GridControl = New GridControl() : GridView = New GridView()
        SuspendLayout()
        GridControl.Dock = DockStyle.Fill : GridControl.AllowUserToAddRows = True : GridControl.MainView = GridView
        ClientSize = New Size(480, 400)
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Text = "Danh mục kho"
        Controls.Add(GridControl)
        Name = "StockGroupForm"
        ResumeLayout(False)
    End Sub

    Friend WithEvents GridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView As DevExpress.XtraGrid.Views.Grid.GridView
End Class
