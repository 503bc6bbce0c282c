<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LookupListForm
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
        MainGrid = New DevExpress.XtraGrid.GridControl() : MainGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        SuspendLayout()
        MainGrid.Dock = DockStyle.Fill : MainGrid.MainView = MainGridView : MainGridView.OptionsBehavior.Editable = False
        ClientSize = New Size(640, 420)
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Text = "Danh sách tra cứu (F12: đóng)"
        Controls.Add(MainGrid)
        Name = "LookupListForm"
        ResumeLayout(False)
    End Sub

    Friend WithEvents MainGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents MainGridView As DevExpress.XtraGrid.Views.Grid.GridView
End Class
