<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReceiptGridForm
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
        ReceiptGrid = New DevExpress.XtraGrid.GridControl() : ReceiptGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        SuspendLayout()
        ReceiptGrid.Dock = DockStyle.Fill : ReceiptGrid.MainView = ReceiptGridView : ReceiptGridView.OptionsBehavior.Editable = False
        ClientSize = New Size(640, 420)
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Text = "Danh sách phiếu thu (Esc: đóng)"
        Controls.Add(ReceiptGrid)
        Name = "ReceiptGridForm"
        ResumeLayout(False)
    End Sub


    Friend WithEvents ReceiptGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents ReceiptGridView As DevExpress.XtraGrid.Views.Grid.GridView
End Class
