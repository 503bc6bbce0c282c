<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AllocationForm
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

    Friend WithEvents CtuPbGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents CtuPbGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PnkGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents PnkGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GroupControl As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PhanBoOption As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents Cmd_Thoat As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProcessButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayDienGiaiOption As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents TknoOption As DevExpress.XtraEditors.RadioGroup
End Class
