Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InvoiceGridForm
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
        InvoiceGrid = New GridControl() : InvoiceGridView = New GridView()
        SuspendLayout()
        InvoiceGrid.Dock = DockStyle.Fill
        InvoiceGrid.MainView = InvoiceGridView : InvoiceGridView.OptionsBehavior.Editable = False
        ClientSize = New Size(640, 420)
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Text = "Danh mục hóa đơn"
        Controls.AddRange(New Control() {InvoiceGrid})
        Name = "InvoiceGridForm"
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents InvoiceGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents InvoiceGridView As DevExpress.XtraGrid.Views.Grid.GridView
End Class
