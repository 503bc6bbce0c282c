<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DhbListForm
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

    Friend WithEvents Grid_DHB As DevExpress.XtraGrid.GridControl
    Friend WithEvents Grid_DHB_View As DevExpress.XtraGrid.Views.Grid.GridView
End Class
