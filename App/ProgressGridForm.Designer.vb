<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ProgressGridForm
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
    Friend WithEvents MainGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents MainGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        MainGrid = New DevExpress.XtraGrid.GridControl()
        MainGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        ProgressBar = New DevExpress.XtraEditors.ProgressBarControl()
        SuspendLayout()
        MainGrid.Dock = DockStyle.Fill
        MainGrid.MainView = MainGridView
        MainGridView.OptionsBehavior.Editable = False
        ProgressBar.Dock = DockStyle.Bottom
        ProgressBar.Height = 18
        ClientSize = New Size(760, 480)
        KeyPreview = True
        Text = "Danh sách"
        Controls.AddRange(New Control() {MainGrid, ProgressBar})
        Name = "ProgressGridForm"
        ResumeLayout(False)
    End Sub

End Class
