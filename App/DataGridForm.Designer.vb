<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DataGridForm
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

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
        MainGrid = New Infragistics.Win.UltraWinGrid.UltraGrid()
        SuspendLayout()
        MainGrid.Dock = DockStyle.Fill : MainGrid.ReadOnly = True
        ClientSize = New Size(640, 420)
        StartPosition = FormStartPosition.CenterScreen
        Text = "Xem bảng dữ liệu"
        Controls.Add(MainGrid)
        Name = "DataGridForm"
        ResumeLayout(False)
    End Sub


    Friend WithEvents MainGrid As Infragistics.Win.UltraWinGrid.UltraGrid
End Class
