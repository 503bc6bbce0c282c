<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VoucherListForm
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
        VoucherGrid = New DevExpress.XtraGrid.GridControl() : VoucherGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        SaveButton = New DevExpress.XtraEditors.SimpleButton() : ExitButton = New DevExpress.XtraEditors.SimpleButton()
        SuspendLayout()
        VoucherGrid.Bounds = New Rectangle(0, 0, 640, 380) : VoucherGrid.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right : VoucherGrid.MainView = VoucherGridView
        SaveButton.Bounds = New Rectangle(460, 388, 80, 26) : SaveButton.Text = "Ghi" : SaveButton.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        ExitButton.Bounds = New Rectangle(550, 388, 80, 26) : ExitButton.Text = "Thoát" : ExitButton.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        ClientSize = New Size(640, 422)
        StartPosition = FormStartPosition.CenterScreen
        Text = "Danh sách chứng từ"
        Controls.AddRange(New Control() {VoucherGrid, SaveButton, ExitButton})
        Name = "VoucherListForm"
        ResumeLayout(False)
    End Sub

    Friend WithEvents VoucherGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents VoucherGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents SaveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
End Class
