<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ContractGridForm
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
        ContractGrid = New DevExpress.XtraGrid.GridControl() : ContractGridView = New DevExpress.XtraGrid.Views.Grid.GridView() : ReceiptGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        SuspendLayout()
        ContractGrid.Dock = DockStyle.Fill : ContractGrid.MainView = ContractGridView : ContractGridView.OptionsBehavior.Editable = False : ContractGrid.ViewCollection.Add(ReceiptGridView)
        ClientSize = New Size(640, 420)
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Text = "Danh sách hợp đồng (Esc: đóng)"
        Controls.Add(ContractGrid)
        Name = "ContractGridForm"
        ResumeLayout(False)
    End Sub


    Friend WithEvents ContractGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents ContractGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ReceiptGridView As DevExpress.XtraGrid.Views.Grid.GridView
End Class
