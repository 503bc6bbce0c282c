Imports Infragistics.Win.Misc
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LookupListForm2
    Inherits System.Windows.Forms.Form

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

    Friend WithEvents TitleLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ItemList As DevExpress.XtraEditors.ListBoxControl
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        TitleLabel = New UltraLabel()
        ItemList = New DevExpress.XtraEditors.ListBoxControl()
        SuspendLayout()
        TitleLabel.Bounds = New Rectangle(12, 10, 276, 20)
        TitleLabel.Text = "DANH SÁCH"
        TitleLabel.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        ItemList.Bounds = New Rectangle(12, 36, 276, 300)
        ClientSize = New Size(300, 348)
        StartPosition = FormStartPosition.CenterScreen
        Text = "Danh sách"
        Controls.AddRange(New Control() {TitleLabel, ItemList})
        Name = "LookupListForm2"
        ResumeLayout(False)
    End Sub

End Class
