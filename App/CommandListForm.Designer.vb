Imports System.Windows.Forms
Imports DevExpress.XtraEditors.Repository
Imports Infragistics.Win.UltraWinGrid

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CommandListForm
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
        GridControl = New DevExpress.XtraGrid.GridControl() : GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        SuspendLayout()
        GridControl.Dock = DockStyle.Fill : GridControl.MainView = GridView : GridView.OptionsBehavior.Editable = False
        ClientSize = New Size(640, 420)
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Text = "Danh sách lệnh sản xuất"
        Controls.Add(GridControl)
        Name = "CommandListForm"
        ResumeLayout(False)
    End Sub


    Friend WithEvents GridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView As DevExpress.XtraGrid.Views.Grid.GridView
End Class
