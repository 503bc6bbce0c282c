<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ItemGridForm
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
    Friend WithEvents ItemGrid As Infragistics.Win.UltraWinGrid.UltraGrid
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        ItemGrid = New Infragistics.Win.UltraWinGrid.UltraGrid()
        CType(ItemGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ItemGrid.Dock = DockStyle.Fill
        ItemGrid.ReadOnly = True
        ClientSize = New Size(600, 400)
        Text = "Danh sách"
        Controls.Add(ItemGrid)
        Name = "ItemGridForm"
        CType(ItemGrid, System.ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
    End Sub

End Class
