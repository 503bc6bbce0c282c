<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridListForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        MainGrid = New DevExpress.XtraGrid.GridControl() : MainGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        SuspendLayout()
        MainGrid.Dock = DockStyle.Fill : MainGrid.MainView = MainGridView
        ClientSize = New Size(560, 420)
        StartPosition = FormStartPosition.CenterScreen
        Text = "Cấu hình danh sách lưới (F12: đóng)"
        Controls.Add(MainGrid)
        Name = "GridListForm"
        ResumeLayout(False)
    End Sub

    Friend WithEvents MainGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents MainGridView As DevExpress.XtraGrid.Views.Grid.GridView

End Class
