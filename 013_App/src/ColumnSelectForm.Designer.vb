<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ColumnSelectForm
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

    Friend WithEvents SourceGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents SourceGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GroupSelected As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SelectedColumns As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents LabelSelected As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmdOk As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CmdThoat As DevExpress.XtraEditors.SimpleButton
End Class
